' Handles the menu, print, help-label and reload events of the H5PEht1 form. Each switch to
' another program runs in the same order: FileClose releases every file opened through the Visual
' Basic file functions, Close ends this form, and then the default instance of the target form is
' shown. Several switches, and the top-level entries MnuBuch, MnuAus and MnuAbr, first require
' ListViewObjNr to hold at least one house. The help labels write their text into the shared field
' Hilfe, which Help.ShowPopup then displays next to a related control. The error handlers fill
' HSubFehlerText1, call SubFehlerMeldung, close all files and end the application.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    '=== Stammdaten: the other programs close this form first, as the other menus of this form do
    Public Sub MnuStObj_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuStObj.Click
        ' FileClose without arguments closes all files opened with FileOpen, so no handle stays
        ' open while the next program uses the same data files. Only after that is this form
        ' closed and H5PObj1 shown.
        FileClose()
        Close()
        H5PObj1.Show()
    End Sub

    Private Sub MnuStEht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStEht.Click
        ' Choosing the entry for the program that is already open only shows a note. HProgBez
        ' supplies both the program name in the text and the box title.
        MsgBox("Falscher Aufruf !" & vbNewLine & "Sie befinden sich bereits im Programm " & HProgBez, MsgBoxStyle.Information, HProgBez)
    End Sub

    Public Sub MnuStVKto_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuStVKto.Click
        FileClose()
        Close()
        H5PVKto1.Show()
    End Sub

    Public Sub MnuStAnw_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuStAnw.Click
        FileClose()
        Close()
        H5PAnw.Show()
    End Sub

    Public Sub MnuStAnz_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuStAnz.Click
        ' The statistics display needs at least one house. If ListViewObjNr is empty, the user
        ' gets a critical message and stays on this form, and no file or form is closed.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Close()
        H5PAnzSt.Show()
    End Sub

    Public Sub MnuStTermigO_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuStTermigO.Click
        FileClose()
        Close()
        H5PTermigO.Show()
    End Sub

    Public Sub MnuStWordgO_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MnuStWordgO.Click
        FileClose()
        Close()
        H5PWordgO.Show()
    End Sub


    '=== Exit-Button2 =========================
    Private Sub MnuBuch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuch.Click
        ' With On Error GoTo, any runtime error in this routine jumps to ErrorHandler, which
        ' reports it and ends the whole program.
        On Error GoTo ErrorHandler
        ' Clicking the top-level entry only warns when no house exists. In both cases the sub
        ' returns here, and the switching is done by the entries under it, MnuBuchZahl and
        ' MnuBuchLoe.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        Exit Sub
