#Region "DokuInfo"
' Projekt    : PM00Haus
' Code       : Haus 
'              Übersichten
'              AnzEhtSuAbr
'              Drucken
#End Region

Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    ' deklarierung der Daten für AnzEhtAbrSu = H5PEhtSuAbr
    '               für Drucken
    '               Strukturdaten

    ' Listview     

#Region "ControlBox EventS der Forms.Lbl 'hilfe ausgeben"
    ''' <summary>
    ''' Each help label writes its text into the shared field Hilfe and then shows it as a popup.
    ''' PointToScreen turns Point(100, 20) from the label's own coordinates into screen coordinates,
    ''' so the popup opens 100 pixels right of and 20 pixels below the label's top-left corner.
    ''' </summary>
    Private Sub Lblobj1Tab0EigenHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0EigenHilfe.Click
        ' The message uses the current caption of MnuAusEinUeb, so renaming that menu item also
        ' changes this help text.
        Hilfe = "Die Eigentümeranschrift gilt nur für den Druck der " & MnuAusEinUeb.Text
        ' für help.ShowPopup muss ein Objekt & Positionung im Objekt angegeben werden
        Help.ShowPopup(Me, Hilfe, LblObj1Tab0EigenHilfe.PointToScreen(New Point(100, 20)))
    End Sub
    '
    '    H5P LblObj1Tab0lNKAbrHilfe 
    '    -------------------------
    '    irgendwas Klicken und es kommt die Hilfe
    Private Sub LblObj1Tab0lNKAbrHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0lNKAbrHilfe.Click
        ' The text is built in three steps joined with vbCrLf, so the popup shows three lines.
        ' Each assignment depends on the one before it, because the first line replaces whatever
        ' an earlier handler left in Hilfe.
        Hilfe = "Der Abschluss der letzten Abrechnungsperiode muss bei der Erfassung mit vorgegeben werden, Format TT.MM.JJJJ"
        Hilfe = Hilfe & vbCrLf & "Bei der endgültigen Abrechnung wird dieser Termin von HausM geändert."
        Hilfe = Hilfe & vbCrLf & "Zahlungen sind nur noch nach diesem Termin möglich."
        ' für help.ShowPopup muss ein Objekt & Positionung im Objekt angegeben werden
        Help.ShowPopup(Me, Hilfe, LblObj1Tab0lNKAbrHilfe.PointToScreen(New Point(100, 20)))
    End Sub
    'H5P LblObj1Tab0UStIdNrHilfe
    '    GroupBox EventS der Forms.Lbl
    Private Sub LblObj1Tab0UStIdNrHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0UStIdNrHilfe.Click
        Hilfe = "Das Felde Umsatzsteuer-IdNr wird nur bei der gewerblichen Vermietung benötigt."
        ' The popup is anchored to the text box TxtObj1Tab0UStIdNr, not to the label that was
        ' clicked, so it appears beside the field the text is about.
        Help.ShowPopup(Me, Hilfe, TxtObj1Tab0UStIdNr.PointToScreen(New Point(100, 20)))
    End Sub
    '    H5P Termi1Hilfe"
    Private Sub LblObj1Tab0Termi1Hilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab0Termi1Hilfe.Click
        ' The popup is placed under the date picker DTPObj1Tab0Termi1 with an x offset of 0, not
        ' 100 as in the other handlers, so it lines up with the picker's left edge.
        Hilfe = "Hier können Sie Bemerkungen mit oder ohne Termin eintragen!"
        ' The two menu captions are read at click time, so the path shown in the popup always
        ' matches the menu as it is currently labelled.
        Hilfe = Hilfe & vbCrLf & "Die Auswertung in der Terminliste finden Sie im Programmaufruf >" & MnuSt.Text & "/" & MnuStTermigO.Text & "<"
        ' für help.ShowPopup muss ein Objekt & Positionung im Objekt angegeben werden
        Help.ShowPopup(Me, Hilfe, DTPObj1Tab0Termi1.PointToScreen(New Point(0, 20)))
    End Sub
    '    H5P LblObj1Tab2ZusAllgHilfe
    '    -------------------------
    '    irgendwas Klicken und es kommt die Hilfe
    Private Sub LblObj1Tab2ZusAllgHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab2ZusAllgHilfe.Click
        ' Unlike the other handlers, the text comes from SubObj1Tab2HilfeBilden, which must run
        ' first. If the popup were shown before that call, it would show whatever text the
        ' previous help click had left in Hilfe.
        SubObj1Tab2HilfeBilden()
        ' für help.ShowPopup muss ein Objekt & Positionung im Objekt angegeben werden
        Help.ShowPopup(Me, Hilfe, LblObj1Tab2Ueb2Zus17ObjSu.PointToScreen(New Point(100, 20)))
    End Sub
    '    H5P LblObj1Tab1EhtAnzHilfe
    '    -------------------------
    '    irgendwas Klicken und es kommt die Hilfe
    Private Sub LblObj1Tab1EhtAnzHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab1EhtAnzHilfe.Click
        ' This popup and the ones that follow are anchored to the matching input box, such as
        ' TxtObj1Tab1EhtAnz, so the help appears beside the field it explains.
        Hilfe = " Die Wohnungsanzahl des Hauses als Verteilerschlüssel."
        Hilfe = Hilfe & vbCrLf & "Der Ausdruck 'Wohnung' gilt auch für Büro, Praxis oder Gewerbe"
        Help.ShowPopup(Me, Hilfe, TxtObj1Tab1EhtAnz.PointToScreen(New Point(100, 20)))
    End Sub
    '    H5P LblObj1Tab1QMHilfe
    '    -------------------------
    '    irgendwas Klicken und es kommt die Hilfe
    Private Sub LblObj1Tab1QMHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab1QMHilfe.Click
        Hilfe = "Die QM-Fläche des Hauses als Verteilerschlüssel."
        Help.ShowPopup(Me, Hilfe, TxtObj1Tab1QM.PointToScreen(New Point(100, 20)))
    End Sub
    '    H5P LblObj1Tab1NFlHilfe
    '    -------------------------
    '    irgendwas Klicken und es kommt die Hilfe
    Private Sub LblObj1Tab1NFlHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab1NFlHilfe.Click
        Hilfe = "Die Nutzfläche ist eine weitere Flächenangabe des Hauses als Verteilerschlüssel."
        ' The &= operator appends a second line to the text assigned just above.
        Hilfe &= vbCrLf & "z.B. Wohnfläche mit Keller"
        ' für help.ShowPopup muss ein Objekt & Positionung im Objekt angegeben werden
        Help.ShowPopup(Me, Hilfe, TxtObj1Tab1NFl.PointToScreen(New Point(100, 20)))
    End Sub
    'H5P LblObj1Tab1GarAnzHilfe
    '    irgendwas Klicken und es kommt die Hilfe
    Private Sub LblObj1Tab1GarAnzHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab1GarAnzHilfe.Click
        Hilfe = "Die Garagenanzahl des Hauses als Verteilerschlüssel, sofern Ausgaben nach Garagenanzahl verteilt werden. "
        ' für help.ShowPopup muss ein Objekt & Positionung im Objekt angegeben werden
        Help.ShowPopup(Me, Hilfe, TxtObj1Tab1GarAnz.PointToScreen(New Point(100, 20)))
    End Sub
    'H5P LblObj1Tab1StpAnzHilfe
    '    irgendwas Klicken und es kommt die Hilfe
    Private Sub LblObj1Tab1StpAnzHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab1StpAnzHilfe.Click
        Hilfe = "Die Anzahl der Stellplätze des Hauses als Verteilerschlüssel, sofern Ausgaben nach Stellplätzen verteilt werden. "
        ' für help.ShowPopup muss ein Objekt & Positionung im Objekt angegeben werden
        Help.ShowPopup(Me, Hilfe, TxtObj1Tab1StpAnz.PointToScreen(New Point(100, 20)))
    End Sub
    'H5P LblObj1Tab1Z15BezHilfe
    '    irgendwas Klicken und es kommt die Hilfe
    Private Sub LblObj1Tab1Z15BezHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblObj1Tab1Z15BezHilfe.Click
        ' Four lines are appended one after another with &= and vbCrLf. The popup is anchored to
        ' the caption label LblObj1Tab1Ueb2Z15Bez, not to a single input box.
        Hilfe = "Sie können hier für die Zähler Ihre Bezeichnungen vergeben, max. 8 Stellen."
        Hilfe &= vbCrLf & "Die vorgegebene Zählerbezeichnung, z.B. Zähler 1, wird hier geändert, z.B. Wasser."
        Hilfe &= vbCrLf & "Die neue Bezeichnung der Zähler erscheint in allen Auswertungen. "
        Hilfe &= vbCrLf & "Die Zählernummern und die Zählerstände werden nur in den Mieter-Stammdaten erfasst. "
        ' für help.ShowPopup muss ein Objekt & Positionung im Objekt angegeben werden
        Help.ShowPopup(Me, Hilfe, LblObj1Tab1Ueb2Z15Bez.PointToScreen(New Point(100, 20)))
    End Sub
#End Region
#Region "Memü     anzeigen der eht, Such, Abrechnung"
    ''' <summary>
    ''' Opens the H5PEhtSuAbr form for the current house. The house number is passed through
    ''' HUebergabeObjNr, and HAufrufEhtSuAbr is set to "Obj1" so the opened form can tell where it
    ''' was called from. This form is disabled before Show, which is non-modal, and this handler
    ''' never re-enables it.
    ''' </summary>
    Private Sub MnuAnzEhtSuAbr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzEhtSuAbr.Click
        ' ZErr is a step marker that is set to new values as the handler moves on. The error
        ' message itself reports Err.Erl.
        Dim ZErr As Integer = 12
        Try
            HUebergabeObjNr = H6ObjNr
            ZErr = 133
            HAufrufEhtSuAbr = "Obj1"
            Me.Enabled = False
            H5PEhtSuAbr.Show()
        Catch Ex As Exception
            ' On any exception, the message names this form and the handler, and SubFehlerMeldung
            ' reports it. FileClose() with no arguments closes all files opened through FileOpen,
            ' and End then stops the whole application.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".MnuObj1AnzEhtSuAbr !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region
#Region "TabControl TabPage0 ControlBox 'Eigentümeranschrift' Telefon, Handy eine Nummer in je ein Textfeld"
    ''' <summary>
    ''' This Enter handler and the three that follow do the same thing for the four phone and mobile
    ''' boxes. They trim the text on entry and colour the box with the background of
    ''' HausMStart.LblColorEnter, so every input uses one highlight colour set in a single label.
    ''' </summary>
    Private Sub TxtObj1Tab0EigenTele1_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab0EigenTele1.Enter
        TxtObj1Tab0EigenTele1.Text = Trim(TxtObj1Tab0EigenTele1.Text)
        TxtObj1Tab0EigenTele1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab0EigenTele2_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab0EigenTele2.Enter
        TxtObj1Tab0EigenTele2.Text = Trim(TxtObj1Tab0EigenTele2.Text)
        TxtObj1Tab0EigenTele2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab0EigenHandy1_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab0EigenHandy1.Enter
        TxtObj1Tab0EigenHandy1.Text = Trim(TxtObj1Tab0EigenHandy1.Text)
        TxtObj1Tab0EigenHandy1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtObj1Tab0EigenHandy2_Enter(sender As Object, e As EventArgs) Handles TxtObj1Tab0EigenHandy2.Enter
        TxtObj1Tab0EigenHandy2.Text = Trim(TxtObj1Tab0EigenHandy2.Text)
        TxtObj1Tab0EigenHandy2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
