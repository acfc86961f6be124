' Backs up the house data folder to a drive the user picks, through one form with three lists: the
' house files in the data folder, the ready drives, and the house files already in the new backup
' folder. Load lays out the controls and fills the data list and the drive list. Filling the drive
' list selects its first entry, and that selection builds and creates a timestamped backup folder
' whose path is kept in LblSich1SichObj2.Text. The start button stamps each house file with
' today's date and copies it, plus the two shared files, into that folder. It then refreshes both
' file lists and the main window's backup-date columns. The routines pass their values through
' shared fields of H5PKonst, such as Z1, H6ObjNr, HDatei36, HObjStr and HObjlSich, so the order of
' calls matters.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.FileIO
Imports VB = Microsoft.VisualBasic

Friend Class H5PSich1
	Inherits System.Windows.Forms.Form
	Dim HFileInfo As System.IO.FileInfo
	Dim HDirectoryInfo As System.IO.DirectoryInfo
	Dim HDriveInfo As System.IO.DriveInfo
	''' <summary>
	''' Reused for the rows of the data list and also for the two summary rows that
	''' SubListViewSichObjNrFuellen appends to the backup list.
	''' </summary>
	Dim LVItemEchtObjNr As ListViewItem
	Dim LVItemSichObjNr As ListViewItem
	Dim LVItemSichLw As ListViewItem
	''' <summary>
	''' Drive root of the current selection, given a trailing separator before folder names are
	''' appended to it.
	''' </summary>
	Dim HSich1Lw As String
	''' <summary>
	''' Set once a backup has finished or the user has declined one; FormClosing reads it to decide
	''' whether to offer a backup before closing.
	''' </summary>
	Dim HSich1Vorgenommen As Boolean = False
	''' <summary>
	''' Lists the house files already in the backup folder named by LblSich1SichObj2.Text. It reads
	''' them directly rather than through H5PALLG2, because H5PALLG2 works on the data folder. Each
	''' file must be closed again before the next number is tried.
	''' </summary>
	Private Sub SubListViewSichObjNrFuellen()
80:
		On Error GoTo Err_Renamed
		With ListViewSichObjNr
			.Columns.Clear()
			' The zero-width first column holds the formatted house number, so the value stays in
			' the row without being shown.
			.Columns.Add(Nothing, 0)
			.Columns.Add("Nr.", H5PKonst.HW57, HorizontalAlignment.Right)
			.Columns.Add("Straße", H5PKonst.HW250, HorizontalAlignment.Left)
			.Columns.Add("letzte Sicherung", H5PKonst.HW126, HorizontalAlignment.Center)
120:
			.Items.Clear()
			.ListViewItemSorter = Nothing
210:
			' Every house number from 1 to 999 is probed. A number with no file is skipped, so the
			' list holds only the houses that exist. H6ObjNr is overwritten here as a side effect.
			For H5PKonst.Z1 = 1 To 999
				H5PKonst.H6ObjNr = H5PKonst.Z1
				H5PKonst.HDatei1 = H5PKonst.Z1
				H5PKonst.HDatei36 = H5PALLG2.FunDatei6Name(H5PKonst.HDatei1)
				HFileInfo = New System.IO.FileInfo(LblSich1SichObj2.Text & H5PKonst.HDatei36 & "OBT")
				If HFileInfo.Exists Then
					H5PKonst.DNr6Obj = FreeFile()
					' Random access with a 6000-byte record length. Only record 1 is read, and
					' from it only the street and the last-backup date are used.
					FileOpen(H5PKonst.DNr6Obj, LblSich1SichObj2.Text & H5PKonst.HDatei36 & "OBT", OpenMode.Random, OpenAccess.Read, OpenShare.Default, 6000)
					FileGet(H5PKonst.DNr6Obj, H5PKonst.H6DObjSatz, 1)
					H5PKonst.HObjStr = H5PKonst.H6DObjSatz.ObjStr
					H5PKonst.HObjlSich = H5PKonst.H6DObjSatz.ObjlSich
220:

					FileClose(H5PKonst.DNr6Obj)
225:
					H5PKonst.HFunAnz1 = H5PKonst.Z1
					LVItemSichObjNr = .Items.Add(H5PALLG2.FunAnz3N(H5PKonst.HFunAnz1))
					LVItemSichObjNr.SubItems.Add(H5PKonst.Z1.ToString)
230:

					LVItemSichObjNr.SubItems.Add(Trim(H5PKonst.HObjStr))
					LVItemSichObjNr.SubItems.Add(H5PKonst.HObjlSich)
				End If
			Next 
		End With
		' The summary rows have no number in column 0. ButtonSich1Start_Click relies on that to
		' end its house loop. Their date column shows HObjlSich as the last house read left it, or
		' its earlier value if no house file was found.
		HFileInfo = New System.IO.FileInfo(LblSich1SichObj2.Text & "H6DZALM")
		If HFileInfo.Exists Then
			LVItemEchtObjNr = ListViewSichObjNr.Items.Add(CStr(Nothing))
			LVItemEchtObjNr.SubItems.Add(CStr(Nothing))
			LVItemEchtObjNr.SubItems.Add(H5PKonst.HSichTextAlleBuchungen)
			LVItemEchtObjNr.SubItems.Add(H5PKonst.HObjlSich)
		End If
		HFileInfo = New System.IO.FileInfo(LblSich1SichObj2.Text & "H6DKTOM")
		If HFileInfo.Exists Then
			LVItemEchtObjNr = ListViewSichObjNr.Items.Add(CStr(Nothing))
			LVItemEchtObjNr.SubItems.Add(CStr(Nothing))
			LVItemEchtObjNr.SubItems.Add(H5PKonst.HSichTextAlleHausMKonten)
			LVItemEchtObjNr.SubItems.Add(H5PKonst.HObjlSich)
		End If
		Exit Sub
Err_Renamed: 
		' Erl gives the last numeric line label passed, such as 210 or 225, which narrows down
		' where the error happened. After the message, every open file is closed and End stops the
		' whole program.
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewSichObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Erl)
		Call H5PALLG2.SubFehlerMeldung()
		FileClose()
		End
	End Sub
    ''' <summary>
    ''' The three Ansicht menu entries pass a mode code through HComDia1 to the shared dialog, then
    ''' copy the color or fonts from the main window's sample labels onto this form.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        H5PKonst.HComDia1 = "HF"
        Call H5PComDia1.Show()
        Me.BackColor = HausMStart.BackColor
    End Sub
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        H5PKonst.HComDia1 = "FE"
        Call H5PComDia1.Show()
        Call SubBsFelderAkt()
    End Sub
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        H5PKonst.HComDia1 = "ME"
        Call H5PComDia1.Show()
        Call SubBsFelderAkt()
    End Sub
	''' <summary>
	''' Does the same as SubListViewSichObjNrFuellen, but for the live data folder HausMDatenLw. It
	''' is called at load and again after a backup, so the refreshed dates show up.
	''' </summary>
	Private Sub SubListViewEchtObjNrFuellen()
