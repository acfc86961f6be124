' Lets the user copy the whole test data folder over the live data folder and shows what each side
' holds. Load derives the test folder from HausMDatenLw, lays out two columns of controls from
' HausMStart's sizes, fonts and colors, and fills the live list, then the test list, by probing
' house files 1 to 999 plus two shared files in each folder. The start button copies every file of
' the test folder into the live folder, refills the live list and rebuilds
' HausMStart.ListViewObjNr from the live folder. Shared variables such as Z1, HDatei36 and HObjStr
' pass values between these routines and their helpers, so the calls inside each loop must keep
' their order. Any exception shows an error message, closes all files and ends the program.
Imports System.IO

''' <summary>
''' Every size, font, color and the icon are read from controls of HausMStart, so that form must be
''' loaded before this one is shown.
''' </summary>
Friend Class H5PTestdatenCopy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' File names are appended directly to this path, so the trailing backslash is required.
    ''' Load sets it to the folder HausMDatenTest beside HausMDatenLw, on Windows
    ''' "C:\ProgramData\HausMDatenTest\".
    ''' </summary>
    Dim HausMDatenTestLw As String 'Laufwerk und Ordner der Daten

    ''' <summary>
    ''' Reused for every existence probe in the fills and as the loop variable of the copy, so it
    ''' only ever holds the last file looked at.
    ''' </summary>
    Dim HFileInfo As FileInfo   'Daten Datei
    ''' <summary>
    ''' Set only by the start button; GetFiles on it lists the top-level files of the test folder,
    ''' so subfolders are never copied.
    ''' </summary>
    Dim HDirectoryInfo As DirectoryInfo
    ''' <summary>
    ''' Holds the row last added to the live list; each house row and each extra row receives its
    ''' sub-items through it.
    ''' </summary>
    Dim LVItemEchtObjNr As ListViewItem
    ''' <summary>
    ''' Same role for the test list.
    ''' </summary>
    Dim LVItemTestdatenObjNr As ListViewItem

    ''' <summary>
    ''' Rebuilds the left list from the test folder: a zero-width first column that holds the
    ''' FunAnz3N text, then the plain number and the street. Houses are looked up by number, so a
    ''' gap in the numbering just leaves no row and rows come in ascending number.
    ''' </summary>
    Private Sub SubListViewTestdatenObjNrFuellen()
70:
        Try
            ' Columns are cleared before being added, so a second call does not stack a second set
            ' of columns.
            ListViewTestdatenObjNr.Columns.Clear()
            ListViewTestdatenObjNr.Columns.Add(Nothing, 0)
            ListViewTestdatenObjNr.Columns.Add("Nr.", HW45, System.Windows.Forms.HorizontalAlignment.Right)
            ListViewTestdatenObjNr.Columns.Add("Straße", HW360, System.Windows.Forms.HorizontalAlignment.Left)

120:        ListViewTestdatenObjNr.Items.Clear()

            'sortierung der Liste abstellen für den Aufbau
            ListViewTestdatenObjNr.ListViewItemSorter = Nothing

210:        Z1 = 1
            ' Z1 runs from 1 to 999; each pass turns the number into the file name HDatei36
            ' through FunDatei6Name and probes that name plus "OBT" in the test folder.
            Do
                H6ObjNr = CShort(Z1)
                HDatei1 = Z1
                HDatei36 = FunDatei6Name(HDatei1)
                HFileInfo = New FileInfo(HausMDatenTestLw & HDatei36 & "OBT")
                If HFileInfo.Exists = True Then
                    ' FreeFile gives an unused file number; the house file is opened directly from
                    ' the test folder, random access with records of 6000 bytes, and closed right
                    ' after SubObjGetH so no handle stays open between houses.
                    DNr6Obj = FreeFile()
                    FileOpen(DNr6Obj, HausMDatenTestLw & HDatei36 & "OBT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Default, 6000)
                    SubObjGetH()
220:                FileClose(DNr6Obj)

225:                HFunAnz1 = Z1
                    ' The street column takes HObjStr, trimmed, as it stands after SubObjGetH; the
                    ' number column shows Z1 as plain text.
                    LVItemTestdatenObjNr = ListViewTestdatenObjNr.Items.Add(FunAnz3N(HFunAnz1))
                    LVItemTestdatenObjNr.SubItems.Add(Z1.ToString)
230:                LVItemTestdatenObjNr.SubItems.Add(Trim(HObjStr))
                End If
                ' Incrementing after the probe means the last pass handles 999, and Loop Until
                ' stops once Z1 reaches 1000.
                Z1 = Z1 + 1
            Loop Until Z1 > 999
            'leerzeile und zahlungen zufügen z
            HFileInfo = New FileInfo(HausMDatenTestLw & "H6DZALM")
            ' H6DZALM and H6DKTOM are not per-house files; each one found adds a row with empty
            ' number columns and a fixed text, after all houses, and these rows also count in
            ' Items.Count.
            If HFileInfo.Exists = True Then
                LVItemTestdatenObjNr = ListViewTestdatenObjNr.Items.Add(CStr(Nothing))
                LVItemTestdatenObjNr.SubItems.Add(CStr(Nothing))
                LVItemTestdatenObjNr.SubItems.Add(HSichTextAlleBuchungen)
            End If
            'leerzeile und Hausverwaltungskonten zufügen m
            HFileInfo = New FileInfo(HausMDatenTestLw & "H6DKTOM")
            If HFileInfo.Exists = True Then
                LVItemTestdatenObjNr = ListViewTestdatenObjNr.Items.Add(CStr(Nothing))
                LVItemTestdatenObjNr.SubItems.Add(CStr(Nothing))
                LVItemTestdatenObjNr.SubItems.Add(HSichTextAlleHausMKonten)
            End If
        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed (70, 120, 210, 220, 225 or 230), which
            ' shows how far the fill got; FileClose with no argument then closes every open file
            ' and End stops the whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Name &
            ".SubListViewTestdatenObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the test fill, but against HausMDatenLw, and the house file is opened through
    ''' SubObjOpen. Called at load and again after a copy, which is why it clears columns and items
    ''' before filling.
    ''' </summary>
    Private Sub SubListViewEchtObjNrFuellen()