#End Region
    ''' <summary>
    ''' Moving the mouse over tab page 0 hides LblObj1SpEnde.
    ''' </summary>
    Private Sub TabPage0_MouseMove(sender As Object, e As MouseEventArgs) Handles TabPage0.MouseMove
        LblObj1SpEnde.Visible = False
    End Sub
#Region "Controlbox durch Klicken auf <Mit Enter geht es weiter> Status ..."
    ''' <summary>
    ''' Reloads the selected house from the file and redraws all three tabs, which replaces whatever
    ''' was typed on screen. If the list is empty, it shows a warning, goes to SubObj1Erf and
    ''' returns. If nothing is selected, it selects the first item.
    ''' </summary>
    Private Sub ButtonObj1Abbruch_Click(sender As Object, e As EventArgs) Handles ButtonObj1Abbruch.Click
        Dim ZErr As Integer = 12
        Try
            ZKeyPress = 0
            ' With no houses in the list, nothing can be reloaded, so only creating a house is
            ' allowed.
            If ListViewObjNr.Items.Count = 0 Then
                HText1 = "Kein Haus gespeichert !" _
                & vbCrLf & "nur Programmaufruf >" & MnuObj1Erf.Text & "<  zugelassen !"
                MsgBox(HText1, MsgBoxStyle.Exclamation, HProgBez)
                SubObj1Erf()
                Return
            End If
            If ListViewObjNr.SelectedItems.Count = 0 Then
                ' Selecting item 0 in code can also raise SelectedIndexChanged, which loads the
                ' same record before the loop below loads it again.
                ListViewObjNr.Items(0).Selected = True
            End If
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' lesen Satz
                H6ObjNr = LVItemObjNr.SubItems(1).Text
                ' The steps run in a fixed order: SubObjOpen opens the house file, SubObjGetH
                ' reads the record for H6ObjNr, and FileClose(DNr6Obj) closes that file number at
                ' once. Because of this, no file handle stays open while the form is being edited.
                SubObjOpen()
                SubObjGetH()
                FileClose(DNr6Obj)
                Cursor = Cursors.Default
                ' Sets the mode flag to "A", the same value the selection handler sets after it
                ' loads a record.
                HObjErfAend = "A"
                ' Switches to tab 0 first, so the refill below always ends with SubObj1Tab0Aufbau
                ' for the visible tab.
                TabControl.SelectedIndex = 0
                SubObj1Tab2Fuellen()
                SubObj1Tab1Fuellen()
                SubObj1Tab0Fuellen()
                SubObj1Tab0Aufbau()
            Next
        Catch Ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ButtonObj1Abbruch !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region