110:
		On Error GoTo Err_Renamed
		With ListViewEchtObjNr
			.Columns.Clear()
			.Columns.Add(Nothing, 0)
			.Columns.Add("Nr.", H5PKonst.HW57, HorizontalAlignment.Right)
			.Columns.Add("Straße", H5PKonst.HW250, HorizontalAlignment.Left)
			.Columns.Add("letzte Sicherung", H5PKonst.HW126, HorizontalAlignment.Center)
120:
			.Items.Clear()
			.ListViewItemSorter = Nothing
210:
			For H5PKonst.Z1 = 1 To 999
				H5PKonst.H6ObjNr = H5PKonst.Z1
				H5PKonst.HDatei1 = H5PKonst.Z1
				H5PKonst.HDatei36 = H5PALLG2.FunDatei6Name(H5PKonst.HDatei1)
				HFileInfo = New System.IO.FileInfo(H5PKonst.HausMDatenLw & H5PKonst.HDatei36 & "OBT")
				If HFileInfo.Exists Then
					' The loop sets HDatei36 before these calls and takes HObjStr and HObjlSich
					' from the shared fields after them. The file number DNr6Obj is closed right
					' after, before the next number.
					Call H5PALLG2.SubObjOpen()
					Call H5PALLG2.SubObjGetH()
220:

					FileClose(H5PKonst.DNr6Obj)
225:
					H5PKonst.HFunAnz1 = H5PKonst.Z1
					LVItemEchtObjNr = .Items.Add(H5PALLG2.FunAnz3N(H5PKonst.HFunAnz1))
					LVItemEchtObjNr.SubItems.Add(H5PKonst.Z1.ToString)
230:

					LVItemEchtObjNr.SubItems.Add(Trim(H5PKonst.HObjStr))
					LVItemEchtObjNr.SubItems.Add(H5PKonst.HObjlSich)
				End If
			Next 
		End With
		' Both summary rows, with text taken from H5PKonst, appear only if the payments file or
		' the accounts file exists in the data folder.
		HFileInfo = New System.IO.FileInfo(H5PKonst.HausMDatenLw & "H6DZALM")
		If HFileInfo.Exists Then
			LVItemEchtObjNr = ListViewEchtObjNr.Items.Add(CStr(Nothing))
			LVItemEchtObjNr.SubItems.Add(CStr(Nothing))
			LVItemEchtObjNr.SubItems.Add(H5PKonst.HSichTextAlleBuchungen)
			LVItemEchtObjNr.SubItems.Add(H5PKonst.HObjlSich)
		End If
		HFileInfo = New System.IO.FileInfo(H5PKonst.HausMDatenLw & "H6DKTOM")
		If HFileInfo.Exists Then
			LVItemEchtObjNr = ListViewEchtObjNr.Items.Add(CStr(Nothing))
			LVItemEchtObjNr.SubItems.Add(CStr(Nothing))
			LVItemEchtObjNr.SubItems.Add(H5PKonst.HSichTextAlleHausMKonten)
			LVItemEchtObjNr.SubItems.Add(H5PKonst.HObjlSich)
		End If
		Exit Sub