70:
        Try
            ListViewEchtObjNr.Columns.Clear()
            ListViewEchtObjNr.Columns.Add(Nothing, 0)
            ListViewEchtObjNr.Columns.Add("Nr.", HW45, System.Windows.Forms.HorizontalAlignment.Right)
            ListViewEchtObjNr.Columns.Add("Straße", HW360, System.Windows.Forms.HorizontalAlignment.Left)

120:        ListViewEchtObjNr.Items.Clear()

            'sortierung der Liste abstellen für den Aufbau
            ListViewEchtObjNr.ListViewItemSorter = Nothing

210:        Z1 = 1
            Do
                H6ObjNr = CShort(Z1)
                HDatei1 = Z1
                HDatei36 = FunDatei6Name(HDatei1)
                ' The probe uses HausMDatenLw, the same folder that the label
                ' LblTestdatenCopyEchtLw2 shows as the copy target.
                HFileInfo = New FileInfo(HausMDatenLw & HDatei36 & "OBT")
                If HFileInfo.Exists = True Then
                    SubObjOpen()
                    SubObjGetH()
220:                FileClose(DNr6Obj)

225:                HFunAnz1 = Z1
                    LVItemEchtObjNr = ListViewEchtObjNr.Items.Add(FunAnz3N(HFunAnz1))
                    LVItemEchtObjNr.SubItems.Add(Z1.ToString)