#Region "ListView ObjNr nach VermObjekt-Nr sortieren"
    '    ListViewColumnClick Spalte vermNr, eht, ... sortieren von Hoch nach Runter und von Runter nach Hoch
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        ' A click on column 0, the marker column, never sorts. If the list holds more rows than
        ' HListViewObjNrMaxAnz, it is stretched to HListViewObjNrHoeheVoll and brought in front of
        ' the controls it now covers.
        Dim ZErr As Integer = 120
        Try
            If e.Column = 0 Then Exit Sub
            If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                ListViewObjNr.Height = HListViewObjNrHoeheVoll
                ListViewObjNr.BringToFront()
            End If
            ' SubSORTListViewObjNr reads the clicked column from HMarkierteSpalte, so this value
            ' must be stored before the call.
            HMarkierteSpalte = e.Column
            SubSORTListViewObjNr()
        Catch Ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewObjNr.ColumnClick !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region
#Region "lv wird gefüllt  ListView Selected erstellen und Obj-Nr-Nr"
    '   Objekt ab ListViewObjNrSelectedIndexChance
    Private Sub ListViewObjNr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.SelectedIndexChanged
        ' Loads the record of the newly selected house and fills the form. The handler returns
        ' early when the list is empty or when the event fires with nothing selected, which
        ' happens while a selection is changing.
        Dim ZErr As Integer
        Try
            ZErr = 10
            If ListViewObjNr.Items.Count = 0 Then Exit Sub
            If ListViewObjNr.SelectedItems.Count = 0 Then Exit Sub
            ' alle Selected löschen
            For Each LVItemObjNr In ListViewObjNr.Items
                If LVItemObjNr.Selected = False Then
                    LVItemObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemObjNr.SubItems(0).Text = "►"
                End If
            Next
            '  ListViewObjNr  0=Selected, 1=ObjNr, 2=Anrede, 3=..
            ' es kann nur eine Objekt-Nr geben
            ZErr = 100
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ZErr = 110
                ' The number is taken from column 1 of the selected row.
                H6ObjNr = LVItemObjNr.SubItems(1).Text
                ZErr = 112
                ' Values outside 1 to 999, for example 0 or 1000, show a message and stop the
                ' handler before any file is opened.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    ZErr = 114
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                ' lesen Satz
                SubObjOpen()
                SubObjGetH()
                FileClose(DNr6Obj)
                ZErr = 120
                Cursor = Cursors.Default
                ZErr = 130
                HObjErfAend = "A"
                ZErr = 200
                ' All three tabs are always refilled in the same order, 2, 1, 0. Only the final
                ' Aufbau call depends on the tab in view: on tab 1, for example, the refill is
                ' followed by SubObj1Tab1Aufbau.
                Select Case TabControl.SelectedIndex
                    Case 0
                        SubObj1Tab2Fuellen()
                        SubObj1Tab1Fuellen()
                        SubObj1Tab0Fuellen()
                        SubObj1Tab0Aufbau()
                    Case 1
                        SubObj1Tab2Fuellen()
                        SubObj1Tab1Fuellen()
                        SubObj1Tab0Fuellen()
                        SubObj1Tab1Aufbau()
                    Case 2
                        SubObj1Tab2Fuellen()
                        SubObj1Tab1Fuellen()
                        SubObj1Tab0Fuellen()
                        SubObj1Tab2Aufbau()
                End Select
            Next
        Catch Ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewObjNrSelected !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub


#End Region
#Region "Druckerschrift einstellen"
    ''' <summary>
    ''' HComDia1 is set to "DS" before H5PComDia1 is shown, so that form can tell which dialog it
    ''' was opened for.
    ''' </summary>
    Private Sub Druckerschrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckerschrift.Click
        Dim ZErr As Integer = 12
        Try
            HComDia1 = "DS"
            H5PComDia1.Show()
        Catch Ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".DruckerSchrift" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
#End Region
#Region "Druckvorschau auf den Bildschirm"
    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
        ' The preview is bound to the same PrintDocument1 that the print menu uses, so both
        ' produce the same pages.
        PrintPreviewDialog1.Document = PrintDocument1
        ' The preview window is placed at 10,10 on screen, with a width of HW900 and a height of
        ' HH540.
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
        Dim result As DialogResult = PrintPreviewDialog1.ShowDialog()
        ' Only an OK result from the preview dialog starts a real print run of the same document.
        If result = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub
#End Region
#Region "Druckaufruf"
    Private Sub Drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken.Click
        Dim ZErr As Integer = 12
        Try
            ' Binds the print dialog to PrintDocument1, so printer choices made in the dialog
            ' apply to the run started below.
            PrintDialog1.Document = PrintDocument1
            ' No page range or selection is offered, because the print routine prints every page.
            PrintDialog1.AllowSelection = False
            ' Printing to a file is offered alongside the printers.
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = False
            Dim result As DialogResult = PrintDialog1.ShowDialog()
            ' Cancelling the dialog skips printing entirely. OK prints on the chosen printer.
            If result = DialogResult.OK Then
                PrintDocument1.Print()
            End If
        Catch Ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".MnuObj1Drucken !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    '    H5P PrintDocument1_BeginPrint
    '    ------------------------------

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' BeginPrint fires at the start of each print run, including preview rendering. Setting SZ
        ' to 0 here clears any value left from an earlier preview or print before the first page
        ' is produced.
        SZ = 0
    End Sub
#End Region
End Class
