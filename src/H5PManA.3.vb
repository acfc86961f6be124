' Supports splitting an amount by hand across records of the Eht file, going by the labels for the
' amount already distributed and the rest. The button handler writes the two entered amounts into
' each selected row of ListViewEhtNr and into one slot pair of that row's stored record. It then
' recomputes the totals row and the remaining amount. A keystroke counter, H5PKonst.ZKeyPress, is
' raised by the KeyPress handler and cleared after a save, and FormClosing checks it to offer
' saving before the object list is copied back to HausMStart. All three handlers share one error
' path: it reports the last line label reached, closes all files and ends the program.
Option Strict Off
Option Explicit On
Partial Friend Class H5PManA
	Inherits System.Windows.Forms.Form
    '-----------------------------------------------------------------------------------------------
    '------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub ButtonManASp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonManASp.Click
12:     On Error GoTo FehlerRoutine
        ' At least two rows are needed because the last row of ListViewEhtNr holds the column
        ' totals rather than a record, so a list with one row has nothing to edit.
        If ListViewEhtNr.Items.Count < 2 Then Exit Sub
        ' Without a selection the handler returns before saving anything, so ZKeyPress keeps its
        ' value and FormClosing will still ask about saving.
        If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub
        '-----------------------------------------------------
        If IsNumeric(TxtManAEhtAnteil.Text) Then
            ' Both text fields must be numeric; if either is not, the handler returns before any
            ' row, record or total is touched.
            HManABruBetr = CDec(TxtManAEhtAnteil.Text)
        Else
            Exit Sub
        End If
        '--------------------------------------------------------------
        If IsNumeric(TxtManAEhtVStBetr.Text) Then
            HManAVStBetr = CDec(TxtManAEhtVStBetr.Text)
        Else
            Exit Sub
        End If
        '------------------------------------------------------------