230:                LVItemEchtObjNr.SubItems.Add(Trim(HObjStr))
                End If
                Z1 = Z1 + 1
            Loop Until Z1 > 999
            'leerzeile und zahlungen zufügen z
            HFileInfo = New FileInfo(HausMDatenLw & "H6DZALM")
            ' The shared files are looked for in the live folder, so after a copy these rows show
            ' whether they arrived.
            If HFileInfo.Exists = True Then
                LVItemEchtObjNr = ListViewEchtObjNr.Items.Add(CStr(Nothing))
                LVItemEchtObjNr.SubItems.Add(CStr(Nothing))
                LVItemEchtObjNr.SubItems.Add(HSichTextAlleBuchungen)
            End If
            'leerzeile und Hausverwaltungskonten zufügen m
            HFileInfo = New FileInfo(HausMDatenLw & "H6DKTOM")
            If HFileInfo.Exists = True Then
                LVItemEchtObjNr = ListViewEchtObjNr.Items.Add(CStr(Nothing))
                LVItemEchtObjNr.SubItems.Add(CStr(Nothing))
                LVItemEchtObjNr.SubItems.Add(HSichTextAlleHausMKonten)
            End If
        Catch ex As Exception
            ' Any exception in this fill ends the program after the message rather than leaving a
            ' half-filled list.
            HSubFehlerText1 = "Fehler in der Routine " & Name &
            ".SubListViewEchtObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Called once from Load: the menu gets HausMStart's menu font, and every label, both lists and
    ''' the button get its field font; the three help labels keep their own font.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        '--------------------------------------------------------------------
        'allgemein für diese form
        '--------------------------------------------------------------------
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font
        LblTestdatenCopyUeb1.Font = HausMStart.LblBsFontFelder.Font
        LblTestdatenCopyTestLw1.Font = HausMStart.LblBsFontFelder.Font
        LblTestdatenCopyTestLw2.Font = HausMStart.LblBsFontFelder.Font
        ListViewTestdatenObjNr.Font = HausMStart.LblBsFontFelder.Font
        LblTestdatenCopyPfeil.Font = HausMStart.LblBsFontFelder.Font
        LblTestdatenCopyEchtLw1.Font = HausMStart.LblBsFontFelder.Font
        LblTestdatenCopyEchtLw2.Font = HausMStart.LblBsFontFelder.Font
        LblTestdatenCopyEchtLw3.Font = HausMStart.LblBsFontFelder.Font
        ListViewEchtObjNr.Font = HausMStart.LblBsFontFelder.Font
        ButtonTestdatenCopyStart.Font = HausMStart.LblBsFontFelder.Font
    End Sub

    ''' <summary>
    ''' KeyPreview, set in Load, routes keys here before the focused control sees them. Escape
    ''' matches an empty case and does nothing; Enter is swallowed and sent on as a Tab press, so
    ''' Enter moves focus to the next control.
    ''' </summary>
    Private Sub H5PTestdatenCopy_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
111:
        Try
            ' Keys.Escape and Keys.Enter equal the character codes 27 and 13, so comparing them
            ' with Asc of the typed character works.
            Select Case Asc(eventArgs.KeyChar)
                Case System.Windows.Forms.Keys.Escape
                Case System.Windows.Forms.Keys.Enter
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True
                    System.Windows.Forms.SendKeys.Send("{TAB}")
            End Select
        Catch excep As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name &
            ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Sizes the form like HausMStart, derives HausMDatenTestLw, lays out the controls top down
    ''' starting below a copy of HausMStart's MenuStrip1, and fills both lists, live first.
    ''' </summary>
    Private Sub H5PTestdatenCopy_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
