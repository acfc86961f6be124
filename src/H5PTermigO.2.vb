' Rebuilds the appointment list view from the house list, depending on which of two radio buttons
' is checked: either the selected houses or every listed house. For each house the number goes
' into the shared H5PKonst.H6ObjNr, and the object file is opened, its header read and the file
' closed. Only then is SubListViewAnzeigeAufbau called, so it sees that house's data. The end date
' goes into HTermiBisDate first. At the end a column comparer is attached and the appointment
' header gets an ascending marker.
Imports System.Windows.Forms

Partial Friend Class H5PTermigO
    Inherits System.Windows.Forms.Form

    ' *** nur in H5PTermigOBis einfügen ***********************************************************

    ' ***************************************************************************
    ' ***  Sub ListView Termin S Start  ***
    ' ***************************************************************************

    ' -------------------------------------------------------------------------------------------
    ' ---  ListView Termin Start
    ' -------------------------------------------------------------------------------------------

    Private Sub SubListViewAnzeigeStart() ' *** nur in H5PTermigOBis einfügen ***
        ' The numeric labels 230, 250, 320 and 330 in this block are what Err.Erl reports in the
        ' Catch.
        Try
230:
            ' --- ListView Termin Clear ---------------------------------------------------------
            ListViewAnzeige.Columns.Clear()
            ' --- ListView Termin spaltenüberschrift --------------------
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ' Column 0 is a zero-width placeholder, so the visible columns run from index 1
            ' (Termin) to index 5 (Bemerkung); the sort marker below relies on Termin being index
            ' 1.
            ListViewAnzeige.Columns.Add("Termin", H5PKonst.HW105, HorizontalAlignment.Center)
            ListViewAnzeige.Columns.Add("Straße", H5PKonst.HW240, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Woh. ", H5PKonst.HW75, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Alpha-Code ", H5PKonst.HW111, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Bemerkung ", H5PKonst.HW415, HorizontalAlignment.Left)
            ' --- weitere Columns für sortieren
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ' With the previous line these add nine zero-width columns, indexes 6 to 14, giving 15
            ' columns in all.
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ListViewAnzeige.Columns.Add(Nothing, 0)
            ' --- alles löschen -----------------------------------------------------------------
            ListViewAnzeige.Items.Clear()
            ' Removing the sorter keeps rows in insertion order while they are built; it is
            ' attached again only after all houses are loaded.
            ListViewAnzeige.ListViewItemSorter = Nothing


            ' With neither option checked the list keeps only its headers.
            If RadioTermigO.Checked = False And RadioTermiaO.Checked = False Then
                Exit Sub
            End If

            If RadioTermigO.Checked = True Then ' *** Termin VonBis OHNE ALLE ***
                If ListViewObjNr.SelectedItems.Count = 0 Then
                    MsgBox("Kein Haus markiert !" & vbCrLf & "Ein Haus anklicken!", MsgBoxStyle.Information, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' The empty-list check sits inside this loop, so the routine stops at the first
                ' selected house after which the list is still empty, and later selections are not
                ' processed.
                For Each LVItemObjNr In ListViewObjNr.SelectedItems

                    ' --- Objektdatei lesen ---------------------------------------------------
                    H5PKonst.H6ObjNr = LVItemObjNr.SubItems(1).Text
                    ' Only 1 to 999 pass; a house number of 1000 shows the message and ends the
                    ' whole routine, leaving rows from earlier houses in place.
                    If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                        MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                        Exit Sub
                    End If
                    H5PALLG2.SubObjOpen()
                    H5PALLG2.SubObjGetH()
                    ' Closing right after the header read frees file number DNr6Obj before the
                    ' next house opens it again.
                    FileClose(H5PKonst.DNr6Obj)

                    HTermiBisDate = DTPTermigOBis.Value

                    SubListViewAnzeigeAufbau()

                    If ListViewAnzeige.Items.Count = 0 Then
                        MsgBox("keine Termine gefunden !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                        Exit Sub
                    End If
                Next
            End If

            If RadioTermiaO.Checked = True Then
                ' --- Termine OHNE ALLE ---------------------------------------------------------

                HTermiBisDate = DTPTermiaOBis.Value

250:
                ' The loop counter is the shared field H5PKonst.Z2, so called code that also
                ' changes Z2 would move this loop's position.
                For H5PKonst.Z2 = 0 To ListViewObjNr.Items.Count - 1

                    LVItemObjNr = ListViewObjNr.Items(H5PKonst.Z2)
                    ' --- Objektdatei lesen ---------------------------------------------------
                    H5PKonst.H6ObjNr = LVItemObjNr.SubItems(1).Text
                    If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                        MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                        Exit Sub
                    End If
                    H5PALLG2.SubObjOpen()
                    H5PALLG2.SubObjGetH()
                    FileClose(H5PKonst.DNr6Obj)

                    SubListViewAnzeigeAufbau()

                Next

                ' Here the check runs once after all houses, so houses without appointments are
                ' simply skipped.
                If ListViewAnzeige.Items.Count = 0 Then
                    MsgBox("keine Termine gefunden !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                    Exit Sub
                End If
            End If

            ' --- sortieren ListView termin --------------------------------------------------------------
320:
            ' The sort column is set before the comparer is attached, because attaching it sorts
            ' the rows straight away.
            H5PKonst.HSortSpalte = 0
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            ' Because the columns are recreated at the start of each call, the arrow never piles
            ' up on the header.
            ListViewAnzeige.Columns(1).Text = ListViewAnzeige.Columns(1).Text & "▲"

330:
        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed before the exception, e.g. 250 for a
            ' failure inside the all-houses loop.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAnzeigeStart, Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlerMeldung()
            ' FileClose without arguments closes every open file, then End terminates the
            ' application.
            FileClose()
            End
        End Try
    End Sub

End Class