20:
        ' Each selected row goes through the full cycle: its cells are updated, its record is
        ' read, changed and written, and the totals and labels are recomputed.
        For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
            H5PKonst.HNumD = HManABruBetr
            ' FunNumDru72 is passed H5PKonst.HNumD, so HNumD is loaded with the value before each
            ' call; the same pattern repeats for every formatted amount below.
            LVItemEhtNr.SubItems(4).Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
            H5PKonst.HNumD = HManAVStBetr
            LVItemEhtNr.SubItems(5).Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
            '--------------------------
            H5PKonst.HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
            ' The message shows the previous HEhtSatzNr, not the offending text. Rows handled
            ' earlier in the loop stay saved. This row's cells 4 and 5 were already overwritten on
            ' screen before the check.
            If Not IsNumeric(H5PKonst.HText1) Then
                MsgBox("Fehler in ButtonManASp.Click, HEhtSatzNr = " & H5PKonst.HEhtSatzNr)
                H5PKonst.HEhtSatzNr = 0
                Exit Sub
            End If
            H5PKonst.HEhtSatzNr = CInt(H5PKonst.HText1)
            ' The order is open, read into the H5PKonst record fields, change one slot pair, write
            ' back, then close. SubEhtPutH writes what SubEhtGetH loaded plus this change, so
            ' skipping the read would write stale fields.
            SubEhtOpen()
            SubEhtGetH()
            ' H5PKonst.HVKtoNr picks one of 99 slot pairs. The B field gets the value from
            ' TxtManAEhtAnteil and the V field the value from TxtManAEhtVStBetr. For a value
            ' outside 1 to 99 no case matches, and the record is written back as it was read.
            Select Case H5PKonst.HVKtoNr
                Case 1 : H5PKonst.HEhtManAAbrB01 = HManABruBetr : H5PKonst.HEhtManAAbrV01 = HManAVStBetr
                Case 2 : H5PKonst.HEhtManAAbrB02 = HManABruBetr : H5PKonst.HEhtManAAbrV02 = HManAVStBetr
                Case 3 : H5PKonst.HEhtManAAbrB03 = HManABruBetr : H5PKonst.HEhtManAAbrV03 = HManAVStBetr
                Case 4 : H5PKonst.HEhtManAAbrB04 = HManABruBetr : H5PKonst.HEhtManAAbrV04 = HManAVStBetr
                Case 5 : H5PKonst.HEhtManAAbrB05 = HManABruBetr : H5PKonst.HEhtManAAbrV05 = HManAVStBetr
                Case 6 : H5PKonst.HEhtManAAbrB06 = HManABruBetr : H5PKonst.HEhtManAAbrV06 = HManAVStBetr
                Case 7 : H5PKonst.HEhtManAAbrB07 = HManABruBetr : H5PKonst.HEhtManAAbrV07 = HManAVStBetr
                Case 8 : H5PKonst.HEhtManAAbrB08 = HManABruBetr : H5PKonst.HEhtManAAbrV08 = HManAVStBetr
                Case 9 : H5PKonst.HEhtManAAbrB09 = HManABruBetr : H5PKonst.HEhtManAAbrV09 = HManAVStBetr
                Case 10 : H5PKonst.HEhtManAAbrB10 = HManABruBetr : H5PKonst.HEhtManAAbrV10 = HManAVStBetr
                Case 11 : H5PKonst.HEhtManAAbrB11 = HManABruBetr : H5PKonst.HEhtManAAbrV11 = HManAVStBetr
                Case 12 : H5PKonst.HEhtManAAbrB12 = HManABruBetr : H5PKonst.HEhtManAAbrV12 = HManAVStBetr
                Case 13 : H5PKonst.HEhtManAAbrB13 = HManABruBetr : H5PKonst.HEhtManAAbrV13 = HManAVStBetr
                Case 14 : H5PKonst.HEhtManAAbrB14 = HManABruBetr : H5PKonst.HEhtManAAbrV14 = HManAVStBetr
                Case 15 : H5PKonst.HEhtManAAbrB15 = HManABruBetr : H5PKonst.HEhtManAAbrV15 = HManAVStBetr
                Case 16 : H5PKonst.HEhtManAAbrB16 = HManABruBetr : H5PKonst.HEhtManAAbrV16 = HManAVStBetr
                Case 17 : H5PKonst.HEhtManAAbrB17 = HManABruBetr : H5PKonst.HEhtManAAbrV17 = HManAVStBetr
                Case 18 : H5PKonst.HEhtManAAbrB18 = HManABruBetr : H5PKonst.HEhtManAAbrV18 = HManAVStBetr
                Case 19 : H5PKonst.HEhtManAAbrB19 = HManABruBetr : H5PKonst.HEhtManAAbrV19 = HManAVStBetr
                Case 20 : H5PKonst.HEhtManAAbrB20 = HManABruBetr : H5PKonst.HEhtManAAbrV20 = HManAVStBetr
                Case 21 : H5PKonst.HEhtManAAbrB21 = HManABruBetr : H5PKonst.HEhtManAAbrV21 = HManAVStBetr
                Case 22 : H5PKonst.HEhtManAAbrB22 = HManABruBetr : H5PKonst.HEhtManAAbrV22 = HManAVStBetr
                Case 23 : H5PKonst.HEhtManAAbrB23 = HManABruBetr : H5PKonst.HEhtManAAbrV23 = HManAVStBetr
                Case 24 : H5PKonst.HEhtManAAbrB24 = HManABruBetr : H5PKonst.HEhtManAAbrV24 = HManAVStBetr
                Case 25 : H5PKonst.HEhtManAAbrB25 = HManABruBetr : H5PKonst.HEhtManAAbrV25 = HManAVStBetr
                Case 26 : H5PKonst.HEhtManAAbrB26 = HManABruBetr : H5PKonst.HEhtManAAbrV26 = HManAVStBetr
                Case 27 : H5PKonst.HEhtManAAbrB27 = HManABruBetr : H5PKonst.HEhtManAAbrV27 = HManAVStBetr
                Case 28 : H5PKonst.HEhtManAAbrB28 = HManABruBetr : H5PKonst.HEhtManAAbrV28 = HManAVStBetr
                Case 29 : H5PKonst.HEhtManAAbrB29 = HManABruBetr : H5PKonst.HEhtManAAbrV29 = HManAVStBetr
                Case 30 : H5PKonst.HEhtManAAbrB30 = HManABruBetr : H5PKonst.HEhtManAAbrV30 = HManAVStBetr
                Case 31 : H5PKonst.HEhtManAAbrB31 = HManABruBetr : H5PKonst.HEhtManAAbrV31 = HManAVStBetr
                Case 32 : H5PKonst.HEhtManAAbrB32 = HManABruBetr : H5PKonst.HEhtManAAbrV32 = HManAVStBetr
                Case 33 : H5PKonst.HEhtManAAbrB33 = HManABruBetr : H5PKonst.HEhtManAAbrV33 = HManAVStBetr
                Case 34 : H5PKonst.HEhtManAAbrB34 = HManABruBetr : H5PKonst.HEhtManAAbrV34 = HManAVStBetr
                Case 35 : H5PKonst.HEhtManAAbrB35 = HManABruBetr : H5PKonst.HEhtManAAbrV35 = HManAVStBetr
                Case 36 : H5PKonst.HEhtManAAbrB36 = HManABruBetr : H5PKonst.HEhtManAAbrV36 = HManAVStBetr
                Case 37 : H5PKonst.HEhtManAAbrB37 = HManABruBetr : H5PKonst.HEhtManAAbrV37 = HManAVStBetr
                Case 38 : H5PKonst.HEhtManAAbrB38 = HManABruBetr : H5PKonst.HEhtManAAbrV38 = HManAVStBetr
                Case 39 : H5PKonst.HEhtManAAbrB39 = HManABruBetr : H5PKonst.HEhtManAAbrV39 = HManAVStBetr
                Case 40 : H5PKonst.HEhtManAAbrB40 = HManABruBetr : H5PKonst.HEhtManAAbrV40 = HManAVStBetr
                Case 41 : H5PKonst.HEhtManAAbrB41 = HManABruBetr : H5PKonst.HEhtManAAbrV41 = HManAVStBetr
                Case 42 : H5PKonst.HEhtManAAbrB42 = HManABruBetr : H5PKonst.HEhtManAAbrV42 = HManAVStBetr
                Case 43 : H5PKonst.HEhtManAAbrB43 = HManABruBetr : H5PKonst.HEhtManAAbrV43 = HManAVStBetr
                Case 44 : H5PKonst.HEhtManAAbrB44 = HManABruBetr : H5PKonst.HEhtManAAbrV44 = HManAVStBetr
                Case 45 : H5PKonst.HEhtManAAbrB45 = HManABruBetr : H5PKonst.HEhtManAAbrV45 = HManAVStBetr
                Case 46 : H5PKonst.HEhtManAAbrB46 = HManABruBetr : H5PKonst.HEhtManAAbrV46 = HManAVStBetr
                Case 47 : H5PKonst.HEhtManAAbrB47 = HManABruBetr : H5PKonst.HEhtManAAbrV47 = HManAVStBetr
                Case 48 : H5PKonst.HEhtManAAbrB48 = HManABruBetr : H5PKonst.HEhtManAAbrV48 = HManAVStBetr
                Case 49 : H5PKonst.HEhtManAAbrB49 = HManABruBetr : H5PKonst.HEhtManAAbrV49 = HManAVStBetr
                Case 50 : H5PKonst.HEhtManAAbrB50 = HManABruBetr : H5PKonst.HEhtManAAbrV50 = HManAVStBetr
                Case 51 : H5PKonst.HEhtManAAbrB51 = HManABruBetr : H5PKonst.HEhtManAAbrV51 = HManAVStBetr
                Case 52 : H5PKonst.HEhtManAAbrB52 = HManABruBetr : H5PKonst.HEhtManAAbrV52 = HManAVStBetr
                Case 53 : H5PKonst.HEhtManAAbrB53 = HManABruBetr : H5PKonst.HEhtManAAbrV53 = HManAVStBetr
                Case 54 : H5PKonst.HEhtManAAbrB54 = HManABruBetr : H5PKonst.HEhtManAAbrV54 = HManAVStBetr
                Case 55 : H5PKonst.HEhtManAAbrB55 = HManABruBetr : H5PKonst.HEhtManAAbrV55 = HManAVStBetr
                Case 56 : H5PKonst.HEhtManAAbrB56 = HManABruBetr : H5PKonst.HEhtManAAbrV56 = HManAVStBetr
                Case 57 : H5PKonst.HEhtManAAbrB57 = HManABruBetr : H5PKonst.HEhtManAAbrV57 = HManAVStBetr
                Case 58 : H5PKonst.HEhtManAAbrB58 = HManABruBetr : H5PKonst.HEhtManAAbrV58 = HManAVStBetr
                Case 59 : H5PKonst.HEhtManAAbrB59 = HManABruBetr : H5PKonst.HEhtManAAbrV59 = HManAVStBetr
                Case 60 : H5PKonst.HEhtManAAbrB60 = HManABruBetr : H5PKonst.HEhtManAAbrV60 = HManAVStBetr
                Case 61 : H5PKonst.HEhtManAAbrB61 = HManABruBetr : H5PKonst.HEhtManAAbrV61 = HManAVStBetr
                Case 62 : H5PKonst.HEhtManAAbrB62 = HManABruBetr : H5PKonst.HEhtManAAbrV62 = HManAVStBetr
                Case 63 : H5PKonst.HEhtManAAbrB63 = HManABruBetr : H5PKonst.HEhtManAAbrV63 = HManAVStBetr
                Case 64 : H5PKonst.HEhtManAAbrB64 = HManABruBetr : H5PKonst.HEhtManAAbrV64 = HManAVStBetr
                Case 65 : H5PKonst.HEhtManAAbrB65 = HManABruBetr : H5PKonst.HEhtManAAbrV65 = HManAVStBetr
                Case 66 : H5PKonst.HEhtManAAbrB66 = HManABruBetr : H5PKonst.HEhtManAAbrV66 = HManAVStBetr
                Case 67 : H5PKonst.HEhtManAAbrB67 = HManABruBetr : H5PKonst.HEhtManAAbrV67 = HManAVStBetr
                Case 68 : H5PKonst.HEhtManAAbrB68 = HManABruBetr : H5PKonst.HEhtManAAbrV68 = HManAVStBetr
                Case 69 : H5PKonst.HEhtManAAbrB69 = HManABruBetr : H5PKonst.HEhtManAAbrV69 = HManAVStBetr
                Case 70 : H5PKonst.HEhtManAAbrB70 = HManABruBetr : H5PKonst.HEhtManAAbrV70 = HManAVStBetr
                Case 71 : H5PKonst.HEhtManAAbrB71 = HManABruBetr : H5PKonst.HEhtManAAbrV71 = HManAVStBetr
                Case 72 : H5PKonst.HEhtManAAbrB72 = HManABruBetr : H5PKonst.HEhtManAAbrV72 = HManAVStBetr
                Case 73 : H5PKonst.HEhtManAAbrB73 = HManABruBetr : H5PKonst.HEhtManAAbrV73 = HManAVStBetr
                Case 74 : H5PKonst.HEhtManAAbrB74 = HManABruBetr : H5PKonst.HEhtManAAbrV74 = HManAVStBetr
                Case 75 : H5PKonst.HEhtManAAbrB75 = HManABruBetr : H5PKonst.HEhtManAAbrV75 = HManAVStBetr
                Case 76 : H5PKonst.HEhtManAAbrB76 = HManABruBetr : H5PKonst.HEhtManAAbrV76 = HManAVStBetr
                Case 77 : H5PKonst.HEhtManAAbrB77 = HManABruBetr : H5PKonst.HEhtManAAbrV77 = HManAVStBetr
                Case 78 : H5PKonst.HEhtManAAbrB78 = HManABruBetr : H5PKonst.HEhtManAAbrV78 = HManAVStBetr
                Case 79 : H5PKonst.HEhtManAAbrB79 = HManABruBetr : H5PKonst.HEhtManAAbrV79 = HManAVStBetr
                Case 80 : H5PKonst.HEhtManAAbrB80 = HManABruBetr : H5PKonst.HEhtManAAbrV80 = HManAVStBetr
                Case 81 : H5PKonst.HEhtManAAbrB81 = HManABruBetr : H5PKonst.HEhtManAAbrV81 = HManAVStBetr
                Case 82 : H5PKonst.HEhtManAAbrB82 = HManABruBetr : H5PKonst.HEhtManAAbrV82 = HManAVStBetr
                Case 83 : H5PKonst.HEhtManAAbrB83 = HManABruBetr : H5PKonst.HEhtManAAbrV83 = HManAVStBetr
                Case 84 : H5PKonst.HEhtManAAbrB84 = HManABruBetr : H5PKonst.HEhtManAAbrV84 = HManAVStBetr
                Case 85 : H5PKonst.HEhtManAAbrB85 = HManABruBetr : H5PKonst.HEhtManAAbrV85 = HManAVStBetr
                Case 86 : H5PKonst.HEhtManAAbrB86 = HManABruBetr : H5PKonst.HEhtManAAbrV86 = HManAVStBetr
                Case 87 : H5PKonst.HEhtManAAbrB87 = HManABruBetr : H5PKonst.HEhtManAAbrV87 = HManAVStBetr
                Case 88 : H5PKonst.HEhtManAAbrB88 = HManABruBetr : H5PKonst.HEhtManAAbrV88 = HManAVStBetr
                Case 89 : H5PKonst.HEhtManAAbrB89 = HManABruBetr : H5PKonst.HEhtManAAbrV89 = HManAVStBetr
                Case 90 : H5PKonst.HEhtManAAbrB90 = HManABruBetr : H5PKonst.HEhtManAAbrV90 = HManAVStBetr
                Case 91 : H5PKonst.HEhtManAAbrB91 = HManABruBetr : H5PKonst.HEhtManAAbrV91 = HManAVStBetr
                Case 92 : H5PKonst.HEhtManAAbrB92 = HManABruBetr : H5PKonst.HEhtManAAbrV92 = HManAVStBetr
                Case 93 : H5PKonst.HEhtManAAbrB93 = HManABruBetr : H5PKonst.HEhtManAAbrV93 = HManAVStBetr
                Case 94 : H5PKonst.HEhtManAAbrB94 = HManABruBetr : H5PKonst.HEhtManAAbrV94 = HManAVStBetr
                Case 95 : H5PKonst.HEhtManAAbrB95 = HManABruBetr : H5PKonst.HEhtManAAbrV95 = HManAVStBetr
                Case 96 : H5PKonst.HEhtManAAbrB96 = HManABruBetr : H5PKonst.HEhtManAAbrV96 = HManAVStBetr
                Case 97 : H5PKonst.HEhtManAAbrB97 = HManABruBetr : H5PKonst.HEhtManAAbrV97 = HManAVStBetr
                Case 98 : H5PKonst.HEhtManAAbrB98 = HManABruBetr : H5PKonst.HEhtManAAbrV98 = HManAVStBetr
                Case 99 : H5PKonst.HEhtManAAbrB99 = HManABruBetr : H5PKonst.HEhtManAAbrV99 = HManAVStBetr
            End Select
            SubEhtPutH()
            ' Only file number H5PKonst.DNr6Eht is closed here; the error path instead closes
            ' every open file.
            FileClose(H5PKonst.DNr6Eht)
            '----------------------
            H5PKonst.ZKeyPress = 0
            H5PKonst.HSu2 = 0 : H5PKonst.HSu21 = 0
            ' The loop runs from 0 to Count - 2 so the totals row is left out. For example, data
            ' rows with 100.00, 50.00 and 0.00 in column 4 give HSu2 = 150.00, written into the
            ' last row.
            For H5PKonst.Z1 = 0 To ListViewEhtNr.Items.Count - 2
                LVItemEhtNr = ListViewEhtNr.Items(H5PKonst.Z1)
                H5PKonst.HSu2 = H5PKonst.HSu2 + CDec(LVItemEhtNr.SubItems(4).Text)
                H5PKonst.HSu21 = H5PKonst.HSu21 + CDec(LVItemEhtNr.SubItems(5).Text)
            Next H5PKonst.Z1
            ' The last item is the totals row; both sums are written into it in the same columns
            ' they were read from.
            LVItemEhtNr = ListViewEhtNr.Items(ListViewEhtNr.Items.Count - 1)
            H5PKonst.HNumD = H5PKonst.HSu2
            LVItemEhtNr.SubItems(4).Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)
            H5PKonst.HNumD = H5PKonst.HSu21
            LVItemEhtNr.SubItems(5).Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)

            H5PKonst.HNumD = H5PKonst.HSu2
            LblManABereits.Text = " bereits aufgeteilt EUR " & H5PALLG2.FunNumDru72(H5PKonst.HNumD)
            ' Rest is HSu1 minus the distributed sum. HSu1 is not set in this handler, so it must
            ' already hold the full amount. For example, HSu1 = 200.00 and HSu2 = 150.00 show Rest
            ' EUR 50.00.
            H5PKonst.HNumD = H5PKonst.HSu1 - H5PKonst.HSu2
            LblManARest.Text = " Rest EUR " & H5PALLG2.FunNumDru72(H5PKonst.HNumD)
            ListViewEhtNr.Focus()
        Next
        ' Leaves before the label so normal flow never runs the error block.
        Exit Sub