10:
        Try
            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor
            Me.Width = HausMStart.Width
            Me.Height = HausMStart.Height

            ' SetBounds also moves the form to position 0, 0 of the screen.
            Me.SetBounds(0, 0, HausMStart.Width, HausMStart.Height)
            Me.KeyPreview = True
            Me.Icon = HausMStart.Icon

            SubBsFelderAkt()

            'Ordner der Testdaten neben dem Datenordner: C:\ProgramData\HausMDaten\ -> C:\ProgramData\HausMDatenTest\
            Dim HText As String = Strings.Left(HausMDatenLw, Len(HausMDatenLw) - 1)
            ' The path without its last character is searched for its last separator: for
            ' "C:\ProgramData\HausMDaten" the last backslash is at position 15, so Left keeps
            ' "C:\ProgramData\". Both kinds of separator count; with neither, HPos is 0 and only
            ' the new folder name remains.
            Dim HPos As Integer = Math.Max(InStrRev(HText, "\"), InStrRev(HText, "/"))
            ' Right(..., 1) re-appends HausMDatenLw's own final separator, so HausMDatenLw must
            ' end in one; an empty HausMDatenLw makes Len - 1 negative, Left throws and the Catch
            ' ends the program.
            HausMDatenTestLw = Strings.Left(HText, HPos) & "HausMDatenTest" & Strings.Right(HausMDatenLw, 1)

            '----------------------------------
            HProgBez = "HausM.3.0 " & HausMStart.MnuStTestDatenCopy.Text
            ' HProgBez is set before SubMeTextProgBezAnw runs and HMeTextProgBezAnw is read after
            ' it; HProgBez is also the title of every message box on this form.
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = HausMStart.Icon
            MenuStrip2.Left = HausMStart.MenuStrip1.Left
            MenuStrip2.Top = HausMStart.MenuStrip1.Top
            MenuStrip2.Height = HausMStart.MenuStrip1.Height
            MenuStrip2.Width = HausMStart.MenuStrip1.Width

            LblTestdatenCopyUeb1.Left = 0
            ' Each control's Top is computed from the control above it, so the order of these
            ' blocks matters.
            LblTestdatenCopyUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
            LblTestdatenCopyUeb1.Height = HH30
            LblTestdatenCopyUeb1.Width = MenuStrip2.Width
            LblTestdatenCopyUeb1.Text = "Einmalige Übernahme der Testdaten in die echte Version, links steht die Eingabeseite, rechts die Ausgabeseite."
            LblTestdatenCopyUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblTestdatenCopyUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor

            LblTestdatenCopyTestLw1.Left = 0
            LblTestdatenCopyTestLw1.Top = LblTestdatenCopyUeb1.Top + LblTestdatenCopyUeb1.Height + HH9
            LblTestdatenCopyTestLw1.Height = HH30
            LblTestdatenCopyTestLw1.Width = HW480
            LblTestdatenCopyTestLw1.Text = "Eingabe Ordner der Testdaten:"
            LblTestdatenCopyTestLw1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblTestdatenCopyTestLw1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor

            ' The help label sits over the right end of LblTestdatenCopyTestLw1, HW18 wide.
            LblTestdatenCopyTestLwHilfe.Left = LblTestdatenCopyTestLw1.Left + LblTestdatenCopyTestLw1.Width - HW18
            LblTestdatenCopyTestLwHilfe.Top = LblTestdatenCopyTestLw1.Top
            LblTestdatenCopyTestLwHilfe.Height = HH24
            LblTestdatenCopyTestLwHilfe.Width = HW18

            LblTestdatenCopyTestLw2.Left = 0
            LblTestdatenCopyTestLw2.Top = LblTestdatenCopyTestLw1.Top + LblTestdatenCopyTestLw1.Height
            LblTestdatenCopyTestLw2.Height = LblTestdatenCopyTestLw1.Height
            LblTestdatenCopyTestLw2.Width = LblTestdatenCopyTestLw1.Width
            ' Display only; the copy reads the test folder from HausMDatenTestLw, not from this
            ' label.
            LblTestdatenCopyTestLw2.Text = Space(1) & HausMDatenTestLw

            ListViewTestdatenObjNr.Left = 0
            ListViewTestdatenObjNr.Top = LblTestdatenCopyTestLw2.Top + LblTestdatenCopyTestLw2.Height
            ' With label height h, the left list starts two heights below TestLw1.Top and the
            ' right one three below, so HH450 + h here and HH450 on the right make both lists end
            ' at TestLw1.Top + 3h + HH450.
            ListViewTestdatenObjNr.Height = HH450 + LblTestdatenCopyTestLw1.Height
            ListViewTestdatenObjNr.Width = LblTestdatenCopyTestLw1.Width

            ButtonTestdatenCopyStart.Left = ListViewTestdatenObjNr.Left
            ' The start button sits HH3 below the test list and has its width.
            ButtonTestdatenCopyStart.Top = ListViewTestdatenObjNr.Top + ListViewTestdatenObjNr.Height + HH3
            ButtonTestdatenCopyStart.Height = LblTestdatenCopyTestLw1.Height
            ButtonTestdatenCopyStart.Width = ListViewTestdatenObjNr.Width
            ButtonTestdatenCopyStart.Text = "Übernahme aller Testdaten in die echte Version starten"

            ' The arrow label goes into the HW57 gap between the two columns, HW6 to the right of
            ' the test list.
            LblTestdatenCopyPfeil.Left = ListViewTestdatenObjNr.Left + ListViewTestdatenObjNr.Width + HW6
            LblTestdatenCopyPfeil.Top = ListViewTestdatenObjNr.Top + HH300
            LblTestdatenCopyPfeil.Height = HH24
            LblTestdatenCopyPfeil.Width = HW45
            LblTestdatenCopyPfeilHilfe.Left = LblTestdatenCopyPfeil.Left
            LblTestdatenCopyPfeilHilfe.Top = LblTestdatenCopyPfeil.Top + LblTestdatenCopyPfeil.Height
            LblTestdatenCopyPfeilHilfe.Height = HH24
            LblTestdatenCopyPfeilHilfe.Width = LblTestdatenCopyPfeil.Width

            ' Left = TestLw1.Width + HW57 and width = Ueb1.Width - TestLw1.Width - HW57, so the
            ' right column ends exactly at the right edge of LblTestdatenCopyUeb1.
            LblTestdatenCopyEchtLw1.Left = LblTestdatenCopyTestLw1.Left + LblTestdatenCopyTestLw1.Width + HW57
            LblTestdatenCopyEchtLw1.Top = LblTestdatenCopyTestLw1.Top
            LblTestdatenCopyEchtLw1.Height = LblTestdatenCopyTestLw1.Height
            LblTestdatenCopyEchtLw1.Width = LblTestdatenCopyUeb1.Width - LblTestdatenCopyTestLw1.Width - HW57
            LblTestdatenCopyEchtLw1.Text = " Ausgabe Ordner für die echte Version:"
            LblTestdatenCopyEchtLw1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblTestdatenCopyEchtLw1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor

            LblTestdatenCopyEchtLw2.Left = LblTestdatenCopyEchtLw1.Left
            LblTestdatenCopyEchtLw2.Top = LblTestdatenCopyEchtLw1.Top + LblTestdatenCopyEchtLw1.Height
            LblTestdatenCopyEchtLw2.Height = LblTestdatenCopyEchtLw1.Height
            LblTestdatenCopyEchtLw2.Width = LblTestdatenCopyEchtLw1.Width
            ' The start button trims this text and uses it as the copy target, so it must equal
            ' HausMDatenLw apart from the leading space.
            LblTestdatenCopyEchtLw2.Text = Space(1) & HausMDatenLw

            LblTestdatenCopyEchtLw3.Left = LblTestdatenCopyEchtLw1.Left
            LblTestdatenCopyEchtLw3.Top = LblTestdatenCopyEchtLw2.Top + LblTestdatenCopyEchtLw2.Height
            LblTestdatenCopyEchtLw3.Height = LblTestdatenCopyEchtLw1.Height
            LblTestdatenCopyEchtLw3.Width = LblTestdatenCopyEchtLw1.Width
            LblTestdatenCopyEchtLw3.Text = " Die aktuellen Daten aller Häuser werden überschrieben."
            LblTestdatenCopyEchtLw3Hilfe.Left = LblTestdatenCopyEchtLw3.Left + LblTestdatenCopyEchtLw3.Width - HW18
            LblTestdatenCopyEchtLw3Hilfe.Top = LblTestdatenCopyEchtLw3.Top
            LblTestdatenCopyEchtLw3Hilfe.Height = LblTestdatenCopyEchtLw3.Height
            LblTestdatenCopyEchtLw3Hilfe.Width = HW18

            ListViewEchtObjNr.Left = LblTestdatenCopyEchtLw1.Left
            ListViewEchtObjNr.Top = LblTestdatenCopyEchtLw3.Top + LblTestdatenCopyEchtLw3.Height
            ListViewEchtObjNr.Height = HH450
            ListViewEchtObjNr.Width = LblTestdatenCopyEchtLw1.Width

            ' Both fills run inside this Try, so a failure in either one ends the program.
            SubListViewEchtObjNrFuellen()
40:         SubListViewTestdatenObjNrFuellen()

        Catch excep As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name &
            ".Load !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub


    ''' <summary>
    ''' FileClose with no argument closes every file opened with FileOpen before the form closes.
    ''' </summary>
    Public Sub MnuTestdatenCopyEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuTestdatenCopyEnde.Click
        FileClose()
        Me.Close()
    End Sub
    ''' <summary>
    ''' The popup appears 100, 20 pixels right of and below the arrow label's top left corner.
    ''' </summary>
    Private Sub LblTestdatenCopyHilfePfeil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTestdatenCopyPfeilHilfe.Click
        Hilfe = "Kopieren von links nach rechts"
        Hilfe = Hilfe & vbCrLf & "Klick auf den Startbefehl unten."
        ' Anzeige der Hilfe
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblTestdatenCopyPfeil.PointToScreen(New Point(100, 20)))

    End Sub
    ''' <summary>
    ''' After a confirmation, every top-level file of the test folder is copied into the live
    ''' folder, overwriting files of the same name; live files with other names stay. Then the right
    ''' list and HausMStart.ListViewObjNr are rebuilt from the live folder.
    ''' </summary>
    Private Sub ButtonTestdatenCopyStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTestdatenCopyStart.Click
30:
        Try
            ' Items.Count also counts the H6DZALM and H6DKTOM rows, so a test folder holding only
            ' those files passes this check.
            If ListViewTestdatenObjNr.Items.Count = 0 Then
                MsgBox("Kein Haus in den Testdaten vorhanden !", MsgBoxStyle.Question, HProgBez)
                Exit Sub
            End If
60:         If MsgBox("Übernahme erfolgt vom Ordner" & vbCrLf & HausMDatenTestLw & vbCrLf & "in den Ordner" & vbCrLf & LblTestdatenCopyEchtLw2.Text & vbCrLf & "Vorhandene Daten werden überschrieben." & vbCrLf & "Übernahme für alle Häuser und alle Zahlungen vornehmen ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, HProgBez) = MsgBoxResult.No Then Exit Sub
65:         HDirectoryInfo = New DirectoryInfo(HausMDatenTestLw)
68:         For Each HFileInfo In HDirectoryInfo.GetFiles
70:             File.Copy(HFileInfo.FullName, Trim(LblTestdatenCopyEchtLw2.Text) & HFileInfo.Name, True)
            Next
80:         SubListViewEchtObjNrFuellen()

            ' Only the items are cleared; the columns already in HausMStart's list stay, so the
            ' sub-items added below must match them.
            HausMStart.ListViewObjNr.Items.Clear()

            'sortierung der Liste abstellen für den Aufbau
            HausMStart.ListViewObjNr.ListViewItemSorter = Nothing

210:        Z1 = 1
            ' Same scan of numbers 1 to 999, now in the live folder.
            Do
                H6ObjNr = CShort(Z1)
                HDatei1 = Z1
                HDatei36 = FunDatei6Name(HDatei1)
                ' The existence check looks in the live folder, which after the copy holds every
                ' house of the test folder and the live houses that were there before.
                HausMStart.HFileInfoDaten = New FileInfo(HausMDatenLw & HDatei36 & "OBT")
                ' A missing file leaves the Then branch empty and skips that number.
                If HausMStart.HFileInfoDaten.Exists = False Then
                Else
                    SubObjOpen()
                    SubObjGetH()
220:                FileClose(DNr6Obj)
225:                HFunAnz1 = Z1
                    ' The 14 columns of HausMStart.SubListViewObjNrFuellen: marker, number, street,
                    ' reversed number, HObjlZahl, sort form of the street, HObjlSich, HObjlNKAbr,
                    ' then days from HDate1900 and days to HDate2100 for these three dates. The
                    ' position of every sub-item is its column, so the order of these adds must not
                    ' change.
                    HausMStart.LVItemObjNr = HausMStart.ListViewObjNr.Items.Add(vbNullString)
                    HausMStart.LVItemObjNr.SubItems.Add(FunAnz3N(HFunAnz1))
230:                HausMStart.LVItemObjNr.SubItems.Add(Trim(HObjStr))
                    ' The reversed number sorts in descending house order when the column is
                    ' sorted ascending: Z1 = 7 gives 993, Z1 = 12 gives 988.
                    HFunAnz1 = 1000 - Z1
                    HausMStart.LVItemObjNr.SubItems.Add(FunAnz3N(HFunAnz1))
                    HausMStart.LVItemObjNr.SubItems.Add(HObjlZahl)
                    ' The street goes in through HSortAlphaFeldAbVorgabe before SubSortAlphaFeldAb
                    ' runs, and HSortAlphaFeldAbAusgabe is read after it.
                    HSortAlphaFeldAbVorgabe = Trim(HObjStr)
                    SubSortAlphaFeldAb()
                    HausMStart.LVItemObjNr.SubItems.Add(HSortAlphaFeldAbAusgabe)
                    HausMStart.LVItemObjNr.SubItems.Add(HObjlSich)
                    HausMStart.LVItemObjNr.SubItems.Add(HObjlNKAbr)
                    ' For each of the three date strings, a valid date adds its day count from
                    ' HDate1900 (a date 10 days after it gives 10, formatted by FunNumDru60); a
                    ' non-date adds HZwSortEndeString, so every row still gets exactly three
                    ' sub-items here.
                    For Each HDatum As String In {HObjlZahl, HObjlSich, HObjlNKAbr}
                        If IsDate(HDatum) = True Then
                            HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HDatum))
                            HausMStart.LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
                        Else
                            HausMStart.LVItemObjNr.SubItems.Add(HZwSortEndeString)
                        End If
                    Next
                    ' Days until HDate2100 grow as a date gets earlier, so an ascending sort on
                    ' these columns puts the latest date first, the reverse of the three before.
                    For Each HDatum As String In {HObjlZahl, HObjlSich, HObjlNKAbr}
                        If IsDate(HDatum) = True Then
                            HNumI = DateDiff(DateInterval.Day, CDate(HDatum), HDate2100)
                            HausMStart.LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
                        Else
                            HausMStart.LVItemObjNr.SubItems.Add(HZwSortEndeString)
                        End If
                    Next
                End If
                Z1 = Z1 + 1
            Loop Until Z1 > 999

            ' The first row of the rebuilt main list is marked when the list holds one.
            If HausMStart.ListViewObjNr.Items.Count > 0 Then HausMStart.ListViewObjNr.Items(0).Selected = True
            ' The cursor is reset to the default before the final message.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            MsgBox("alle Daten übernommen !", MsgBoxStyle.Information, HProgBez)

        Catch excep As Exception
            ' An exception during the copy ends the program after the message; files already
            ' copied by then stay overwritten in the live folder.
            HSubFehlerText1 = "Fehler in der Routine " & Name &
            ".ButtonTestdatenCopyStart !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' This popup is owned by LblTestdatenCopyEchtLw3 rather than the form and appears 100, 20
    ''' pixels from that label's corner.
    ''' </summary>
    Private Sub LblTestdatenCopyEchtLw3Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTestdatenCopyEchtLw3Hilfe.Click
        Hilfe = "Hier stehen Ihre Daten der echten Version."
        ' Anzeige der Hilfe
        System.Windows.Forms.Help.ShowPopup(LblTestdatenCopyEchtLw3, Hilfe, LblTestdatenCopyEchtLw3.PointToScreen(New Point(100, 20)))
    End Sub
    ''' <summary>
    ''' The popup is placed relative to the help label itself.
    ''' </summary>
    Private Sub LblTestdatenCopyTestLwHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTestdatenCopyTestLwHilfe.Click
        Hilfe = "Ordner der Testdaten:"
        ' Anzeige der Hilfe
        System.Windows.Forms.Help.ShowPopup(Me, Hilfe, LblTestdatenCopyTestLwHilfe.PointToScreen(New Point(100, 20)))
    End Sub


    ''' <summary>
    ''' The button shows HausMStart's hover color while the mouse is over it.
    ''' </summary>
    Private Sub ButtonTestdatenCopyStart_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTestdatenCopyStart.MouseEnter
        ButtonTestdatenCopyStart.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Leaving restores HausMStart's normal color.
    ''' </summary>
    Private Sub ButtonTestdatenCopyStart_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTestdatenCopyStart.MouseLeave
        ButtonTestdatenCopyStart.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The help labels use the same hover colors as the button.
    ''' </summary>
    Private Sub LblTestdatenCopyEchtLw3Hilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTestdatenCopyEchtLw3Hilfe.MouseEnter
        LblTestdatenCopyEchtLw3Hilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub LblTestdatenCopyPfeilHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTestdatenCopyPfeilHilfe.MouseEnter
        LblTestdatenCopyPfeilHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub LblTestdatenCopyTestLwHilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTestdatenCopyTestLwHilfe.MouseEnter
        LblTestdatenCopyTestLwHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub


    Private Sub LblTestdatenCopyEchtLw3Hilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTestdatenCopyEchtLw3Hilfe.MouseLeave
        LblTestdatenCopyEchtLw3Hilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub LblTestdatenCopyPfeilHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTestdatenCopyPfeilHilfe.MouseLeave
        LblTestdatenCopyPfeilHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub LblTestdatenCopyTestLwHilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTestdatenCopyTestLwHilfe.MouseLeave
        LblTestdatenCopyTestLwHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The live list changes color on both mouse and focus events, so whichever came last decides
    ''' its color; moving the mouse out resets it even while the list keeps focus.
    ''' </summary>
    Private Sub ListViewEchtObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.MouseEnter
        ListViewEchtObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEchtObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.Enter
        ListViewEchtObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewEchtObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.Leave
        ListViewEchtObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewEchtObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.MouseLeave
        ListViewEchtObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The test list follows the same rule: mouse and focus events share the two colors, and the
    ''' last one wins.
    ''' </summary>
    Private Sub ListViewTestdatenObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewTestdatenObjNr.MouseLeave
        ListViewTestdatenObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewTestdatenObjNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewTestdatenObjNr.Leave
        ListViewTestdatenObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewTestdatenObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewTestdatenObjNr.Enter
        ListViewTestdatenObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewTestdatenObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewTestdatenObjNr.MouseEnter
        ListViewTestdatenObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

End Class