Err_Renamed: 
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEchtObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Erl)
		Call H5PALLG2.SubFehlerMeldung()
		FileClose()
		End
	End Sub
    ''' <summary>
    ''' Applies the main window's chosen menu font and field font to every control on this form. It
    ''' is called at load and after a font change.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        Me.MenuStrip2.Font = HausMStart.LblBsFontMenus.Font
        Me.LblSich1Ueb1.Font = HausMStart.LblBsFontFelder.Font
        Me.LblSich1EchtLw1.Font = HausMStart.LblBsFontFelder.Font
        Me.LblSich1EchtLw2.Font = HausMStart.LblBsFontFelder.Font
        Me.ListViewEchtObjNr.Font = HausMStart.LblBsFontFelder.Font
        Me.LblSich1SichLw1.Font = HausMStart.LblBsFontFelder.Font
        Me.ListViewSichLw.Font = HausMStart.LblBsFontFelder.Font
        Me.LblSich1SichObj1.Font = HausMStart.LblBsFontFelder.Font
        Me.LblSich1SichObj2.Font = HausMStart.LblBsFontFelder.Font
        Me.ListViewSichObjNr.Font = HausMStart.LblBsFontFelder.Font
        Me.ButtonSich1Start.Font = HausMStart.LblBsFontFelder.Font
    End Sub
    ''' <summary>
    ''' Lists only the drives that are ready, so drives with no media inserted are left out.
    ''' </summary>
    Private Sub SubListViewSichLwFuellen()
80:
        On Error GoTo Err_Renamed
        With ListViewSichLw
            .Columns.Clear()
            ' Column 0 is narrow and holds the "►" marker, which the selection handler sets.
            .Columns.Add(Nothing, H5PKonst.HW18)
            .Columns.Add("Laufwerk", H5PKonst.HW75, HorizontalAlignment.Left)
            ' The name column takes the list width minus the first two columns and one more HW18,
            ' so the three columns together fit the list.
            .Columns.Add("Name", .Width - .Columns(0).Width - .Columns(1).Width - H5PKonst.HW18, HorizontalAlignment.Left)
120:
            .Items.Clear()
            For Each HDriveInfo In System.IO.DriveInfo.GetDrives
                If HDriveInfo.IsReady Then
                    LVItemSichLw = .Items.Add(CStr(Nothing))
125:
                    LVItemSichLw.SubItems.Add(HDriveInfo.Name)
                    LVItemSichLw.SubItems.Add(HDriveInfo.VolumeLabel)
                End If
            Next 
160:
            ' Selecting the first drive raises SelectedIndexChanged, which creates the backup
            ' folder. If no drive is ready, Items(0) raises an error, and the handler below ends
            ' the program.
            .Items(0).Selected = True
        End With
        Exit Sub
Err_Renamed: 
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewSichLwFuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Erl)
        Call H5PALLG2.SubFehlerMeldung()
        FileClose()
        End
    End Sub
	''' <summary>
	''' Backs up one house, chosen by H6ObjNr. The date stamp is written first, so the copy in the
	''' backup folder already carries the new backup date. Existing files in the target are
	''' overwritten.
	''' </summary>
	Private Sub SubSich1Obj1()
110:
		On Error GoTo Err_Renamed
		H5PKonst.HDatei1 = H5PKonst.H6ObjNr
		H5PKonst.HDatei36 = H5PALLG2.FunDatei6Name(H5PKonst.HDatei1)
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		Call H5PALLG2.SubObjOpen()
		Call H5PALLG2.SubObjGetH()
		' Today's date becomes the house's last-backup date. It is written back into the live file
		' before the copy.
		H5PKonst.HObjlSich = H5PKonst.HTagesDatumTTMMJJJJ
		Call H5PALLG2.SubObjPutH()
		' Closes every open file, so the live file is released before File.Copy reads it.
		FileClose()
		System.IO.File.Copy(H5PKonst.HausMDatenLw & H5PKonst.HDatei36 & "OBT", LblSich1SichObj2.Text & H5PKonst.HDatei36 & "OBT", True)
		HFileInfo = New System.IO.FileInfo(H5PKonst.HausMDatenLw & H5PKonst.HDatei36 & "EHT")
		' The EHT companion file is optional. It is copied only when it exists next to the OBT
		' file.
		If HFileInfo.Exists Then
			System.IO.File.Copy(H5PKonst.HausMDatenLw & H5PKonst.HDatei36 & "EHT", LblSich1SichObj2.Text & H5PKonst.HDatei36 & "EHT", True)
		End If
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Exit Sub
Err_Renamed: 
		H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubSich1Obj1 !" & vbCrLf & "Fehlerzeile = " & CStr(Erl)
		Call H5PALLG2.SubFehlerMeldung()
		FileClose()
		End
	End Sub
    ''' <summary>
    ''' KeyPreview routes the form's keys here. Escape is caught but does nothing.
    ''' </summary>
    Private Sub H5PSich1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
