' Restores the HausM data from a backup. On the left the user picks a ready drive, and the form
' looks on it for the data folder's path below the drive root, then lists the subfolders of its
' HausMSicherung folder. Selecting one of those lists the house files it holds. The right side
' lists the houses in the live data folder HausMDatenLw, and the start button copies every file of
' the selected backup folder into that folder, overwriting, then reloads the right list and
' rebuilds the house list on HausMStart. Much state passes through shared variables such as Z1,
' HDatei36, HObjStr and HObjlSich, set by one step and read by the next, and every error handler
' reports, closes all files and ends the program.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Convert
' HausM-Sicherung
'  Rücksicherung auf HausM-Daten
'

Friend Class H5PSich2
    Inherits System.Windows.Forms.Form
    '
    Dim DNrSi2 As Short
    ''' <summary>
    ''' Scratch objects reused by several methods. Each method assigns them before reading them, so
    ''' nothing in them carries over from one call to the next.
    ''' </summary>
    Dim HFileInfo As System.IO.FileInfo
    Dim HDirectoryInfo As System.IO.DirectoryInfo
    Dim HDirectoryInfoTeil2 As System.IO.DirectoryInfo
    Dim HDriveInfo As System.IO.DriveInfo
    '
    Dim LVItemEchtObjNr As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' Loop and result variables for the list views. A For Each loop leaves such a variable on the
    ''' last item it enumerated, and the drive handler relies on that when it puts the volume label
    ''' into its message.
    ''' </summary>
    Dim LVItemSichLw As System.Windows.Forms.ListViewItem
    Dim LVItemSichDir As System.Windows.Forms.ListViewItem
    Dim LVItemSichObjNr As System.Windows.Forms.ListViewItem
    '
    Dim HSich2Lw As String
    '
    Private Sub SubListViewSichObjNrFuellen()
70:
        ' Lists the houses stored in the selected backup folder. For each house number 1 to 999 it
        ' checks for the house file, reads record 1 and shows the street and the save date. Two
        ' extra rows mark the payments file H6DZALM and the accounts file H6DKTOM when they are
        ' present. If no row results, the "folder is empty" label is shown over the list.
        Try
            With ListViewSichObjNr
80:
                With .Columns
                    .Clear()
                    ' The first column has zero width, so the item's own text is hidden and the
                    ' number shown under "Nr." comes from the first subitem. In this list the
                    ' hidden text is FunAnz3N of the number and the subitem is the plain number.
                    .Add(Nothing, 0)
                    .Add("Nr.", H5PKonst.HW57, HorizontalAlignment.Right)
                    .Add("Straße", H5PKonst.HW240, HorizontalAlignment.Left)
                    .Add("gesichert am", H5PKonst.HW150, HorizontalAlignment.Center)
                End With
120:
                .Items.Clear()
                ' Removes any comparer left on the list before the rows are added.
                .ListViewItemSorter = Nothing
                Z2 = 0
                Dim HSich2DirName As String = Nothing
                ' With several folders selected, all their houses are listed one after another.
                ' HSich2DirName ends up holding the last folder, and the H6DZALM and H6DKTOM
                ' checks below look only there.
                For Each LVItemSichDir In ListViewSichDir.SelectedItems
                    With LVItemSichDir
                        HSich2DirName = .SubItems(1).Text
210:
                        ' House numbers run 1 to 999, and a number without a file is simply
                        ' skipped, so gaps are normal. H6ObjNr and HDatei1 are set to the current
                        ' number before FunDatei6Name builds the file name stem from HDatei1. The
                        ' stem gets "OBT" appended.
                        For Z1 = 1 To 999
                            H6ObjNr = Z1
                            HDatei1 = Z1
212:
                            HDatei36 = FunDatei6Name(HDatei1)
                            '    Ausgabe
214:
                            HFileInfo = New System.IO.FileInfo(HSich2DirName & "\" & HDatei36 & "OBT")
                            ' 
215:
                            If HFileInfo.Exists Then
                                ' FreeFile returns a file number not currently in use, so this
                                ' read does not clash with files other code has open.
                                DNrSi2 = FreeFile()
216:
                                ' The file is opened read-only for random access with record
                                ' length 6000. Only record 1 is read, into the shared record
                                ' H6DObjSatz, and the file is closed again straight away.
                                FileOpen(DNrSi2, HSich2DirName & "\" & HDatei36 & "OBT", OpenMode.Random, OpenAccess.Read, , 6000)
                                '
218:
                                FileGet(DNrSi2, H6DObjSatz, 1)
220:
                                FileClose(DNrSi2)
                                '
                                HObjStr = H6DObjSatz.ObjStr
                                HObjlSich = H6DObjSatz.ObjlSich
                                '
225:
                                HFunAnz1 = Z1
                                LVItemSichObjNr = ListViewSichObjNr.Items.Add(FunAnz3N(HFunAnz1))
                                LVItemSichObjNr.SubItems.Add(Z1.ToString)
230:
                                LVItemSichObjNr.SubItems.Add(VB.Trim(HObjStr))
                                LVItemSichObjNr.SubItems.Add(HObjlSich)
                                '
                                Z2 = Z2 + 1
                            End If
                        Next Z1
                    End With
                Next LVItemSichDir
290:
                '
300:
                ' The payments and accounts files have fixed names and appear as rows with no
                ' number. Their date column shows HObjlSich as the last house file read above left
                ' it.
                HFileInfo = New System.IO.FileInfo(HSich2DirName & "\H6DZALM")
                '
310:
                If HFileInfo.Exists Then
                    LVItemSichObjNr = ListViewSichObjNr.Items.Add(CStr(Nothing))
                    LVItemSichObjNr.SubItems.Add(CStr(Nothing))
                    LVItemSichObjNr.SubItems.Add(HSichTextAlleBuchungen)
                    LVItemSichObjNr.SubItems.Add(HObjlSich)
                End If
                '
330:
                HFileInfo = New System.IO.FileInfo(HSich2DirName & "\H6DKTOM")
                If HFileInfo.Exists Then
                    LVItemSichObjNr = ListViewSichObjNr.Items.Add(CStr(Nothing))
                    LVItemSichObjNr.SubItems.Add(CStr(Nothing))
                    LVItemSichObjNr.SubItems.Add(HSichTextAlleHausMKonten)
                    LVItemSichObjNr.SubItems.Add(HObjlSich)
                End If
                '
400:
                ' The list is empty only when no house file and neither fixed file was found. In
                ' that case the label is brought in front of the list.
                If ListViewSichObjNr.Items.Count = 0 Then
                    LblListViewSichObjNrLeer.Visible = True
                    LblListViewSichObjNrLeer.BringToFront()
                Else
                    LblListViewSichObjNrLeer.Visible = False
                End If
            End With
            '
        Catch ex As Exception
            ' After the message, FileClose without arguments closes every file opened with
            ' FileOpen, and End then terminates the whole application, so no caller continues
            ' after an error here.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubListViewSichObjNrFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    Private Sub SubListViewEchtObjNrFuellen()
100:
        ' Lists the live houses in HausMDatenLw the same way as the backup list, but reads each
        ' house through SubObjOpen and SubObjGetH, then closes DNr6Obj and takes the street and
        ' date from HObjStr and HObjlSich. It runs at load and again after a restore, so the right
        ' side shows the data actually present.
        Try
            With ListViewEchtObjNr
                .Columns.Clear()
                .Columns.Add(Nothing, 0)
                .Columns.Add("Nr.", H5PKonst.HW57, HorizontalAlignment.Right)
                .Columns.Add("Straße", H5PKonst.HW210, HorizontalAlignment.Left)
                .Columns.Add("letzte Sicherung", H5PKonst.HW126, HorizontalAlignment.Center)
                '
120:
                .Items.Clear()
                .ListViewItemSorter = Nothing
                '
210:
                For Z1 = 1 To 999
                    H6ObjNr = Z1
                    HDatei1 = Z1
                    HDatei36 = FunDatei6Name(HDatei1)

                    ' The file name is appended directly to HausMDatenLw, so that value has to end
                    ' with a path separator for the lookup to land inside the folder.
                    HFileInfo = New System.IO.FileInfo(HausMDatenLw & HDatei36 & "OBT")
                    If HFileInfo.Exists Then
                        SubObjOpen()
                        SubObjGetH()
220:
                        FileClose(DNr6Obj)
                        '
225:
                        ' Unlike the backup list, the item text stays empty here and the number
                        ' goes only into the first subitem.
                        LVItemEchtObjNr = ListViewEchtObjNr.Items.Add(CStr(Nothing))
                        LVItemEchtObjNr.SubItems.Add(Z1.ToString)
230:
                        LVItemEchtObjNr.SubItems.Add(VB.Trim(HObjStr))
                        LVItemEchtObjNr.SubItems.Add(HObjlSich)
                    End If
                Next Z1
                '
                HFileInfo = New System.IO.FileInfo(HausMDatenLw & "H6DZALM")
                ' Same fixed-name rows as in the backup list, checked in the live folder. Their
                ' date again comes from the last house read.
                If HFileInfo.Exists Then
                    LVItemEchtObjNr = ListViewEchtObjNr.Items.Add(CStr(Nothing))
                    LVItemEchtObjNr.SubItems.Add(CStr(Nothing))
                    LVItemEchtObjNr.SubItems.Add(HSichTextAlleBuchungen)
                    LVItemEchtObjNr.SubItems.Add(HObjlSich)
                End If
                HFileInfo = New System.IO.FileInfo(HausMDatenLw & "H6DKTOM")
                If HFileInfo.Exists Then
                    LVItemEchtObjNr = ListViewEchtObjNr.Items.Add(CStr(Nothing))
                    LVItemEchtObjNr.SubItems.Add(CStr(Nothing))
                    LVItemEchtObjNr.SubItems.Add(HSichTextAlleHausMKonten)
                    LVItemEchtObjNr.SubItems.Add(HObjlSich)
                End If
            End With
            '
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubListViewEchtObjNrFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    Private Sub SubSichOrdnerLoe()
105:
        '
        Dim HSich2DirName As String
        '
        Try
            ' Deletes each selected backup folder with all its content, asking Yes/No per folder.
            ' Answering No closes all files and ends the whole run, so any later selected folders
            ' are kept as well. After each deletion the folder's row is removed and the house list
            ' is cleared, because that list showed the content of the deleted folder.
            HSich2DirName = Nothing
            For Each LVItemSichDir In ListViewSichDir.SelectedItems
                With LVItemSichDir
                    HSich2DirName = .SubItems(1).Text
                    If MsgBox("Ordner " & vbNewLine & HSich2DirName & " löschen ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, HProgBez) = MsgBoxResult.No Then
                        FileClose()
                        Exit Sub
                    End If
                    HDirectoryInfo = New System.IO.DirectoryInfo(HSich2DirName)
                    ' The recursive delete removes all files and subfolders below the folder, not
                    ' just the folder itself.
                    System.IO.Directory.Delete(HSich2DirName, True)
                    ListViewSichDir.Items(LVItemSichDir.Index).Remove()
                    ListViewSichObjNr.Items.Clear()
                End With
            Next LVItemSichDir
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubSichOrdnerLoe !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    Private Sub SubBsFelderAkt()
        '
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font
        '
        LblSich2Ueb1.Font = HausMStart.LblBsFontFelder.Font
        ' Applies the fonts held on HausMStart: the menu font to the menu strip, and the field
        ' font to every label, list and the start button. It runs at load and after each font
        ' dialog call, so changes made there reach this form.
        LblSich2SichLw.Font = HausMStart.LblBsFontFelder.Font
        ListViewSichLw.Font = HausMStart.LblBsFontFelder.Font
        ListViewSichDir.Font = HausMStart.LblBsFontFelder.Font
        LblSich2SichObjNr.Font = HausMStart.LblBsFontFelder.Font
        ListViewSichObjNr.Font = HausMStart.LblBsFontFelder.Font
        '
        LblSich2EchtLw1.Font = HausMStart.LblBsFontFelder.Font
        LblSich2EchtLw2.Font = HausMStart.LblBsFontFelder.Font
        LblSich2EchtLw3.Font = HausMStart.LblBsFontFelder.Font
        ListViewEchtObjNr.Font = HausMStart.LblBsFontFelder.Font
        '
        ButtonSich2Start.Font = HausMStart.LblBsFontFelder.Font
        '
    End Sub
    '
    Private Sub H5PSich2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Abfangen von KeyPress
        ' KeyAscii =  0  wenn Zeichen bereits in diesem Control abgefangen
        '          = 27  Esc-Taste
        '          = 13  Enter-Taste
        '         sonst  möglicherweise noch von Windows abzuarbeiten
        '
111:
        ' Because KeyPreview is set at load, the form sees keys before its controls. Esc closes
        ' all files and the form. Enter is cleared and marked handled, then replaced by a Tab, so
        ' it moves focus to the next control instead of acting on the current one.
        Try
            '
            Select Case Asc(eventArgs.KeyChar)
                Case 27 'ESC
                    FileClose()
                    Me.Close()
                Case 13 'Enter
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True
                    '
                    SendKeys.Send("{TAB}")
            End Select
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    Private Sub SubListViewSichLwFuellen()
        '
60:
        ' Lists every drive that reports IsReady, with its name and volume label. Drives that are
        ' not ready, such as an empty card reader, are left out. Selecting the first row at the
        ' end raises SelectedIndexChanged, which searches that drive for backups and fills the
        ' folder list.
        Try
            With ListViewSichLw
                .Columns.Clear()
                ' The first column, HW18 wide, holds the ► marker of the selected drive.
                .Columns.Add(Nothing, H5PKonst.HW18)
                .Columns.Add("Laufwerk", H5PKonst.HW75, HorizontalAlignment.Left)
                ' The name column takes the list width minus the marker column, minus the drive
                ' column, minus a further HW18.
                .Columns.Add("Name", .Width - H5PKonst.HW18 - .Columns.Item(1).Width - H5PKonst.HW18, HorizontalAlignment.Left)
                '
120:
                .Items.Clear()
                '
                For Each HDriveInfo In System.IO.DriveInfo.GetDrives()
                    If HDriveInfo.IsReady Then
                        LVItemSichLw = ListViewSichLw.Items.Add(CStr(Nothing))
125:
                        LVItemSichLw.SubItems.Add(HDriveInfo.Name)
                        LVItemSichLw.SubItems.Add(HDriveInfo.VolumeLabel)
                    End If
                Next
160:
                .Items(0).Selected = True
            End With
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubListViewSichLwFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    Private Sub H5PSich2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
10:
        ' Copies colours, size and icon from HausMStart, then lays out two columns. On the left,
        ' stacked top to bottom, are the drive list, the backup folder list and the house list of
        ' the chosen folder. On the right are the live data folder and its house list, with the
        ' start button below. Each control's Top derives from the control above it, so resizing
        ' one shifts everything below it. The lists are filled at the end, the live list first.
        Try
            With Me
                .ForeColor = HausMStart.ForeColor
                .BackColor = HausMStart.BackColor
                .Width = HausMStart.Width
                .Height = HausMStart.Height
                .SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
                ' Lets the form's KeyPress handler see Esc and Enter before the focused control
                ' does.
                .KeyPreview = True
                .Icon = HausMStart.Icon
            End With

            SubBsFelderAkt()
            '   =====================================================
            '     S  y  s  t  e  m  - L a y o u t  -  A n s  t e u e r u n g  
            With Me
                With MenuStrip2
                    .Left = HausMStart.MenuStrip1.Left
                    .Top = HausMStart.MenuStrip1.Top
                    .Height = HausMStart.MenuStrip1.Height
                    .Width = HausMStart.MenuStrip1.Width
                End With
                ' HProgBez also serves as the title of every message box on this form.
                HProgBez = "HausM.3.0 " & HausMStart.MnuSichSich2.Text
                SubMeTextProgBezAnw()
                .Text = HMeTextProgBezAnw
                .Icon = HausMStart.Icon
                '
                With LblSich2Ueb1
                    .Left = 0
                    .Top = MenuStrip2.Top + MenuStrip2.Height + H5PKonst.HH6
                    .Height = H5PKonst.HH30
                    .Width = MenuStrip2.Width
                    '
                    .BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
                    .ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
                    .Text = "Rücksicherung aller Daten, links steht die Eingabeseite, rechts die Ausgabeseite."
                End With
                '
                With LblSich2SichLw
                    .Left = 0
                    .Top = LblSich2Ueb1.Top + LblSich2Ueb1.Height + H5PKonst.HH9
                    .Height = H5PKonst.HH30
                    ' This is the left column's width. The drive, folder and house lists all take
                    ' it over.
                    .Width = H5PKonst.HW520 + H5PKonst.HW33
                    .BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
                    .ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
                    .Text = "Rücksicherung aller Daten, Datenträger muss vor dem Start eingelegt werden!"
                End With
                '
                With LblSich2SichLwHilfe
                    ' The help marker sits inside the right end of the label and is HW18 wide.
                    .Left = LblSich2SichLw.Left + LblSich2SichLw.Width - H5PKonst.HW18
                    .Top = LblSich2SichLw.Top
                    .Height = H5PKonst.HH24
                    .Width = H5PKonst.HW18
                End With
                '
                With ListViewSichLw
                    .Left = 0
                    .Top = LblSich2SichLw.Top + LblSich2SichLw.Height
                    .Height = H5PKonst.HH120
                    .Width = LblSich2SichLw.Width
                End With
                '
                With ListViewSichDir
                    .Left = 0
                    .Top = ListViewSichLw.Top + ListViewSichLw.Height + H5PKonst.HH12
                    .Height = H5PKonst.HH180 + H5PKonst.HH48
                    .Width = ListViewSichLw.Width
                End With
                '
                With LblListViewSichDirLeer
                    .Left = H5PKonst.HW18
                    .Top = ListViewSichDir.Top + H5PKonst.HW24
                    .Height = H5PKonst.HH30
                    .Text = "Kein Sicherungsordner vorhanden !"
                End With
                With LblListViewSichDirHilfe
                    .Left = ListViewSichDir.Left + ListViewSichDir.Width - H5PKonst.HW33
                    .Top = ListViewSichDir.Top
                    .Height = H5PKonst.HH24
                    .Width = H5PKonst.HW18
                    .BringToFront()
                End With
                '
                With LblSich2SichObjNr
                    .Left = 0
                    .Top = ListViewSichDir.Top + ListViewSichDir.Height + H5PKonst.HH12
                    .Height = LblSich2SichLw.Height
                    .Width = LblSich2SichLw.Width
                    .Text = "vorhandene Häuser im markierten Sicherungsordner:"
                End With
                '
                With ListViewSichObjNr
                    .Left = 0
                    .Top = LblSich2SichObjNr.Top + LblSich2SichObjNr.Height
                    .Height = H5PKonst.HH150 + H5PKonst.HW9
                    .Width = ListViewSichLw.Width
                End With
                '
                With LblListViewSichObjNrLeer
                    .Left = H5PKonst.HW18
                    .Top = ListViewSichObjNr.Top + H5PKonst.HH39
                    .Height = H5PKonst.HH24
                    .Text = "Der Ordner ist leer !"
                End With
                '
                With LblSich2EchtLw1
                    ' The right column starts HW24 to the right of the left column and fills the
                    ' rest of the header width.
                    .Left = LblSich2SichLw.Left + LblSich2SichLw.Width + H5PKonst.HW24
                    .Top = LblSich2SichLw.Top
                    .Height = LblSich2SichLw.Height
                    .Width = LblSich2Ueb1.Width - LblSich2SichLw.Width - H5PKonst.HW24
                    .BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
                    .ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
                    .Text = " Ausgabe-HausM-Ordner:"
                End With
                '
                With LblSich2EchtLw2
                    .Left = LblSich2EchtLw1.Left
                    .Top = LblSich2EchtLw1.Top + LblSich2EchtLw1.Height
                    .Height = 2 * H5PKonst.HH24
                    .Width = LblSich2EchtLw1.Width
                    .BackColor = HausMStart.LblFarbeGainsboro.BackColor
                    .Text = Space(1) & HausMDatenLw
                End With
                '
                With LblSich2EchtLw3
                    .Left = LblSich2EchtLw1.Left
                    .Top = LblSich2EchtLw2.Top + LblSich2EchtLw2.Height
                    .Height = H5PKonst.HH24
                    .Width = LblSich2EchtLw1.Width
                    .BackColor = HausMStart.LblFarbeGainsboro.BackColor
                    .Text = " Die aktuellen Daten aller Häuser werden überschrieben."
                End With
                '
                With LblSich2EchtLw3Hilfe
                    .Left = LblSich2EchtLw3.Left + LblSich2EchtLw3.Width - H5PKonst.HW18
                    .Top = LblSich2EchtLw3.Top
                    .Height = LblSich2EchtLw3.Height
                    .Width = H5PKonst.HW18
                End With
                '
                With ListViewEchtObjNr
                    .Left = LblSich2EchtLw1.Left
                    .Top = LblSich2EchtLw3.Top + LblSich2EchtLw3.Height
                    .Height = H5PKonst.HH450
                    .Width = LblSich2EchtLw1.Width
                End With
                '
                With ButtonSich2Start
                    .Left = ListViewEchtObjNr.Left
                    .Top = ListViewEchtObjNr.Top + ListViewEchtObjNr.Height + H5PKonst.HH6
                    .Height = LblSich2SichLw.Height
                    .Width = ListViewEchtObjNr.Width
                End With
            End With
            '
            SubListViewEchtObjNrFuellen()
            '
40:
            ' Filling the drive list selects its first row, which starts the backup search on that
            ' drive. The call therefore has to follow the layout above, because the folder list's
            ' column width is computed from ListViewSichLw.Width.
            SubListViewSichLwFuellen()
            '
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".Load !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    Public Sub MnuSich2Ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSich2Ende.Click
        ' Closes every file opened with FileOpen before the form closes.
        FileClose()
        Me.Close()
    End Sub
    '
    '  BS # Zeichenfarben # ansteuern  F30
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        ' HComDia1 tells H5PComDia1 which setting to edit, "HF" from this back colour item. The
        ' form then copies HausMStart's back colour.
        HComDia1 = "HF"
        H5PComDia1.Show()
        BackColor = HausMStart.BackColor
    End Sub
    '
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        ' The field font item passes "FE", and the fonts are then re-applied through
        ' SubBsFelderAkt.
        HComDia1 = "FE"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub
    '
    '  BS #Schriftart # ansteuern F30
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        ' The menu font item passes "ME", followed by the same font refresh.
        HComDia1 = "ME"
        H5PComDia1.Show()
        SubBsFelderAkt()
    End Sub
    '
    '
    Private Sub ButtonSich2Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSich2Start.Click
        Dim HSich2DirName As String
        '
30:
        ' Restores the selected backup folders into the live data folder and rebuilds the main
        ' house list. It refuses to start while the backup's house list is empty. It asks once per
        ' selected folder, and a No stops this folder and every later one, leaving files already
        ' copied in place.
        Try
            '
            If ListViewSichObjNr.Items.Count = 0 Then
                MsgBox("Kein Haus in der Liste >" & LblSich2SichObjNr.Text & "< angezeigt!" & vbNewLine & "Markieren Sie eine Zeile in der Liste >" & ListViewSichDir.Columns(1).Text & "<", MsgBoxStyle.Question, HProgBez)
                Exit Sub
            End If
            '
            HSich2DirName = Nothing
60:
            For Each LVItemSichDir In ListViewSichDir.SelectedItems
                With LVItemSichDir
                    HSich2DirName = .SubItems(1).Text
                    If MsgBox("Rücksicherung erfolgt vom Ordner" & vbNewLine & HSich2DirName & vbNewLine & "in den Ordner" & vbNewLine & LblSich2EchtLw2.Text & vbNewLine & _
                            "Rücksicherung für alle Häuser und alle Zahlungen vornehmen ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, HProgBez) = MsgBoxResult.No Then Exit Sub
                    '
                    HDirectoryInfo = New System.IO.DirectoryInfo(HSich2DirName)
                    ' GetFiles returns only the files directly in the backup folder, so subfolders
                    ' are not copied. Files of the same name in the target are overwritten, and
                    ' files that exist only in the target stay.
                    For Each HFileInfo In HDirectoryInfo.GetFiles()
                        ' The target is the text of LblSich2EchtLw2, which is set at load from
                        ' HausMDatenLw, without its leading blank. Anything else written into that
                        ' label becomes part of the destination path.
                        System.IO.File.Copy(HFileInfo.FullName, VB.Trim(LblSich2EchtLw2.Text) & HFileInfo.Name, True)
                    Next
                    ' The right list is read again from the target, so it shows the restored
                    ' houses.
                    SubListViewEchtObjNrFuellen()
                    '
                    HausMStart.ListViewObjNr.Items.Clear()
                    HausMStart.ListViewObjNr.ListViewItemSorter = Nothing
                    '
210:
                    ' Rebuilds HausMStart.ListViewObjNr from the live folder, one row per existing
                    ' house file, in ascending house number. Besides the visible values, each row
                    ' carries extra columns with the reversed number and day counts for the
                    ' payment, save and NK dates, each date both counted up from HDate1900 and
                    ' down to HDate2100.
                    For Z1 = 1 To 999
                        H6ObjNr = Z1
                        HDatei1 = Z1
                        HDatei36 = FunDatei6Name(HDatei1)

                        HausMStart.HFileInfoDaten = New System.IO.FileInfo(HausMDatenLw & HDatei36 & "OBT")
                        If Not HausMStart.HFileInfoDaten.Exists Then Continue For
                        '
                        SubObjOpen()
                        SubObjGetH()
                        '
220:
                        '
                        FileClose(DNr6Obj)
                        '
                        HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(CStr(Nothing))
225:
                        ' FunAnz3N formats the house number for the number column.
                        HFunAnz1 = Z1
                        HausMStart.LVItemObjNr.SubItems.Add(FunAnz3N(HFunAnz1))
230:
                        HausMStart.LVItemObjNr.SubItems.Add(VB.Trim(HObjStr))
                        '
                        'Reverse H6ObjNr
                        HFunAnz1 = 1000 - H6ObjNr
                        ' For example, house 7 gives 1000 - 7 = 993 and house 12 gives 988, so a
                        ' higher house number gives a smaller value.
                        HausMStart.LVItemObjNr.SubItems.Add(FunAnz3N(HFunAnz1))
                        HausMStart.LVItemObjNr.SubItems.Add(HObjlZahl)
                        ' SubSortAlphaFeldAb takes the trimmed street from HSortAlphaFeldAbVorgabe
                        ' and leaves its result in HSortAlphaFeldAbAusgabe, which goes into the
                        ' next column.
                        HSortAlphaFeldAbVorgabe = VB.Trim(HObjStr)
                        SubSortAlphaFeldAb()
                        HausMStart.LVItemObjNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                        HausMStart.LVItemObjNr.SubItems.Add(HObjlSich)
                        HausMStart.LVItemObjNr.SubItems.Add(HObjlNKAbr)
                        '
                        If IsDate(HObjlZahl) Then
                            ' Counts the days from HDate1900 to the date; the week arguments do
                            ' not affect a day interval. A date 10 days after HDate1900 gives 10,
                            ' and a later date gives a larger number. Text that is not a date gets
                            ' HZwSortEndeString instead.
                            HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlZahl), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                            HausMStart.LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
                        Else
                            HausMStart.LVItemObjNr.SubItems.Add(HZwSortEndeString)
                        End If
                        If IsDate(HObjlSich) Then
                            HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlSich), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                            HausMStart.LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
                        Else
                            HausMStart.LVItemObjNr.SubItems.Add(HZwSortEndeString)
                        End If
                        If IsDate(HObjlNKAbr) Then
                            HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlNKAbr), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                            HausMStart.LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
                        Else
                            HausMStart.LVItemObjNr.SubItems.Add(HZwSortEndeString)
                        End If
                        '
                        If IsDate(HObjlZahl) Then
                            ' These counts run the other way, from the date to HDate2100, so a
                            ' later date gives a smaller number. For example, a date 10 days
                            ' before HDate2100 gives 10. Non-dates again get HZwSortEndeString.
                            HNumI = DateDiff(DateInterval.Day, CDate(HObjlZahl), HDate2100, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                            HausMStart.LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
                        Else
                            HausMStart.LVItemObjNr.SubItems.Add(HZwSortEndeString)
                        End If
                        If IsDate(HObjlSich) Then
                            '
                            HNumI = DateDiff(DateInterval.Day, CDate(HObjlSich), HDate2100, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                            HausMStart.LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
                        Else
                            HausMStart.LVItemObjNr.SubItems.Add(HZwSortEndeString)
                        End If
                        If IsDate(HObjlNKAbr) Then
                            '
                            HNumI = DateDiff(DateInterval.Day, CDate(HObjlNKAbr), HDate2100, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                            HausMStart.LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
                        Else
                            HausMStart.LVItemObjNr.SubItems.Add(HZwSortEndeString)
                        End If
                    Next Z1
                End With
            Next LVItemSichDir
            '
            HausMStart.ListViewObjNr.Items.Item(0).Selected = True
            '
            Me.Cursor = Cursors.Default
            MsgBox("alle Daten rückgesichert !", MsgBoxStyle.Information, HProgBez)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ButtonSich2Start !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    Private Sub LblSich2EchtLw3Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSich2EchtLw3Hilfe.Click
        Hilfe = "Hier stehen Ihre aktuellen Daten,"
        Hilfe = Hilfe & vbNewLine & "die alle mit den Daten der Sicherung überschrieben werden."
        ' Help.ShowPopup shows the text in a popup at the point 100 right and 20 down from the
        ' label's top-left corner, converted to screen coordinates.
        Help.ShowPopup(LblSich2EchtLw3, Hilfe, LblSich2EchtLw3.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub
    '
    Private Sub LblSich2SichLwHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSich2SichLwHilfe.Click
        Hilfe = "Laufwerk für die Daten,"
        Hilfe = Hilfe & vbNewLine & "die zurückgesichert werden sollen."
        Hilfe = Hilfe & vbNewLine & "Kopieren von links nach rechts."

        Help.ShowPopup(Me, Hilfe, LblSich2SichLwHilfe.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub
    '
    Private Sub LblListViewSichDirHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewSichDirHilfe.Click
        Hilfe = "Hier wählen Sie den Ordner mit den Daten zur Rücksicherung."
        Hilfe = Hilfe & vbNewLine & "Das Datum der ursprünglichen Sicherung können Sie dem Ordnernamen entnehmen."
        Hilfe = Hilfe & vbNewLine & "Sie können auch markierte Sicherungsordner mit der Entf-Taste löschen."
        Help.ShowPopup(Me, Hilfe, LblListViewSichDirHilfe.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub
    '
    Private Sub ListViewSichLw_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSichLw.SelectedIndexChanged
        ' Searches the chosen drive for backups. It marks the selected drive, derives the data
        ' folder's path on that drive and checks three levels: the first folder at the drive root,
        ' the full data path, then its HausMSicherung subfolder. It then lists that subfolder's
        ' subfolders by full path. A failed check shows both "empty" labels and a message, and
        ' leaves the folder list empty.
        Dim HSich2LwText As Boolean
        Dim HSich2DirName As String
        Dim HSichOrName As String
        Dim HSich2DatenOrdner As String
        Dim HSich2OberOrdner As String
        '
        Try
400:
            '
            ' Auslesen im Anspringen des Feldes
            If ListViewSichLw.SelectedItems.Count = 0 Then Exit Sub
            '
            '   Häuser leeren
            ListViewSichDir.Items.Clear()
            ' The folder list gets its columns before the checks below, so that the start button's
            ' message can name its column even when the drive holds no backup.
            ListViewSichDir.Columns.Clear()
            ListViewSichDir.Columns.Add(Nothing, H5PKonst.HW18)
            ListViewSichDir.Columns.Add("Sicherungsordner für die Rücksicherung markieren !", ListViewSichLw.Width - H5PKonst.HW18 - H5PKonst.HW18, HorizontalAlignment.Left)
            ListViewSichObjNr.Items.Clear()
            '
            LblListViewSichDirLeer.Visible = False
            LblListViewSichObjNrLeer.Visible = False
            '
            ' Markieren
430:
            ' Only the selected drive shows the ► marker in the first column; the marker of every
            ' other drive is blanked.
            For Each LVItemSichLw In ListViewSichLw.Items
                If LVItemSichLw.Selected = False Then
                    LVItemSichLw.SubItems(0).Text = Nothing
                Else
                    LVItemSichLw.SubItems(0).Text = "►"
                End If
            Next LVItemSichLw
            ' Laufwerkbuchstaben
440:
            HSich2LwText = False
460:
            For Each LVItemSichLw In ListViewSichLw.SelectedItems
                ' If more than one drive is selected, the last one enumerated sets HSich2Lw.
                HSich2Lw = LVItemSichLw.SubItems(1).Text
                '
            Next LVItemSichLw
            '
            HDriveInfo = New System.IO.DriveInfo(HSich2Lw)
            ' The drive name ends with the separator on Windows ("E:\"), a mount point under Mono
            ' may lack it ("/media/anna/STICK"), so it is added for joining.
            If VB.Right(HSich2Lw, 1) <> System.IO.Path.DirectorySeparatorChar Then HSich2Lw = HSich2Lw & System.IO.Path.DirectorySeparatorChar
            ' The data folder without its own root: "C:\ProgramData\HausMDaten\" gives
            ' "ProgramData\HausMDaten\", "/usr/share/HausMDaten/" gives "usr/share/HausMDaten/".
            HSich2DatenOrdner = Mid(HausMDatenLw, Len(System.IO.Path.GetPathRoot(HausMDatenLw)) + 1)
            ' Slashes are turned into backslashes before the first segment is taken.
            ' "usr/share/HausMDaten/" gives "usr", and "ProgramData\HausMDaten\" gives
            ' "ProgramData".
            HSich2OberOrdner = Split(Replace(HSich2DatenOrdner, "/", "\"), "\")(0)
            '
470:
            For Each HDirectoryInfo In HDriveInfo.RootDirectory.GetDirectories
                ' The drive root must contain the first folder of the data folder ("ProgramData" on
                ' Windows). Without it the drive is reported as holding no backup.
                If HDirectoryInfo.Name = HSich2OberOrdner Then
                    HSich2LwText = True
                    Exit For
                End If
            Next
            '
            If Not HSich2LwText Then
                LblListViewSichDirLeer.Visible = True
                LblListViewSichDirLeer.BringToFront()
                LblListViewSichObjNrLeer.Visible = True
                LblListViewSichObjNrLeer.BringToFront()
                ' LVItemSichLw still points to the selected drive from the loop above, so
                ' SubItems(2) is its volume label.
                MsgBox("Keine gesicherten Daten im Laufwerk " & HSich2Lw & Space(1) & LVItemSichLw.SubItems(2).Text & " gefunden." & vbNewLine & "Keine Rücksicherung möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            '
480:
            HSich2DirName = Nothing
            ' The selected drive takes the place of the data folder's root. With HausMDatenLw
            ' "C:\A\B\" and drive "E:\" this gives "E:\A\B\".
            HSich2DirName = HSich2Lw & HSich2DatenOrdner
            HDirectoryInfo = New System.IO.DirectoryInfo(HSich2DirName)
            If Not HDirectoryInfo.Exists Then
                LblListViewSichDirLeer.Visible = True
                LblListViewSichDirLeer.BringToFront()
                LblListViewSichObjNrLeer.Visible = True
                LblListViewSichObjNrLeer.BringToFront()
                MsgBox("Ordner " & HSich2DirName & " nicht im gewählten Laufwerk " & HSich2Lw & " gefunden." & vbNewLine & "Keine Rücksicherung möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            '
            ' Prüft auf dir-Ordner
500:
            HSichOrName = Nothing
510:
            ' Backups sit one level deeper, as subfolders of HausMSicherung. With "E:\A\B\" this
            ' checks "E:\A\B\HausMSicherung\".
            HSichOrName = HSich2DirName & "HausMSicherung\"
515:
            HDirectoryInfo = New System.IO.DirectoryInfo(HSichOrName)
520:
            If Not HDirectoryInfo.Exists Then
                LblListViewSichDirLeer.Visible = True
                LblListViewSichDirLeer.BringToFront()
                LblListViewSichObjNrLeer.Visible = True
                LblListViewSichObjNrLeer.BringToFront()
                MsgBox("Ordner " & HSichOrName & " nicht im gewählten Laufwerk " & HSich2Lw & " gefunden." & vbNewLine & "Keine Rücksicherung möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            '
530:
            With ListViewSichDir
                .Items.Clear()
                '
590:
                '
600:
                HDirectoryInfo = New System.IO.DirectoryInfo(HSichOrName)
660:
                ' Each subfolder becomes a row with its full path in column 1. Listing the houses,
                ' deleting and restoring all read the path from there. Files directly inside
                ' HausMSicherung are not listed.
                For Each HDirectoryInfoTeil2 In HDirectoryInfo.GetDirectories()
670:
                    LVItemSichDir = ListViewSichDir.Items.Add(CStr(Nothing))
680:
                    LVItemSichDir.SubItems.Add(HDirectoryInfoTeil2.FullName)
                Next
            End With
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewSichLw.SelectedIndex" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    Private Sub ListViewSichDir_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewSichDir.KeyDown
        ' Abfangen von KeyDown
        Try
400:
            ' KeyCode 46 is the Delete key. Nothing happens unless a folder is selected.
            Dim keyascii As Short = e.KeyCode
            Select Case keyascii
                Case 46 'Lösch-Taste
                    If ListViewSichDir.SelectedItems.Count = 0 Then Exit Sub

                    SubSichOrdnerLoe()
            End Select
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewSichDirKeyDown !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    Private Sub ListViewSichDir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSichDir.SelectedIndexChanged
        '
        Try
10:
            ' An empty folder list shows its empty label and leaves the house list untouched.
            If ListViewSichDir.Items.Count = 0 Then
                '
                LblListViewSichDirLeer.Visible = True
                LblListViewSichDirLeer.BringToFront()
                Exit Sub
            End If
            '
            ' Auslesen im Anspringen des Feldes
            If ListViewSichDir.SelectedItems.Count = 0 Then Exit Sub
            '
            ' Markieren
20:
            ' Only the selected folders show the ► marker; every other row is blanked.
            For Each LVItemSichDir In ListViewSichDir.Items
                If LVItemSichDir.Selected = False Then
                    LVItemSichDir.SubItems(0).Text = Nothing
                Else
                    LVItemSichDir.SubItems(0).Text = "►"
                End If
            Next LVItemSichDir
            '
            If ListViewSichDir.Items.Count > 0 Then
                SubListViewSichObjNrFuellen()
            End If
            '
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewSichDir_SelectedIndex !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    '  BS # Feldfarben # ansteuern  F30
    Private Sub ButtonSich2Start_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSich2Start.MouseEnter
        ' Hover colouring: on enter the control takes HausMStart's LblColorEnter colour, on leave
        ' LblColorLeave. The handlers below do the same for the help labels and the lists.
        ButtonSich2Start.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonSich2Start_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSich2Start.MouseLeave
        ButtonSich2Start.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    '
    Private Sub LblListViewSichDirHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewSichDirHilfe.MouseEnter
        LblListViewSichDirHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    '
    Private Sub LblSich2EchtLw3Hilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSich2EchtLw3Hilfe.MouseEnter
        LblSich2EchtLw3Hilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    '
    Private Sub LblSich2SichLwHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSich2SichLwHilfe.MouseEnter
        LblSich2SichLwHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    '
    Private Sub LblListViewSichDirHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewSichDirHilfe.MouseLeave
        LblListViewSichDirHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub LblSich2EchtLw3Hilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSich2EchtLw3Hilfe.MouseLeave
        LblSich2EchtLw3Hilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub LblSich2SichLwHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSich2SichLwHilfe.MouseLeave
        LblSich2SichLwHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    '
    Private Sub MnuSich2SichOrdnerLoe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich2SichOrdnerLoe.Click
        ' Reaches the same deletion as the Delete key, but without the selection check. With
        ' nothing selected, the loop in SubSichOrdnerLoe runs zero times and nothing is deleted.
        SubSichOrdnerLoe()
    End Sub
    '
    Private Sub ListViewEchtObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.MouseEnter
        ListViewEchtObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewEchtObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.MouseLeave
        ListViewEchtObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' For the lists, the whole background changes colour on hover, not a single row.
    ''' </summary>
    Private Sub ListViewSichDir_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSichDir.MouseLeave
        ListViewSichDir.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewSichDir_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSichDir.MouseEnter
        ListViewSichDir.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewSichLw_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSichLw.MouseEnter
        ListViewSichLw.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewSichLw_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSichLw.MouseLeave
        ListViewSichLw.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewSichObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichObjNr.MouseLeave
        ListViewSichObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewSichObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichObjNr.MouseEnter
        ListViewSichObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
End Class
