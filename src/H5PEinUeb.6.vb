Option Strict Off
Option Explicit On

''' <summary>
''' The menu of the main window on this screen: each entry closes the open files and this screen
''' (its FormClosing hands the house list back to the main window) and opens the chosen one.
''' </summary>
Partial Friend Class H5PEinUeb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Close runs this form's FormClosing before the chosen form is shown, so that form's Load sees
    ''' the state FormClosing leaves behind; FileClose first releases any file still open.
    ''' </summary>
    Private Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        FileClose()
        Close()
        H5PObj1.Show()
    End Sub
    ''' <summary>
    ''' Like the house master data, the account master data opens without the check for a stored
    ''' house.
    ''' </summary>
    Private Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Close()
        H5PVKto1.Show()
    End Sub
    ''' <summary>
    ''' With no house in the main window's list, only the message appears and this screen stays
    ''' open; the check comes before FileClose and Close, so a refused entry changes nothing.
    ''' </summary>
    Private Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                   vbCritical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Close()
        H5PEht1.Show()
    End Sub
    ''' <summary>
    ''' No house check here either, so this screen can be reached before any house exists.
    ''' </summary>
    Private Sub MnuStAnw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Close()
        H5PAnw.Show()
    End Sub
    ''' <summary>
    ''' The same house check guards this entry, as it does the TermigO and WordgO entries below.
    ''' </summary>
    Private Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                   vbCritical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Close()
        H5PAnzSt.Show()
    End Sub
    ''' <summary>
    ''' A refusal leaves open files and this screen as they were, since FileClose and Close come
    ''' only after the check.
    ''' </summary>
    Private Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                   vbCritical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Close()
        H5PTermigO.Show()
    End Sub
    Private Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                   vbCritical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Close()
        H5PWordgO.Show()
    End Sub
    ''' <summary>
    ''' This top menu only warns when no house exists; it closes nothing, and its entries open their
    ''' screens without a check of their own.
    ''' </summary>
    Private Sub MnuBuch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuch.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                   vbCritical, HProgBez)
        End If
    End Sub
    ''' <summary>
    ''' Opens the payments screen without a house check; the warning of MnuBuch is the only one on
    ''' this path.
    ''' </summary>
    Private Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Close()
        H5PZahl.Show()
    End Sub
    Private Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Close()
        H5PBuLoe.Show()
    End Sub
    ''' <summary>
    ''' Same warning as MnuBuch, for the evaluation entries, which again open directly.
    ''' </summary>
    Private Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                   vbCritical, HProgBez)
        End If
    End Sub
    Private Sub MnuAusEinz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinz.Click
        FileClose()
        Close()
        H5PEinz.Show()
    End Sub
    Private Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Close()
        H5PObjAu.Show()
    End Sub
    Private Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        ' This entry names the current screen, so it only reports that.
        MsgBox("Falscher Aufruf !" & vbCrLf & "Sie befinden sich bereits im Programm " & HProgBez,
               vbInformation, HProgBez)
    End Sub
    Private Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Close()
        H5PVorSt.Show()
    End Sub
    Private Sub MnuAusMwSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMwSt.Click
        FileClose()
        Close()
        H5PMwSt.Show()
    End Sub
    ''' <summary>
    ''' Same warning for the settlement entries, which likewise open without a check.
    ''' </summary>
    Private Sub MnuAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbr.Click
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                   "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf &
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !",
                   vbCritical, HProgBez)
        End If
    End Sub
    Private Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        FileClose()
        Close()
        H5PManA.Show()
    End Sub
    Private Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        FileClose()
        Close()
        H5PAbr1.Show()
    End Sub
    ''' <summary>
    ''' The backup menu has no handler code; its two entries below open the backup screens directly.
    ''' </summary>
    Private Sub MnuSich_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSich.Click
    End Sub
    Private Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        FileClose()
        Close()
        H5PSich1.Show()
    End Sub
    Private Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        FileClose()
        Close()
        H5PSich2.Show()
    End Sub
    ''' <summary>
    ''' The journal of all houses opens directly, with no house check.
    ''' </summary>
    Private Sub MnuJourAlle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuJourAlle.Click
        FileClose()
        Close()
        H5PJourAlle.Show()
    End Sub

End Class