111:
        On Error GoTo Err_Renamed
        Select Case Asc(eventArgs.KeyChar)
            Case 27 'Beenden
            Case 13 'weiter
                ' Enter is swallowed and sent on as Tab, so Enter moves the focus to the next
                ' control, as in a data-entry form.
                eventArgs.KeyChar = Chr(0)
                eventArgs.Handled = True
                SendKeys.Send("{TAB}")
        End Select
        Exit Sub
Err_Renamed:
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & CStr(Erl)
        Call H5PALLG2.SubFehlerMeldung()
        FileClose()
        End
    End Sub
    Private Sub H5PSich1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err_Renamed
10:
        Me.ForeColor = HausMStart.ForeColor
        Me.BackColor = HausMStart.BackColor
        Me.Width = HausMStart.Width
        Me.Height = HausMStart.Height
        ' The form takes the main window's size and sits at the top-left corner, covering it.
        Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
        Me.KeyPreview = True
        MenuStrip2.Left = HausMStart.MenuStrip1.Left
        MenuStrip2.Top = HausMStart.MenuStrip1.Top
        MenuStrip2.Height = HausMStart.MenuStrip1.Height
        MenuStrip2.Width = HausMStart.MenuStrip1.Width
        Me.Icon = HausMStart.Icon
        Call SubBsFelderAkt()

        ' The window title is built by H5PALLG2 from HProgBez and is read back from
        ' HMeTextProgBezAnw.
        H5PKonst.HProgBez = "HausM.3.0 " & HausMStart.MnuSichSich1.Text
        Call H5PALLG2.SubMeTextProgBezAnw()
        Me.Text = H5PKonst.HMeTextProgBezAnw
        Me.Icon = HausMStart.Icon
        'Überschrift
        LblSich1Ueb1.Left = CShort(0)
        LblSich1Ueb1.Top = MenuStrip2.Top + MenuStrip2.Height + H5PKonst.HH6
        LblSich1Ueb1.Height = H5PKonst.HH30
        LblSich1Ueb1.Width = MenuStrip2.Width
        LblSich1Ueb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
        LblSich1Ueb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
        LblSich1Ueb1.Text = "Sicherung aller Daten, links steht die Eingabeseite, rechts die Ausgabeseite." 'Überschrift
        'Eingabe-Daten
        LblSich1EchtLw1.Left = CShort(0)
        LblSich1EchtLw1.Top = LblSich1Ueb1.Top + LblSich1Ueb1.Height + H5PKonst.HH6
        LblSich1EchtLw1.Height = H5PKonst.HH30
        LblSich1EchtLw1.Width = H5PKonst.HW480
        LblSich1EchtLw1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
        LblSich1EchtLw1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
        LblSich1EchtLw1.Text = " Eingabe-Ordner der aktuellen HausM-Daten"

        LblSich1EchtLw2.Left = CShort(0)
        LblSich1EchtLw2.Top = LblSich1EchtLw1.Top + LblSich1EchtLw1.Height
        LblSich1EchtLw2.Height = 2 * H5PKonst.HH30
        LblSich1EchtLw2.Width = LblSich1EchtLw1.Width
        LblSich1EchtLw2.Text = Space(1) & H5PKonst.HausMDatenLw

        ListViewEchtObjNr.Left = CShort(0)
        ListViewEchtObjNr.Top = LblSich1EchtLw2.Top + LblSich1EchtLw2.Height + H5PKonst.HH6
        ListViewEchtObjNr.Height = H5PKonst.HH450
        ListViewEchtObjNr.Width = LblSich1EchtLw1.Width

        LblListViewEchtObjNrHilfe.Left = ListViewEchtObjNr.Left + ListViewEchtObjNr.Width - H5PKonst.HW33
        LblListViewEchtObjNrHilfe.Top = ListViewEchtObjNr.Top
        LblListViewEchtObjNrHilfe.Height = H5PKonst.HH21
        LblListViewEchtObjNrHilfe.Width = H5PKonst.HW18
        LblListViewEchtObjNrHilfe.BringToFront()

        'Sicherungs-Datenträger
        LblSich1SichLw1.Left = LblSich1EchtLw1.Left + LblSich1EchtLw1.Width + H5PKonst.HW57
        LblSich1SichLw1.Top = LblSich1EchtLw1.Top
        LblSich1SichLw1.Height = LblSich1EchtLw1.Height
        LblSich1SichLw1.Width = LblSich1Ueb1.Width - LblSich1EchtLw1.Width - H5PKonst.HW57
        LblSich1SichLw1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
        LblSich1SichLw1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
        LblSich1SichLw1.Text = " Ausgabe-Laufwerk, Datenträger muss vor dem Start eingelegt werden!"
