' Shows a short, read-only summary of one house's master data in a list box. On Load the form
' takes its size, colours, fonts and icon from the main form HausMStart and stacks two heading
' labels and the list under the menu strip. If the main form's house list is not empty, it fills
' the list through SubObjAnzLstAufbau, which sets H6ObjNr from HUebergabeObjNr, calls SubObjOpen
' and SubObjGetH, and formats the HObj globals into text rows. On closing, the form re-enables the
' caller named in HAufrufObj1Anz, so the caller must set both globals before showing it. Any
' runtime error is reported through SubFehlerMeldung, after which all files are closed and the
' program ends.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class H5PObj1Anz
    Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Copies the menu and heading fonts from labels on HausMStart. Load calls this before setting
	''' the label sizes.
	''' </summary>
	Private Sub SubBsFelderAkt()
		Me.MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
		Me.LblObj1AnzUeb1.Font = HausMStart.LblBsFontFelder.Font  'Überschriften
        Me.LblObj1AnzUeb2.Font = HausMStart.LblBsFontFelder.Font  'Überschriften
	End Sub
	
	''' <summary>
	''' Builds the list rows in a fixed order. Space(1) rows act as blank separator lines between
	''' the groups.
	''' </summary>
	Private Sub SubObjAnzLstAufbau()
		On Error GoTo SubObjAnzLstAufbau_Error
		
		Dim Feldinhalt As String
		
		' House numbers outside 1 to 999, such as 0 or 1000, only show the message. The list is
		' not filled and no file is opened.
		If HUebergabeObjNr < 1 Or HUebergabeObjNr > 999 Then
            MsgBox("Hier H5PObjAnz.SubObjAnzLstAufbau;" & vbNewLine & "Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, "HausM.3.0 ")
			Exit Sub
		End If
		
        ' H6ObjNr is set before SubObjOpen and SubObjGetH are called. Every row below is built
        ' from HObj globals read after these calls.
        H6ObjNr = HUebergabeObjNr
		SubObjOpen()
		SubObjGetH()
		'UPGRADE_WARNING: Close wurde aktualisiert auf FileClose. Klicken Sie hier für weitere Informationen: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		FileClose(DNr6Obj)
		' Clearing first stops a repeated call from appending a second copy of the rows.
		LstObj1Anzeige.Items.Clear()
		
		Feldinhalt = "Haus Nr. " & H6ObjNr
		LstObj1Anzeige.Items.Add(Feldinhalt)
		' Only HObjOrt is trimmed, so any trailing padding in HObjPLZ or HObjStr stays in the row.
		Feldinhalt = "Haus-Anschrift =  " & HObjPLZ & Space(1) & VB.Trim(HObjOrt) & Space(1) & HObjStr
		LstObj1Anzeige.Items.Add(Feldinhalt)
		Feldinhalt = "Hauseigentümer Name   " & HObjEigen1
		LstObj1Anzeige.Items.Add(Feldinhalt)
		Feldinhalt = "Hauseigentümer Name   " & HObjEigen2
		LstObj1Anzeige.Items.Add(Feldinhalt)
		Feldinhalt = "Hauseigentümer Straße " & HObjEigenStr
		LstObj1Anzeige.Items.Add(Feldinhalt)
		Feldinhalt = "Hauseigentümer Land / PLZ / Ort " & VB.Trim(HObjEigenLand) & Space(1) & HObjEigenPLZ & Space(1) & HObjEigenOrt
		LstObj1Anzeige.Items.Add(Feldinhalt)
		Feldinhalt = "Hauseigentümer, 2 * Telefon     " & VB.Trim(HObjEigenTele1) & Space(1) & HObjEigenTele2
		LstObj1Anzeige.Items.Add(Feldinhalt)
		Feldinhalt = "Hauseigentümer, 2 * Handy       " & VB.Trim(HObjEigenHandy1) & Space(1) & HObjEigenHandy2
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		
		' HTextBkOderNk7St supplies the word placed in front of "-Abrechnung".
		Feldinhalt = "letzte " & HTextBkOderNk7St & "-Abrechnung bis zum " & HObjlNKAbr '''Nk-Abrechnung bis zum
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		Feldinhalt = "Umsatzsteuer-IdNr. für gew. Vermieter = " & HObjUstIdNr
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		Feldinhalt = Space(1)
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		Feldinhalt = VB.Trim(HObjBkBez) & Space(2) & HObjBkKtoInh
		LstObj1Anzeige.Items.Add(Feldinhalt)
		Feldinhalt = VB.Trim(HObjBkIBAN) & Space(2) & HObjBkBIC
		LstObj1Anzeige.Items.Add(Feldinhalt)

		Feldinhalt = Space(1)
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		' A note row is added when either the note differs from 51 spaces or its date differs from
		' 10 spaces. A date with a blank note therefore still gives a row: the trimmed, empty
		' note, two spaces, then the date.
		If HObjBem1 <> Space(51) Or HObjTermi1 <> Space(10) Then
			Feldinhalt = VB.Trim(HObjBem1) & Space(2) & HObjTermi1
			LstObj1Anzeige.Items.Add(Feldinhalt)
		End If
		If HObjBem2 <> Space(51) Or HObjTermi2 <> Space(10) Then
			Feldinhalt = VB.Trim(HObjBem2) & Space(2) & HObjTermi2
			LstObj1Anzeige.Items.Add(Feldinhalt)
		End If
		If HObjBem3 <> Space(51) Or HObjTermi3 <> Space(10) Then
			Feldinhalt = VB.Trim(HObjBem3) & Space(2) & HObjTermi3
			LstObj1Anzeige.Items.Add(Feldinhalt)
		End If
		
		Feldinhalt = Space(1)
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		Feldinhalt = "letzte Buchung    " & HObjlZahl
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		Feldinhalt = "letzte Sicherung  " & HObjlSich
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		Feldinhalt = Space(1)
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		' HNumD is one shared numeric buffer. Each value is copied into it just before it is
		' formatted, so each assignment must stay directly above its formatting call.
		HNumD = HObjEhtAnz
		Feldinhalt = "Wohnungsanzahl..." & FunNumDru72(HNumD)
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		HNumD = HObjQM
		Feldinhalt = "QM-Fläche gesamt " & FunNumDru72(HNumD)
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		HNumD = HObjNFl
		Feldinhalt = "Nutzfläche gesamt" & FunNumDru72(HNumD)
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		HNumD = HObjGarAnz
		Feldinhalt = "Garagenanzahl ..." & FunNumDru72(HNumD)
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		HNumD = HObjStpAnz
		Feldinhalt = "Stellplätze Anz. " & FunNumDru72(HNumD)
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		Feldinhalt = Space(1)
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		Feldinhalt = "Kurzbez. Zähler 1 = " & HObjKBezZ1
		LstObj1Anzeige.Items.Add(Feldinhalt)
		Feldinhalt = "Kurzbez. Zähler 2 = " & HObjKBezZ2
		LstObj1Anzeige.Items.Add(Feldinhalt)
		Feldinhalt = "Kurzbez. Zähler 3 = " & HObjKBezZ3
		LstObj1Anzeige.Items.Add(Feldinhalt)
		Feldinhalt = "Kurzbez. Zähler 4 = " & HObjKBezZ4
		LstObj1Anzeige.Items.Add(Feldinhalt)
		Feldinhalt = "Kurzbez. Zähler 5 = " & HObjKBezZ5
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		Feldinhalt = Space(1)
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		' The seven extra-item rows use FunNumDru73 and the label text from the matching
		' HObjKBezZus field, whereas the counts and areas above use FunNumDru72.
		HNumD = HObjZus1
		Feldinhalt = HObjKBezZus1 & Space(1) & FunNumDru73(HNumD)
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		HNumD = HObjZus2
		Feldinhalt = HObjKBezZus2 & Space(1) & FunNumDru73(HNumD)
		LstObj1Anzeige.Items.Add(Feldinhalt)
		
		HNumD = HObjZus3
		Feldinhalt = HObjKBezZus3 & Space(1) & FunNumDru73(HNumD)
		LstObj1Anzeige.Items.Add(Feldinhalt)

        HNumD = HObjZus4
        Feldinhalt = HObjKBezZus4 & Space(1) & FunNumDru73(HNumD)
        LstObj1Anzeige.Items.Add(Feldinhalt)

        HNumD = HObjZus5
        Feldinhalt = HObjKBezZus5 & Space(1) & FunNumDru73(HNumD)
        LstObj1Anzeige.Items.Add(Feldinhalt)

        HNumD = HObjZus6
        Feldinhalt = HObjKBezZus6 & Space(1) & FunNumDru73(HNumD)
        LstObj1Anzeige.Items.Add(Feldinhalt)

        HNumD = HObjZus7
        Feldinhalt = HObjKBezZus7 & Space(1) & FunNumDru73(HNumD)
        LstObj1Anzeige.Items.Add(Feldinhalt)

		
		Exit Sub
		
' Only reached through On Error. Err.Erl holds the last numbered line before the error, and it is
' 0 where no line numbers exist. FileClose() with no argument closes every open file, and End then
' stops the whole program.
SubObjAnzLstAufbau_Error: 
		
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubObjAnzLstAufbau, Haus Nr. " & HUebergabeObjNr & vbNewLine & "Fehlerzeile = " & Err.Erl
		SubFehlerMeldung()
		'UPGRADE_WARNING: Close wurde aktualisiert auf FileClose. Klicken Sie hier für weitere Informationen: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		FileClose()
		End
		
	End Sub
	
    Private Sub H5PObjAnz_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        On Error GoTo H5PObjAnz_KeyPress_Error

        ' Escape (27) does nothing. Enter (13) is cleared and marked handled so the control does
        ' not process it, and a TAB is sent instead to move focus to the next control.
        Select Case Asc(eventArgs.KeyChar)
            Case 27
                '----------------------------------------------------------------
            Case 13
                eventArgs.KeyChar = Chr(0)
                eventArgs.Handled = True
                SendKeys.Send("{TAB}")
        End Select


        ' Skips the error block. Without this jump, normal flow would fall into the handler and
        ' end the program.
        GoTo H5PObjAnz_KeyPress_EXIT
H5PObjAnz_KeyPress_Error:

        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        'UPGRADE_WARNING: Close wurde aktualisiert auf FileClose. Klicken Sie hier für weitere Informationen: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
        FileClose()
        End
H5PObjAnz_KeyPress_EXIT:

    End Sub

    ''' <summary>
    ''' The order matters: layout comes first, then the empty-house check, then the list is filled.
    ''' </summary>
    Private Sub H5PObj1Anz_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        On Error GoTo H5PObj1Anz_Error

        Me.ForeColor = HausMStart.ForeColor
        Me.BackColor = HausMStart.BackColor
        ' The width is the main form's width divided by 1.2. For example, 1200 gives 1000. The
        ' height is the main form's height reduced by HH120.
        Me.Width = CInt(HausMStart.Width / 1.2)
        Me.Height = HausMStart.Height - HH120
        ' Places the form at HW140/HH60 and keeps the size computed above.
        Me.SetBounds(HW140, HH60, Me.Width, Me.Height)

        ' Lets the form see key presses before its controls do, which the KeyPress handler needs
        ' for its Enter-to-Tab step.
        Me.KeyPreview = True

        SubBsFelderAkt()

        HProgBez = "HausM.3.0 "
        ' HProgBez must be set before this call, and the title is then read from
        ' HMeTextProgBezAnw.
        SubMeTextProgBezAnw()
        Me.Text = HMeTextProgBezAnw
        Me.Icon = HausMStart.Icon

        Me.MenuStrip1.Left = HausMStart.MenuStrip1.Left
        Me.MenuStrip1.Top = HausMStart.MenuStrip1.Top
        Me.MenuStrip1.Height = HausMStart.MenuStrip1.Height
        ' Both labels and the list copy this width, so changing it changes all four controls.
        Me.MenuStrip1.Width = Me.Width - HW24

        Me.LblObj1AnzUeb1.Left = 0
        ' The heading sits HH6 below the menu strip. The second heading sits directly under it,
        ' and the list sits directly under the second heading.
        Me.LblObj1AnzUeb1.Top = Me.MenuStrip1.Top + Me.MenuStrip1.Height + HH6
        Me.LblObj1AnzUeb1.Height = HH24
        Me.LblObj1AnzUeb1.Width = Me.MenuStrip1.Width
        Me.LblObj1AnzUeb1.BackColor = HausMStart.LblUeb1.BackColor
        Me.LblObj1AnzUeb1.ForeColor = HausMStart.LblUeb1.ForeColor
        ' The number printed here comes from HUebergabeObjNr, which the caller sets before the
        ' form is shown.
        Me.LblObj1AnzUeb1.Text = "Kurze Anzeige der Stammdaten für das Haus Nr. " & HUebergabeObjNr.ToString

        Me.LblObj1AnzUeb2.Left = 0
        Me.LblObj1AnzUeb2.Top = Me.LblObj1AnzUeb1.Top + Me.LblObj1AnzUeb1.Height
        Me.LblObj1AnzUeb2.Height = Me.LblObj1AnzUeb1.Height
        Me.LblObj1AnzUeb2.Width = Me.LblObj1AnzUeb1.Width
        Me.LblObj1AnzUeb2.BackColor = Me.LblObj1AnzUeb1.BackColor
        Me.LblObj1AnzUeb2.ForeColor = Me.LblObj1AnzUeb1.ForeColor
        Me.LblObj1AnzUeb2.Text = "Den vollständigen Bildschirm finden Sie im Programm >" + HausMStart.MnuSt.Text + _
            "/ " + HausMStart.MnuStObj.Text + "<"

        Me.LstObj1Anzeige.Left = 0
        Me.LstObj1Anzeige.Top = Me.LblObj1AnzUeb2.Top + Me.LblObj1AnzUeb2.Height
        ' The list height comes from the form height minus HH150, not from the list's own Top
        ' position.
        Me.LstObj1Anzeige.Height = Me.Height - HH150
        Me.LstObj1Anzeige.Width = Me.LblObj1AnzUeb1.Width

        ' With no houses on the main form, the form still opens but the list stays empty.
        If HausMStart.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & _
                   " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Exclamation, "HausM.3.0 ")
            Exit Sub
        End If

        SubObjAnzLstAufbau()

        ' Jumps past the error block so a successful load does not end the program.
        GoTo H5PObj1Anz_EXIT
H5PObj1Anz_Error:

        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        'UPGRADE_WARNING: Close wurde aktualisiert auf FileClose. Klicken Sie hier für weitere Informationen: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
        FileClose()
        End
H5PObj1Anz_EXIT:

    End Sub

	''' <summary>
	''' Closes all open files, then closes the form, which raises FormClosing.
	''' </summary>
	Public Sub MnuObj1AnzEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuObj1AnzEnde.Click
		'UPGRADE_WARNING: Close wurde aktualisiert auf FileClose. Klicken Sie hier für weitere Informationen: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		FileClose()
		Me.Close()
	End Sub
	
	''' <summary>
	''' HAufrufObj1Anz names the calling form. Only the form named in it is re-enabled.
	''' </summary>
	Private Sub H5PObj1Anz_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		On Error GoTo H5PObj1Anz_FormClosing_Error

        Select Case HAufrufObj1Anz
            Case "Start"
                '---------------------------------------------------------------------------
                HausMStart.Enabled = True
                HausMStart.MnuAnzStObj.Visible = False
                HausMStart.MnuAnzStObj.Visible = True
            Case "Eht1"
                '---------------------------------------------------------------------------
                H5PEht1.Enabled = True
                H5PEht1.MnuAnzStObj.Visible = False
                H5PEht1.MnuAnzStObj.Visible = True
            Case "AnzSt"
                '---------------------------------------------------------------------------
                H5PAnzSt.Enabled = True
                H5PAnzSt.MnuAnzStObj.Visible = False
                H5PAnzSt.MnuAnzStObj.Visible = True
            Case "TermigO" 'Dateneinträge Haus
                '---------------------------------------------------------------------------
                H5PTermigO.Enabled = True
                H5PTermigO.MnuAnzStObj.Visible = False
                H5PTermigO.MnuAnzStObj.Visible = True
            Case "WordgO"
                '---------------------------------------------------------------------------
                H5PWordgO.Enabled = True
                H5PWordgO.MnuAnzStObj.Visible = False
                H5PWordgO.MnuAnzStObj.Visible = True
            Case "Zahl"
                '---------------------------------------------------------------------------
                H5PZahl.Enabled = True
                H5PZahl.MnuAnzStObj.Visible = False
                H5PZahl.MnuAnzStObj.Visible = True
            Case "BuLoe"
                '---------------------------------------------------------------------------
                H5PBuLoe.Enabled = True
                H5PBuLoe.MnuAnzStObj.Visible = False
                H5PBuLoe.MnuAnzStObj.Visible = True
            Case "JourHaus"
                '---------------------------------------------------------------------------
                H5PJourHaus.Enabled = True
                H5PJourHaus.MnuAnzStObj.Visible = False
                H5PJourHaus.MnuAnzStObj.Visible = True
            Case "Einz"
                '---------------------------------------------------------------------------
                H5PEinz.Enabled = True
                H5PEinz.MnuAnzStObj.Visible = False
                H5PEinz.MnuAnzStObj.Visible = True
            Case "EinUeb"
                '---------------------------------------------------------------------------
                H5PEinUeb.Enabled = True
                H5PEinUeb.MnuAnzStObj.Visible = False
                H5PEinUeb.MnuAnzStObj.Visible = True
            Case "ObjAu"
                '---------------------------------------------------------------------------
                H5PObjAu.Enabled = True
                H5PObjAu.MnuAnzStObj.Visible = False
                H5PObjAu.MnuAnzStObj.Visible = True
            Case "VorSt"
                '---------------------------------------------------------------------------
                H5PVorSt.Enabled = True
                H5PVorSt.MnuAnzStObj.Visible = False
                H5PVorSt.MnuAnzStObj.Visible = True
            Case "MwSt"
                '---------------------------------------------------------------------------
                H5PMwSt.Enabled = True
                H5PMwSt.MnuAnzStObj.Visible = False
                H5PMwSt.MnuAnzStObj.Visible = True
            Case "ManA"
                '---------------------------------------------------------------------------
                H5PManA.Enabled = True
                H5PManA.MnuAnzStObj.Visible = False
                H5PManA.MnuAnzStObj.Visible = True
            Case "Abr1"
                '---------------------------------------------------------------------------
                H5PAbr1.Enabled = True
                H5PAbr1.MnuAnzStObj.Visible = False
                H5PAbr1.MnuAnzStObj.Visible = True
            Case "Abr4"
                '---------------------------------------------------------------------------
                H5PAbr4.Enabled = True
                H5PAbr4.MnuAnzStObj.Visible = False
                H5PAbr4.MnuAnzStObj.Visible = True
            ' An unknown value shows the message and re-enables no form. Because e.Cancel is not
            ' set, the form still closes.
            Case Else
                '---------------------------------------------------------------------------
                MsgBox("Fehler:falsche Vorgabe für H5PObj1Anz, Vorgabe = " & HAufrufObj1Anz, MsgBoxStyle.Critical, HProgBez)
                Exit Sub
        End Select

        Exit Sub

H5PObj1Anz_FormClosing_Error:

        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        'UPGRADE_WARNING: Close wurde aktualisiert auf FileClose. Klicken Sie hier für weitere Informationen: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
        FileClose()
        End
	End Sub
End Class