FehlerRoutine:
        ' Err.Erl gives the last numeric line label passed before the error, 12 or 20 in this
        ' handler, which tells whether the failure came before or inside the row loop.
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".ButtonManASp !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        ' After the message all files are closed, and End stops the whole application, not just
        ' this form.
        FileClose()
        End
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub H5PManA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error GoTo FehlerRoutine
        '--------------------------------------------------------------------------------------------------------------
50:
        ' All files are closed before anything else, so no handle stays open whichever way the
        ' close goes.
        FileClose()
        ' A positive counter means keys were typed since the last save or cancel.
        If H5PKonst.ZKeyPress > 0 Then
            H5PKonst.result = MsgBox("Soll der Betrag noch gespeichert werden ?", MsgBoxStyle.YesNoCancel, H5PKonst.HProgBez)
            If H5PKonst.result = MsgBoxResult.Cancel Then
                H5PKonst.ZKeyPress = 0
                ' Cancel also clears the counter, so a second close attempt without new typing
                ' closes without asking.
                e.Cancel = True
                Exit Sub
            Else
                ' Yes runs the save handler directly; it never reads its sender or event
                ' arguments, so Nothing is passed. If no row is selected, that handler saves
                ' nothing and the form still closes. No closes without saving.
                If H5PKonst.result = MsgBoxResult.Yes Then ButtonManASp_Click(Nothing, Nothing)
            End If
        End If
        '-----------------------------------------------------------------------------------------------------------
        '------------------------------------------------
        HausMStart.ListViewObjNr.Items.Clear()
        ' Dropping the sorter keeps the main list in insertion order. Its item indices then match
        ' this list's, which the selection copy at the end relies on.
        HausMStart.ListViewObjNr.ListViewItemSorter = Nothing
        ' Only as many headers are copied as this list has columns, so the main list needs at
        ' least that many columns.
        For H5PKonst.Z1 = 0 To ListViewObjNr.Columns.Count - 1
            HausMStart.ListViewObjNr.Columns(H5PKonst.Z1).Text = ListViewObjNr.Columns(H5PKonst.Z1).Text
        Next H5PKonst.Z1
        '-------------------------------------------------------