20:
        LblSich1SichLw1Hilfe.Left = LblSich1SichLw1.Left + LblSich1SichLw1.Width - H5PKonst.HW18
        LblSich1SichLw1Hilfe.Top = LblSich1SichLw1.Top
        LblSich1SichLw1Hilfe.Height = H5PKonst.HH30
        LblSich1SichLw1Hilfe.Width = H5PKonst.HW18

        ListViewSichLw.Left = LblSich1SichLw1.Left
        ListViewSichLw.Top = LblSich1SichLw1.Top + LblSich1SichLw1.Height
        ListViewSichLw.Height = H5PKonst.HH120
        ListViewSichLw.Width = LblSich1SichLw1.Width

        'Sicherungns-Daten
        LblSich1SichObj1.Left = LblSich1SichLw1.Left
        LblSich1SichObj1.Top = ListViewSichLw.Top + ListViewSichLw.Height + H5PKonst.HH6
        LblSich1SichObj1.Height = H5PKonst.HH30
        LblSich1SichObj1.Width = LblSich1SichLw1.Width
        LblSich1SichObj1.BackColor = HausMStart.LblFarbeGainsboro.BackColor
        LblSich1SichObj1.Text = "Speicherung aller aktuellen Daten im neuen Sicherungs-Ordner: "
        LblSich1SichObj1Hilfe.Left = LblSich1SichObj1.Left + LblSich1SichObj1.Width - H5PKonst.HW18
        LblSich1SichObj1Hilfe.Top = LblSich1SichObj1.Top
        LblSich1SichObj1Hilfe.Height = H5PKonst.HH30
        LblSich1SichObj1Hilfe.Width = H5PKonst.HW18

        LblSich1SichObj2.Left = LblSich1SichLw1.Left
        LblSich1SichObj2.Top = LblSich1SichObj1.Top + LblSich1SichObj1.Height
        LblSich1SichObj2.Height = 2 * H5PKonst.HH30
        LblSich1SichObj2.Width = LblSich1SichLw1.Width
        LblSich1SichObj2.Text = Nothing

        ListViewSichObjNr.Left = LblSich1SichObj1.Left
        ListViewSichObjNr.Top = LblSich1SichObj2.Top + LblSich1SichObj2.Height
        ListViewSichObjNr.Height = H5PKonst.HH300
        ListViewSichObjNr.Width = LblSich1SichObj1.Width

        'Kommandos
        ButtonSich1Start.Left = LblSich1SichObj1.Left
        ButtonSich1Start.Top = ListViewEchtObjNr.Top + ListViewEchtObjNr.Height + H5PKonst.HH6
        ButtonSich1Start.Height = H5PKonst.HH30
        ButtonSich1Start.Width = LblSich1SichObj1.Width

        ' With no house stored in the main window, neither list is filled and no drive is
        ' selected. The backup folder label stays empty, and the start button returns at once
        ' because the data list is empty.
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
             "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbCrLf & _
             " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Exclamation, H5PKonst.HProgBez)
            Exit Sub
        End If
        On Error GoTo Err_Renamed

        'Laufwerk suchen und füllen,
30:

        ' The data list is filled before the drive list. Filling the drive list triggers folder
        ' creation through the selection event.
        Call SubListViewEchtObjNrFuellen()
40:
        Call SubListViewSichLwFuellen()
        Exit Sub