ErrorHandler:
        ' The message names the form and routine and appends Err.Erl as the runtime reports it.
        ' After SubFehlerMeldung shows it, FileClose releases all open files and the End statement
        ' terminates the application, so no later code of this form runs.
        HSubFehlerText1 = "Fehler in der Routine  " + Me.Name + ".MnuBuch !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

    '=== Aufruf Mieter/Konto zahlen
    Public Sub MnuBuchZahl_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuBuchZahl.Click
        ' Unlike MnuStAnz, the entries MnuBuchZahl and MnuBuchLoe switch without checking
        ' ListViewObjNr.
        FileClose()
        Me.Close()
        H5PZahl.Show()
    End Sub

    Public Sub MnuBuchLoe_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Me.Close()
        H5PBuLoe.Show()
    End Sub

    '========= Exit-Button 25 =======================================
    Public Sub MnuAus_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAus.Click
        On Error GoTo ErrorHandler
        ' Uses the same guard as MnuBuch for the top-level entry. The switches below it,
        ' MnuAusEinz through MnuAusMWSt, run without a check of their own.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        End If
        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " + Me.Name + ".MnuAus" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

    Public Sub MnuAusEinz_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusEinz.Click
        FileClose()
        Me.Close()
        H5PEinz.Show()
    End Sub

    Public Sub MnuAusObjAu_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Me.Close()
        H5PObjAu.Show()
    End Sub

    Public Sub MnuAusEinUeb_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Me.Close()
        H5PEinUeb.Show()
    End Sub

    Public Sub MnuAusVorSt_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Me.Close()
        H5PVorSt.Show()
    End Sub

    Public Sub MnuAusMWSt_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Me.Close()
        H5PMwSt.Show()
    End Sub

    '=== Exit-Button 3 =========================
    Private Sub MnuAbr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbr.Click
        ' Shows the warning only and has no error handler, so a runtime error here is not caught
        ' in this routine.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
            Exit Sub
        Else
        End If
    End Sub

    Public Sub MnuAbrManA_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Me.Close()
        H5PManA.Show()
    End Sub

    Public Sub MnuAbrAbr_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuAbrAbr.Click
        ' The guard and the switch share one handler here: the form is closed and H5PAbr1 shown
        ' only when ListViewObjNr holds at least one house.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            H5PAbr1.Show()
        End If
    End Sub

    '=== Exit-Button 5 =========================
    Private Sub MnuSich_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSich.Click

    End Sub

    Public Sub MnuSichSich1_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuSichSich1.Click
        ' Uses the same guard as MnuAbrAbr. MnuSichSich2 below switches without it.
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            FileClose()
            Me.Close()
            H5PSich1.Show()
        End If
    End Sub

    Public Sub MnuSichSich2_Click(eventSender As Object, eventArgs As EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Me.Close()
        H5PSich2.Show()
    End Sub

    Private Sub Druckvorschau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click
        ' The preview renders PrintDocument1, so whatever that document draws is the content of
        ' both the preview and the later print.
        PrintPreviewDialog1.Document = PrintDocument1
        ' Places the dialog 10 pixels from the top-left corner of the screen, with width and
        ' height taken from HW900 and HH540.
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
        ' PrintDocument1.Print runs only when ShowDialog returns OK. Closing the preview any other
        ' way prints nothing.
        If PrintPreviewDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub Drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drucken.Click
        On Error GoTo ErrorHandler
        ' The document is assigned before the dialog opens, so the printer chosen there is
        ' written into PrintDocument1's printer settings used by Print.
        PrintDialog1.Document = PrintDocument1
        ' Setting AllowSelection and AllowSomePages to False leaves only the whole document to
        ' print. AllowPrintToFile adds the print-to-file option to the dialog.
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = False
        ' Cancel or closing the dialog skips Print, so nothing is sent to the printer.
        If (PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            PrintDocument1.Print()
        End If
        Exit Sub
ErrorHandler:
        ' The message names this routine MnuEht1Drucken. Otherwise reporting works as in the other
        ' handlers: message, all files closed, program ended.
        HSubFehlerText1 = "Fehler in der Routine  " + Me.Name + ".MnuEht1Drucken !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

    Private Sub TxtEht1Tab0EMail2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EMail2.Enter
        ' On focus the field takes the back colour of HausMStart.LblColorEnter, so the entry
        ' colour is set in one place on the start form.
        TxtEht1Tab0EMail2.BackColor = HausMStart.LblColorEnter.BackColor
        ' Trim removes leading and trailing spaces before editing starts. Spaces inside the text
        ' are kept.
        TxtEht1Tab0EMail2.Text = Trim(TxtEht1Tab0EMail2.Text)
    End Sub

    Private Sub TxtEht1Tab0Handy2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Handy2.Enter
        TxtEht1Tab0Handy2.BackColor = HausMStart.LblColorEnter.BackColor
        ' Works like the e-mail field. For example, "  0171 123 " becomes "0171 123".
        TxtEht1Tab0Handy2.Text = Trim(TxtEht1Tab0Handy2.Text)
    End Sub

    '========== Label - Click ==============================================
    Private Sub LblEht1Tab0EhtNr1Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtNr1Hilfe.Click
        ' SubEht1Tab0HilfeBildenEhtNr12 fills the shared field Hilfe, so it must run before
        ' ShowPopup reads that field.
        SubEht1Tab0HilfeBildenEhtNr12()
        ' PointToScreen turns the offset 100,20 inside ListViewEhtNr into screen coordinates, so
        ' the popup appears over the list rather than next to the clicked label.
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, ListViewEhtNr.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab0EhtNr2Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtNr2Hilfe.Click
        ' Both number labels build the same text and anchor it at the same point of ListViewEhtNr.
        SubEht1Tab0HilfeBildenEhtNr12()
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, ListViewEhtNr.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab0HilfeEhtArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtArtHilfe.Click
        Hilfe = "Hier bestimmen Sie die Art der Wohnung, nur zur Information." & vbCrLf
        ' The tab caption is read at run time, so the hint always names TabPage1 as it is
        ' currently labelled.
        Hilfe = Hilfe & "Für Gewerbemieter mit MwSt. beachten Sie auch das Register >" & TabPage1.Text & "<."
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab0EhtArt.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab0LeerJNHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0LeerJNHilfe.Click
        ' Each help handler overwrites Hilfe completely, so no text from an earlier popup carries
        ' over.
        Hilfe = "Ein Leerstand darf nicht übergangen werden und wird In der Abrechnung wie ein Mietzeitraum behandelt!"
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab0LeerJN.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab0VBegHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0VBegHilfe.Click
        Hilfe = "Das Datum 'Mieter ab' muss immer ausgefüllt sein."
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, DTPEht1Tab0VBeg.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab0CodeHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0CodeHilfe.Click
        Hilfe = "Alpha-Code = Kurzform des Namens, max. 10 Stellen, muss immer ausgefüllt sein."
        Hilfe = Hilfe & vbCrLf & "Der Alpha-Code ist für die alphabetische Sortierung maßgebend."
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab0Code.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab0VEndHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0VEndHilfe.Click
        Hilfe = "Dieses bis-Datum wird bei Mieter-Wechsel ausgefüllt;"
        Hilfe = Hilfe & vbCrLf & "zusätzlich noch das Ende-Datum bei der Personenanzahl;"
        Hilfe = Hilfe & vbCrLf & "anschließend 'speichern' und neuen Mieter erfassen."
        Hilfe = Hilfe & vbCrLf & "Leerstände dürfen nicht übergangen werden."
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, DTPEht1Tab0VEnd.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab0Termi1Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0Termi1Hilfe.Click
        Hilfe = "Beliebiger Text, mit oder ohne Termin. "
        ' The program name comes from HausMStart.MnuStTermigO.Text, the menu caption on the start
        ' form, rather than a fixed string.
        Hilfe = Hilfe & vbCrLf & "Zur Terminauswertung siehe Programm " & HausMStart.MnuStTermigO.Text & "."
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, TxtEht1Tab0Bem1.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab1GewerbeMWStJNHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab1GewerbeMwStJNHilfe.Click
        Hilfe = "Regelfall: Privatmieter = Nein, gewerbliche Mieter = Ja"
        Hilfe = Hilfe & vbCrLf & "Der MwSt.-Prozentsatz wird beim Erfassen der Zahlung aus den Konten mit der Verarbeitungsart 'Zahlungen Mieter' genommen."
        ' The popup is anchored at the panel PanelEht1Tab1GewerbeMwStJN, not at the label that was
        ' clicked.
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, PanelEht1Tab1GewerbeMwStJN.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab2HilfeUebObjSuLinks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebObjSuLinksHilfe.Click
        Hilfe = "Die Haus-Summen aus den Haus-Stammdaten werden hier zum Vergleich mit angezeigt !"
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab2UebObjSumme.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab2UebEhtLinksHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebEhtLinksHilfe.Click
        Hilfe = "Hier erfassen Sie den Anteil des Mieters an den Verteilerschlüsseln ! "
        ' The text is built line by line with vbCrLf. A double vbCrLf leaves an empty line in the
        ' popup.
        Hilfe = Hilfe & vbCrLf & vbCrLf & "Die Wohnungsanzahl als Verteilerschlüssel ist hier in der Regel = 1, d.h. eine einzige Wohnung !"
        Hilfe = Hilfe & vbCrLf & "Hat ein Mieter z.B. nur eine Garage oder einen Lagerraum gemietet, so wird die Anzahl der Wohnungen auf Null gesetzt."
        Hilfe = Hilfe & vbCrLf & "Damit wird erreicht, dass der Mieter nicht an den Ausgaben beteiligt wird, die nach Wohnungsanzahl abgerechnet werden."
        Hilfe = Hilfe & vbCrLf & "Zur Prüfung der Aufteilungen beachten Sie bitte auch den Aufruf"
        Hilfe = Hilfe & vbCrLf & "'Summen der Verteilerschlüssel anzeigen'."
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab2UebEhtAnteil.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab2UebZ15VerbrauchHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebZ15VerbrauchHilfe.Click
        Hilfe = "Die Kurzbezeichnungen der Zähler werden in den Haus-Stammdaten vergeben."
        Hilfe = Hilfe & vbCrLf & vbCrLf & "Bei der Verteilung nach Zählerständen erfolgt hier die Eingabe der Zählernummern "
        Hilfe = Hilfe & vbCrLf & "und der Zählerstände spätestens vor der Abrechnung. "
        Hilfe = Hilfe & vbCrLf & "Der Endstand muss größer sein als der Anfangsstand; 3 Dezimalstellen sind zulässig. "
        Hilfe = Hilfe & vbCrLf & vbCrLf & "Dieser Schlüssel wird unabhängig von allen Datumsangaben verarbeitet."
        Hilfe = Hilfe & vbCrLf & "Zur Erfassung und Prüfung der Zählerstände beachten Sie bitte auch den Aufruf"
        Hilfe = Hilfe & vbCrLf & "'Summen der Verteilerschlüssel anzeigen / Zählerstände'."
        Hilfe = Hilfe & vbCrLf & "und die Zusatzauswertungen bei der Abrechnung."
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab2UebZ15End.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab3UebPers1SchlHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers1SchlHilfe.Click
        Hilfe = "In der Abrechnung finden Sie als Bezeichnung 'Pers1*Tg'"
        ' This popup is anchored at its own help label.
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab3UebPers1SchlHilfe.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab3UebPers1BisHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers1BisHilfe.Click
        ' SubEht1Tab3HilfeBilden supplies Hilfe. LblEht1Tab3Ueb1Hilfe_Click shows the same text at
        ' the same place.
        SubEht1Tab3HilfeBilden()
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab3UebPers1Von.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab4Ueb2ObjBezHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2ObjBezHilfe.Click
        Hilfe = "Bezeichnung der Zusatzschlüssel aus den Haus-Stammdaten."
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab4Ueb2ObjBez.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab4Ueb2EhtHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2EhtHilfe.Click
        Hilfe = "Anteil des Mieters an dem Zusatzschlüssel hier eintragen, sofern dieser Verteilerschlüssel genutzt wird."
        Hilfe = Hilfe & vbCrLf & "Zur Prüfung der Aufteilungen beachten Sie bitte auch den Aufruf"
        Hilfe = Hilfe & vbCrLf & "'Summen der Verteilerschlüssel anzeigen'."
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab4Ueb2Eht.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab4Ueb2ObjSuHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2ObjSuHilfe.Click
        Hilfe = "Die Haus-Summen aus den Haus-Stammdaten werden zum Vergleich mit angezeigt !"
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab4Ueb2ObjSu.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab3Ueb1Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab3Ueb1Hilfe.Click
        SubEht1Tab3HilfeBilden()
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab3UebPers1Von.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub ButtonEht1Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEht1Abbruch.Click
        On Error GoTo ErrorHandler
        ' Resets ZKeyPress to 0 before the record is reloaded.
        ZKeyPress = 0
        ' With no tenant records there is nothing to reload. The user is told that only the entry
        ' call is possible, and SubEht1Erf is run instead.
        If ListViewEhtNr.Items.Count = 0 Then
            MsgBox("keine Mieter gespeichert !" & vbCrLf & "nur Aufruf >" & MnuEht1Erf.Text & "< möglich !", MsgBoxStyle.Information, HProgBez)
            SubEht1Erf()
            Exit Sub
        End If
        If ListViewEhtNr.SelectedItems.Count = 0 Then
            ' If nothing is selected, the first item is selected, so the loop below runs at least
            ' once.
            ListViewEhtNr.Items.Item(0).Selected = True
        End If

        ' If several items are selected, each one is loaded in turn and only the last one remains
        ' in the form.
        For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
            ' The record number sits in the last column: with 6 columns, Columns.Count - 1 gives
            ' index 5, read from SubItems(5).
            HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
            ' Non-numeric text is skipped without a message. For example, "17" passes and CInt
            ' sets HEhtSatzNr to 17.
            If IsNumeric(HText1) = True Then
                HEhtSatzNr = CInt(HText1)
                ' SubEhtOpen and SubEhtGetH use HEhtSatzNr set just above. DNr6Eht is then closed
                ' at once, so the fill routines run with that file closed.
                SubEhtOpen()
                SubEhtGetH()
                FileClose(DNr6Eht)
                ' Sets the form cursor back to the default.
                Me.Cursor = Cursors.Default
                ' HEhtErfAend is set to "A" before the fill routines run, and SubEht1Aend is
                ' called last.
                HEhtErfAend = "A"
                TabControl.SelectedIndex = 0
                ' Fills the tab pages in descending order from 4 to 0 after tab 0 has been
                ' selected. SubEht1Tab0Aufbau then runs on the filled tab 0.
                SubEht1Tab4Fuellen()
                SubEht1Tab3Fuellen()
                SubEht1Tab2Fuellen()
                SubEht1Tab1Fuellen()
                SubEht1Tab0Fuellen()
                SubEht1Tab0Aufbau()
                SubEht1Aend()
            End If
        Next LVItemEhtNr

        Exit Sub
ErrorHandler:
        ' Reports the error the same way as the other handlers: the message names
        ' ButtonEht1Abbruch, all files are closed and the program ends.
        HSubFehlerText1 = "Fehler in der Routine  " + Me.Name + ".ButtonEht1Abbruch !" & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub


    Private Sub LblEht1Tab2UebZ15BezHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebZ15BezHilfe.Click
        Hilfe = "Die Zählerbezeichnungen werden in den Haus-Stammdaten vergeben."
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab2UebZ15Bez.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab3UebPers2SchlHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers2SchlHilfe.Click
        ' Like the other help labels, this handler sets Hilfe and anchors the popup at
        ' LblEht1Tab3UebPers2Schl with the offset 100,20.
        Hilfe = "Der Personenschlüssel 2 ist ein weiterer Abrechnungsschlüssel für Personen."
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab3UebPers2Schl.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab3UebPers3SchlHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers3SchlHilfe.Click
        Hilfe = "Der Personenschlüssel 3 ist ein weiterer Abrechnungsschlüssel für Personen."
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblEht1Tab3UebPers3Schl.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

End Class