222:
        For H5PKonst.Z1 = 0 To ListViewObjNr.Items.Count - 1
            LVItemObjNr = ListViewObjNr.Items(H5PKonst.Z1)
            H5PKonst.HText1 = LVItemObjNr.SubItems(0).Text
224:
            ' Column 0 becomes the item text, and columns 1 onward are appended as subitems in the
            ' same order, giving the main list an exact copy of each row.
            HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(H5PKonst.HText1)
            For H5PKonst.Z2 = 1 To ListViewObjNr.Columns.Count - 1
                LVItemObjNr = ListViewObjNr.Items(H5PKonst.Z1)
226:
                H5PKonst.HText1 = LVItemObjNr.SubItems(H5PKonst.Z2).Text
228:
                HausMStart.LVItemObjNr.SubItems.Add(H5PKonst.HText1)
            Next H5PKonst.Z2
        Next H5PKonst.Z1
230:

        ' Selection is carried over by index, which matches only because rows were added in the
        ' same order with no sorter active.
        For Each LVItemObjNr In ListViewObjNr.SelectedItems
            HausMStart.ListViewObjNr.Items(LVItemObjNr.Index).Selected = True
        Next
        Exit Sub
FehlerRoutine:
        ' Same error path as the button handler; the labels 50 to 230 reported by Err.Erl show
        ' which copy step failed.
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".FormClosing !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub H5PManA_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
112:    On Error GoTo FehlerRoutine

        ' Characters from space (32) to "z" (122) count as edits. Control characters and
        ' characters above "z", such as "{" or "~", are not counted by this test.
        If eventArgs.KeyChar >= " " And eventArgs.KeyChar <= "z" Then
            H5PKonst.ZKeyPress = H5PKonst.ZKeyPress + 1
        End If
        Select Case Asc(eventArgs.KeyChar)
            ' Backspace (8) is below the space and so is counted separately.
            Case 8
                H5PKonst.ZKeyPress = H5PKonst.ZKeyPress + 1
            ' Keys.Escape equals 27, the Escape character's code, so it matches Asc of the key.
            ' The list collapses only while it is at full height; at any other height Escape does
            ' nothing.
            Case Keys.Escape
                If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                    ListViewObjNr.Height = HListViewObjNrHoeheKlein
                    ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
                    '---------------------------------------------------------------
                    If ListViewObjNr.SelectedItems.Count > 0 Then
310:
                        ' After shrinking, the first selected item is scrolled into view so the
                        ' selection stays visible in the smaller list.
                        H5PKonst.HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)
                        If H5PKonst.HListViewObjNrIndex >= 0 Then
312:
                            ListViewObjNr.Items(H5PKonst.HListViewObjNrIndex).EnsureVisible()
                        End If
                    End If
                End If
            ' Keys.Enter equals 13, the carriage return. The key is swallowed and a Tab is sent
            ' instead, so Enter moves focus to the next control rather than reaching the current
            ' one.
            Case Keys.Enter
                eventArgs.KeyChar = Chr(0)
                eventArgs.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
        Exit Sub
FehlerRoutine:
        ' Line labels 112, 310 and 312 reported by Err.Erl tell whether the error happened before
        ' or while handling the Escape selection.
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
End Class