Err_Renamed:
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbCrLf & "Fehlerzeile = " & CStr(Erl)
        Call H5PALLG2.SubFehlerMeldung()
        FileClose()
        End
    End Sub
	''' <summary>
	''' Closing all files first leaves nothing open when FormClosing runs, which may still start a
	''' backup.
	''' </summary>
	Public Sub MnuSich1Ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSich1Ende.Click
		FileClose()
		Me.Close()
	End Sub
    ''' <summary>
    ''' Each Hilfe label shows a popup next to the control it describes. The text goes through the
    ''' shared field H5PKonst.Hilfe.
    ''' </summary>
    Private Sub LblListViewEchtObjNrHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewEchtObjNrHilfe.Click
        H5PKonst.Hilfe = "Hier stehen Ihre aktuellen Daten mit dem Datum der letzten Sicherung."
        System.Windows.Forms.Help.ShowPopup(Me, H5PKonst.Hilfe, ListViewEchtObjNr.PointToScreen(New Point(200, 30)))
    End Sub
	Private Sub LblSich1SichObj1Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSich1SichObj1Hilfe.Click
		H5PKonst.Hilfe = "Bei jeder Sicherung wird ein neuer Ordner gebildet."
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Der Name des neuen Ordners lautet 'HausMSich' mit Datum und Uhrzeit."
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Im neuen Ordner stehen nach der Fertigmeldung alle gesicherten Daten."
		System.Windows.Forms.Help.ShowPopup(Me, H5PKonst.Hilfe, LblSich1SichObj1.PointToScreen(New Point(100, 20)))
	End Sub
    ''' <summary>
    ''' Runs the backup after a yes/no confirmation. It first copies each house, then the two shared
    ''' files, then refreshes both lists and the main window's date columns. HSich1Vorgenommen is
    ''' set only at the end, so a failed run leaves it false.
    ''' </summary>
    Private Sub ButtonSich1Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSich1Start.Click
        Dim HAntRes As MsgBoxResult
        On Error GoTo Err_Renamed
        ' With an empty data list there is nothing to back up, and no confirmation is shown.
        If ListViewEchtObjNr.Items.Count = 0 Then Exit Sub
9:
        HAntRes = MsgBox("Sicherung erfolgt vom Ordner" & vbCrLf & H5PKonst.HausMDatenLw & vbCrLf & "in den neuen Ordner" & vbCrLf & LblSich1SichObj2.Text & vbCrLf & "Sicherung für alle Häuser und Zahlungen vornehmen ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, H5PKonst.HProgBez)
        If HAntRes = MsgBoxResult.No Then Exit Sub
        Dim ObjNr1 As String
        ObjNr1 = Nothing
200:
        ' The house rows come first in the list, because SubListViewEchtObjNrFuellen adds the
        ' summary rows after its loop. Reading column 0 in order therefore visits every house
        ' before the first summary row.
        For H5PKonst.Z1 = 0 To ListViewEchtObjNr.Items.Count - 1
            LVItemEchtObjNr = ListViewEchtObjNr.Items.Item(H5PKonst.Z1)
            ObjNr1 = LVItemEchtObjNr.SubItems.Item(0).Text
            ' The summary rows have an empty column 0, which is not numeric, so the loop ends
            ' there without trying to use them as houses.
            If Not IsNumeric(ObjNr1) Then Exit For
            H5PKonst.H6ObjNr = CShort(ObjNr1)

            ' Only numbers from 1 to 999 are accepted, the range the fill loops probe. Any other
            ' number cancels the rest of the backup, and houses already copied stay copied.
            If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                Exit Sub
            End If
            '  File Number erstellen und Kopieren
            Call SubSich1Obj1()
        Next 
        'Daten für alle Häuser kopieren
300:
        ' The payments file and the accounts file cover all houses, so each is copied once after
        ' the house loop and only if it exists.
        HFileInfo = New System.IO.FileInfo(H5PKonst.HausMDatenLw & "H6DZALM")
        If HFileInfo.Exists Then
            System.IO.File.Copy(H5PKonst.HausMDatenLw & "H6DZALM", LblSich1SichObj2.Text & "H6DZALM", True)
        End If
        HFileInfo = New System.IO.FileInfo(H5PKonst.HausMDatenLw & "H6DKTOM")
        If HFileInfo.Exists Then
            System.IO.File.Copy(H5PKonst.HausMDatenLw & "H6DKTOM", LblSich1SichObj2.Text & "H6DKTOM", True)
        End If

360:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        FileClose()
        ' Both lists are rebuilt so they show the new dates. The backup list now holds what was
        ' just copied.
        Call SubListViewEchtObjNrFuellen()
        Call SubListViewSichObjNrFuellen()

400:
        ' Column 6 gets today's date. The sort keys of the backup date are column 9 (days since
        ' HDate1900) and column 12 (days to HDate2100), as the main window builds them.
        For H5PKonst.Z1 = 0 To HausMStart.ListViewObjNr.Items.Count - 1
            HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Item(H5PKonst.Z1)
            HausMStart.LVItemObjNr.SubItems.Item(6).Text = H5PKonst.HTagesDatumTTMMJJJJ
            H5PKonst.HNumI = DateDiff(DateInterval.Day, H5PKonst.HDate1900, CDate(H5PKonst.HTagesDatumTTMMJJJJ))
            HausMStart.LVItemObjNr.SubItems.Item(9).Text = H5PALLG2.FunNumDru60(H5PKonst.HNumI)
            H5PKonst.HNumI = DateDiff(DateInterval.Day, CDate(H5PKonst.HTagesDatumTTMMJJJJ), H5PKonst.HDate2100)
            HausMStart.LVItemObjNr.SubItems.Item(12).Text = H5PALLG2.FunNumDru60(H5PKonst.HNumI)
        Next 

        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' Marking the backup as done stops FormClosing from offering another one.
        HSich1Vorgenommen = True
        MsgBox("Sicherung aller Daten beendet !", MsgBoxStyle.Information, H5PKonst.HProgBez)
        Exit Sub

Err_Renamed:
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonSich1Start !" & vbCrLf & "Fehlerzeile = " & CStr(Erl)
        Call H5PALLG2.SubFehlerMeldung()
        FileClose()
        End
    End Sub
    Private Sub LblSich1SichLw1Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSich1SichLw1Hilfe.Click
        H5PKonst.Hilfe = "Bei jeder Sicherung wird ein neuer Ordner gebildet."
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Der Name des neuen Ordners lautet 'HausMSich' mit Datum und Uhrzeit."
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Im neuen Ordner stehen nach der Fertigmeldung die gesicherten Daten aller Häuser und Zahlungen."
        System.Windows.Forms.Help.ShowPopup(Me, H5PKonst.Hilfe, LblSich1SichLw1.PointToScreen(New Point(100, 20)))
    End Sub
    ''' <summary>
    ''' Runs on every selection change of the drive list, including the one set during load. It
    ''' marks the chosen drive, clears the backup list and works out the target folder path. It
    ''' creates any missing folders on the way and shows the final path in LblSich1SichObj2.
    ''' </summary>
    Private Sub ListViewSichLw_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSichLw.SelectedIndexChanged
        Dim MarkFestplatte As Boolean
        Dim Zst As String
        Dim HSich1DatenOrdner As String
        Dim HSich1OberOrdner As String
        On Error GoTo Err_Renamed
        'Marken löschen
400:
        If ListViewSichLw.Items.Count = 0 Then Exit Sub
        If ListViewSichLw.SelectedItems.Count = 0 Then Exit Sub

130:
        ' Only the selected row gets the "►" marker in the narrow column 0. All other rows are
        ' cleared.
        For Each LVItemSichLw In ListViewSichLw.Items
            If Not LVItemSichLw.Selected Then
                LVItemSichLw.SubItems(0).Text = Nothing
            Else
                LVItemSichLw.SubItems(0).Text = "►"
            End If
        Next LVItemSichLw

	    ' Cleared because the backup list belongs to the folder that is about to be replaced.
	    ListViewSichObjNr.Items.Clear()

440:
        ' Both are reset before the loop, so a selection with no drive leaves no stale path
        ' behind.
        MarkFestplatte = False
        HSich1Lw = Nothing
460:
        ' The list allows at most one selection in practice, but the loop would keep the last
        ' selected drive's folder.
        For Each LVItemSichLw In ListViewSichLw.SelectedItems
            HSich1Lw = LVItemSichLw.SubItems(1).Text
            HDriveInfo = New System.IO.DriveInfo(HSich1Lw)
            ' The drive name ends with the separator on Windows ("E:\"), a mount point under Mono
            ' may lack it ("/media/anna/STICK"), so it is added for joining.
            If VB.Right(HSich1Lw, 1) <> System.IO.Path.DirectorySeparatorChar Then HSich1Lw = HSich1Lw & System.IO.Path.DirectorySeparatorChar
            ' The data folder without its own root: "C:\ProgramData\HausMDaten\" gives
            ' "ProgramData\HausMDaten\", "/usr/share/HausMDaten/" gives "usr/share/HausMDaten/". Its
            ' first folder ("ProgramData" on Windows) must exist in the drive root.
            HSich1DatenOrdner = Mid(H5PKonst.HausMDatenLw, Len(System.IO.Path.GetPathRoot(H5PKonst.HausMDatenLw)) + 1)
            ' Backslashes are turned into forward-slash splits the same way, so the first folder
            ' name is found on either separator style.
            HSich1OberOrdner = Split(Replace(HSich1DatenOrdner, "/", "\"), "\")(0)
            ' Scans the drive root for the first folder of the data path and creates that folder
            ' when it is missing.
            For Each HDirectoryInfo In HDriveInfo.RootDirectory.GetDirectories
                If HDirectoryInfo.Name = HSich1OberOrdner Then
                    MarkFestplatte = True
                End If
            Next HDirectoryInfo
            If Not MarkFestplatte Then
                My.Computer.FileSystem.CreateDirectory(HSich1Lw & HSich1OberOrdner)
            End If
            ' The data path is repeated on the backup drive: "C:\A\B\" with drive "E:\" gives
            ' "E:\A\B\". HausMDatenLw must end with "\" for "HausMSicherung\" to be appended.
            HDirectoryInfo = New System.IO.DirectoryInfo(HSich1Lw & HSich1DatenOrdner)
            If Not HDirectoryInfo.Exists Then
                My.Computer.FileSystem.CreateDirectory(HSich1Lw & HSich1DatenOrdner)
            End If

            'H4...\..\..\HausMDaten\     --- Eingabe-Ordner der aktuellen HausM-Daten
            'H4...\..\..\HausMSicherung\ --- Sicherungs-Ordner    der vorherigen HausM-Daten
            'H4...\..\..\HausMSicherung\Jahr\AbzuLös\ --- gesicherter Ordner vorheriger HausM-Daten in HausMSich  + Zeit + \

            HDirectoryInfo = New System.IO.DirectoryInfo(HSich1Lw & HSich1DatenOrdner & "HausMSicherung\")
            If Not HDirectoryInfo.Exists Then
                My.Computer.FileSystem.CreateDirectory(HSich1Lw & HSich1DatenOrdner & "HausMSicherung\")
            End If
            ' The timestamp is cut from the string form of Now by fixed positions: year from 7,
            ' month from 4, day from 1, hour from 12 and minute from 15. This assumes a dd.MM.yyyy
            ' HH:mm layout and gives a name like HausMSich-yyyy-MM-dd-HH-mm.
            Zst = Nothing
            Zst = Now
            H5PKonst.HText2 = "HausMSich"
            H5PKonst.HText2 = H5PKonst.HText2 & "-" & Mid(Zst, 7, 4)
            H5PKonst.HText2 = H5PKonst.HText2 & "-" & Mid(Zst, 4, 2)
            H5PKonst.HText2 = H5PKonst.HText2 & "-" & VB.Left(Zst, 2)
            H5PKonst.HText2 = H5PKonst.HText2 & "-" & Mid(Zst, 12, 2)
            H5PKonst.HText2 = H5PKonst.HText2 & "-" & Mid(Zst, 15, 2)
            H5PKonst.HSicherungsOrdnerNameTeil2 = H5PKonst.HText2 & "\"

            ' The name has minute precision. Two selections in the same minute give the same name,
            ' and the folder that already exists is reused.
            HDirectoryInfo = New System.IO.DirectoryInfo(HSich1Lw & HSich1DatenOrdner & "HausMSicherung\" & H5PKonst.HSicherungsOrdnerNameTeil2)
            If Not HDirectoryInfo.Exists Then
                My.Computer.FileSystem.CreateDirectory(HSich1Lw & HSich1DatenOrdner & "HausMSicherung\" & H5PKonst.HSicherungsOrdnerNameTeil2)
            End If
            ' For a data folder "D:\Daten\HausM\" and drive "F:\", the target becomes
            ' "F:\Daten\HausM\HausMSicherung\HausMSich-yyyy-MM-dd-HH-mm\". The backup routines
            ' join file names directly onto this label text.
            LblSich1SichObj2.Text = HSich1Lw & HSich1DatenOrdner & "HausMSicherung\" & H5PKonst.HSicherungsOrdnerNameTeil2
        Next LVItemSichLw

        Exit Sub

Err_Renamed:
        H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewSichLw.SelectedIndex" & vbCrLf & "Fehlerzeile = " & CStr(Erl)
        Call H5PALLG2.SubFehlerMeldung()
        FileClose()
        End

    End Sub
    ''' <summary>
    ''' The hover handlers below switch the button, the help labels and the lists between the main
    ''' window's enter and leave colors.
    ''' </summary>
    Private Sub ButtonSich1Start_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSich1Start.MouseEnter
        ButtonSich1Start.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonSich1Start_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSich1Start.MouseLeave
        ButtonSich1Start.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub LblListViewEchtObjNrHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewEchtObjNrHilfe.MouseEnter
        LblListViewEchtObjNrHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub LblSich1SichLw1Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich1SichLw1Hilfe.MouseEnter
        LblSich1SichLw1Hilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub LblSich1SichObj1Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich1SichObj1Hilfe.MouseEnter
        LblSich1SichObj1Hilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub LblListViewEchtObjNrHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewEchtObjNrHilfe.MouseLeave
        LblListViewEchtObjNrHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub LblSich1SichLw1Hilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSich1SichLw1Hilfe.MouseLeave
        LblSich1SichLw1Hilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub LblSich1SichObj1Hilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSich1SichObj1Hilfe.MouseLeave
        LblSich1SichObj1Hilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' If no backup was made, this asks whether to make one. The answer No marks the form as done
    ''' and lets it close. The answer Yes runs the start button's handler, which asks again and can
    ''' still be declined.
    ''' </summary>
    Private Sub H5PSich1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            FileClose()
            If Not HSich1Vorgenommen Then
                H5PKonst.result = MsgBox("Die Sicherung wurde noch nicht gestartet !" & vbCrLf & "Wollen Sie noch eine Sicherung vornehmen ?", MsgBoxStyle.YesNo, H5PKonst.HProgBez)
                If H5PKonst.result = MsgBoxResult.No Then
                    HSich1Vorgenommen = True
                    e.Cancel = False
                    Exit Sub
                End If
                'Schließen setzte den Wert auf True, damit nach ButtonSich1Start_Click geschlossen wird.
                Call ButtonSich1Start_Click(Nothing, Nothing)
            End If
        Catch excep As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Closing !" & vbCrLf & "Fehlerzeile = " & CStr(Erl)
            Call H5PALLG2.SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' The lists take the main window's enter and leave colors on hover, the same as the button and
    ''' the help labels.
    ''' </summary>
    Private Sub ListViewEchtObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.MouseEnter
        ListViewEchtObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewSichLw_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichLw.MouseEnter
        ListViewSichLw.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewSichObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichObjNr.MouseEnter
        ListViewSichObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewSichObjNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSichObjNr.MouseLeave
        ListViewSichObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewSichLw_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSichLw.MouseLeave
        ListViewSichLw.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewEchtObjNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.MouseLeave
        ListViewEchtObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
End Class
