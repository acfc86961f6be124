''' <summary>
''' Shows a read-only summary of one tenant's master data ("Stammdaten des Mieters") in a list box,
''' built entirely from shared H-prefixed fields and from the start form HausMStart. On Load the
''' form copies colors, size and fonts from HausMStart, stacks the menu, two heading labels and the
''' list box from top to bottom, and only then fills the list through SubEhtAnzLstAufbau. KeyPreview
''' sends keystrokes to the form-level KeyPress handler, which turns Enter into Tab. On closing,
''' HAufrufEhtAnz selects which of five forms is enabled again. Each Try block here reports an
''' exception and then ends the whole program.
''' </summary>
Friend Class H5PEhtAnz

    ''' <summary>
    ''' Called from Load before the controls are sized, so labels and menu take their fonts from
    ''' HausMStart's sample labels and menu rather than from the designer.
    ''' </summary>
    Private Sub SubEhtAnzBsFelderAkt()

        'Backcolor für das Formular
        Me.BackColor = HausMStart.BackColor

        'Schrift FONT aus dem Formular HausMStart holen
        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font

        ' The first heading uses the field font, while the second heading takes the start form's
        ' menu font.
        LblEhtAnzUeb1.Font = HausMStart.LblBsFontFelder.Font

        LblEhtAnzUeb2.Font = HausMStart.MenuStrip1.Font

    End Sub 'Ende der Sub subEhtAnzBsFelderAkt

    '--------------
    Private Sub SubEhtAnzLstAufbau()

        '-----Fehlerbehandlung einschalten Teil 1---------
122:
        ' Fills LstEhtAnzeige one line per Items.Add, reading only shared fields, so those fields
        ' must already hold the tenant to show; the list is never cleared here, which is why Load
        ' calls this exactly once.
        Try
            '-------------------------------------------------

            Dim xx As String
            '-----------
            'Mieternummer aus der Call-Line
            '-----------
            Me.LblEhtAnzUeb1.Text = "Kurze Anzeige der Stammdaten des Mieters " & (HEhtNr1) & "/" & (HEhtNr2) & Space(1) & (HEhtAlphaCode)

            '---------------ANFANG------
            xx = "Mieter Nr.      " & (HEhtNr1) & "/" & (HEhtNr2) & Space(1)
            ' The string xx is reused for every line: each block rebuilds it, then appends it as a
            ' new list item.
            Me.LstEhtAnzeige.Items.Add(xx)
            xx = "Lage            " & (HEhtLage) & " Wohnungsart = "

            ' For 4 or any value outside 0 to 3 no type text is added, so the line reads
            ' "Wohnungsart = " directly followed by the vacancy text.
            Select Case (HEhtArt)
                Case 0
                    xx = xx & "Wohnung "
                Case 1
                    xx = xx & "Garage  "
                Case 2
                    xx = xx & "Stellpl."
                Case 3
                    xx = xx & "Gewerbe "
                Case 4
            End Select
            ' The vacancy flag decides two things: the "Leerstand" text here and, further down,
            ' whether the date range is labelled as vacancy or tenancy.
            If (HEhtLeerJN) Then
                xx = xx & " Leerstand = Ja"
            Else
                xx = xx & " Leerstand = Nein"
            End If

            Me.LstEhtAnzeige.Items.Add(xx)

            xx = "Name 1. Zeile   " & (HEhtName1)
            Me.LstEhtAnzeige.Items.Add(xx)
            xx = "Name 2. Zeile   " & (HEhtName2)
            Me.LstEhtAnzeige.Items.Add(xx)
            xx = "Strasse         " & (HEhtStr)
            Me.LstEhtAnzeige.Items.Add(xx)

            xx = "Land/ PLZ / Ort "

            ' The country goes through the shared HZwAlphaFeld into FunAlphaFeldPruefen; only when
            ' that returns True is the trimmed country plus " - " put before postcode and town.
            HZwAlphaFeld = Trim(HEhtLand)
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                '  Die Ziffer ist TRUE
                xx = xx & (Trim(HEhtLand)) & " - "
            End If

            xx = xx & (HEhtPLZ) & Space(1) & (HEhtOrt)

            Me.LstEhtAnzeige.Items.Add(xx)

            xx = "Anrede 1. Zeile " & (HEhtAnrede1)
            Me.LstEhtAnzeige.Items.Add(xx)
            xx = "Anrede 2. Zeile " & (HEhtAnrede2)
            Me.LstEhtAnzeige.Items.Add(xx)


            ' Phone, mobile and e-mail pairs are trimmed and joined by one space, so an empty
            ' second value just leaves a trailing space.
            xx = "Telefon 1/2     " & Trim(HEhtTele1) & Space(1) & Trim(HEhtTele2)
            Me.LstEhtAnzeige.Items.Add(xx)
            xx = "Handy 1/2       " & Trim(HEhtHandy1) & Space(1) & Trim(HEhtHandy2)
            Me.LstEhtAnzeige.Items.Add(xx)
            xx = "E-Mail 1/2      " & Trim(HEhtEMail1) & Space(1) & Trim(HEhtEMail2)
            Me.LstEhtAnzeige.Items.Add(xx)
            xx = "Alpha-Code      " & (HEhtAlphaCode)
            Me.LstEhtAnzeige.Items.Add(xx)

            ' The same HEhtVBeg/HEhtVEnd dates are shown either way; only the label changes with
            ' the vacancy flag.
            If (HEhtLeerJN) Then
                xx = "Leerstand ab " & (HEhtVBeg) & " bis " & (HEhtVEnd)
                Me.LstEhtAnzeige.Items.Add(xx)
            Else
                xx = "Mieter ab " & (HEhtVBeg) & " bis " & (HEhtVEnd)
                Me.LstEhtAnzeige.Items.Add(xx)
            End If

            ' A remark line is skipped only when both the remark equals exactly 51 spaces and its
            ' date equals exactly 10 spaces; any other content or length counts as filled and is
            ' printed.
            If (HEhtBem1 <> Space(51)) Or (HEhtTermi1 <> Space(10)) Then
                xx = (HEhtBem1) & (HEhtTermi1)
                Me.LstEhtAnzeige.Items.Add(xx)
            End If
            If (HEhtBem2 <> Space(51)) Or (HEhtTermi2 <> Space(10)) Then
                xx = (HEhtBem2) & (HEhtTermi2)
                Me.LstEhtAnzeige.Items.Add(xx)
            End If

            ' A single-space item acts as a blank separator line between groups.
            xx = Space(1)
            Me.LstEhtAnzeige.Items.Add(xx)

            ' Each number is first assigned to the shared HNumD, which is the value handed to the
            ' formatting function; counts, areas and percentages use FunNumDru72.
            HNumD = HEhtEhtAnz
            xx = "Wohnungsanzahl..." & FunNumDru72(HNumD)
            Me.LstEhtAnzeige.Items.Add(xx)
            HNumD = HEhtQM
            xx = "QM-Fläche ......." & FunNumDru72(HNumD)
            Me.LstEhtAnzeige.Items.Add(xx)

            HNumD = HEhtNFl
            xx = "Nutzfläche ......" & FunNumDru72(HNumD)
            Me.LstEhtAnzeige.Items.Add(xx)

            HNumD = HEhtGarAnz
            xx = "Garagenanzahl ..." & FunNumDru72(HNumD)
            Me.LstEhtAnzeige.Items.Add(xx)

            HNumD = HEhtStpAnz
            xx = "Stellplätze Anz. " & FunNumDru72(HNumD)
            Me.LstEhtAnzeige.Items.Add(xx)

            HNumD = HEhtProz1
            xx = "Prozentsatz 1    " & FunNumDru72(HNumD)
            Me.LstEhtAnzeige.Items.Add(xx)
            HNumD = HEhtProz2
            xx = "Prozentsatz 2    " & FunNumDru72(HNumD)
            Me.LstEhtAnzeige.Items.Add(xx)


            xx = Space(1)
            Me.LstEhtAnzeige.Items.Add(xx)


            ' Five meter lines follow the same pattern: caption from HObjKBezZn, meter number,
            ' start and end readings via FunNumDru73.
            xx = HObjKBezZ1 & Space(1) & (HEhtZ1Nr)

            HNumD = HEhtZ1Anf
            xx = xx & " Anfang = " & FunNumDru73(HNumD)
            HNumD = HEhtZ1End
            xx = xx & "Ende = " & FunNumDru73(HNumD)
            ' The difference is appended only when an end reading exists; for example start 1200
            ' and end 1350 append the formatted 150, while end 0 leaves the line after "Ende = ".
            If HEhtZ1End > 0 Then
                HNumD = HEhtZ1End - HEhtZ1Anf
                xx = xx & FunNumDru73(HNumD)
            End If
            Me.LstEhtAnzeige.Items.Add(xx)


            xx = HObjKBezZ2 & Space(1) & (HEhtZ2Nr)

            HNumD = HEhtZ2Anf
            xx = xx & " Anfang = " & FunNumDru73(HNumD)
            HNumD = HEhtZ2End
            xx = xx & "Ende = " & FunNumDru73(HNumD)
            If HEhtZ2End > 0 Then
                HNumD = HEhtZ2End - HEhtZ2Anf
                xx = xx & FunNumDru73(HNumD)
            End If
            Me.LstEhtAnzeige.Items.Add(xx)


            xx = HObjKBezZ3 & Space(1) & (HEhtZ3Nr)

            HNumD = HEhtZ3Anf
            xx = xx & " Anfang = " & FunNumDru73(HNumD)
            HNumD = HEhtZ3End
            xx = xx & "Ende = " & FunNumDru73(HNumD)
            If HEhtZ3End > 0 Then
                HNumD = HEhtZ3End - HEhtZ3Anf
                xx = xx & FunNumDru73(HNumD)
            End If
            Me.LstEhtAnzeige.Items.Add(xx)


            xx = HObjKBezZ4 & Space(1) & (HEhtZ4Nr)

            HNumD = HEhtZ4Anf
            xx = xx & " Anfang = " & FunNumDru73(HNumD)
            HNumD = HEhtZ4End
            xx = xx & "Ende = " & FunNumDru73(HNumD)
            If HEhtZ4End > 0 Then
                HNumD = HEhtZ4End - HEhtZ4Anf
                xx = xx & FunNumDru73(HNumD)
            End If
            Me.LstEhtAnzeige.Items.Add(xx)

            xx = HObjKBezZ5 & Space(1) & (HEhtZ5Nr)
            HNumD = HEhtZ5Anf
            xx = xx & " Anfang = " & FunNumDru73(HNumD)
            HNumD = HEhtZ5End
            xx = xx & "Ende = " & FunNumDru73(HNumD)
            If HEhtZ5End > 0 Then
                HNumD = HEhtZ5End - HEhtZ5Anf
                xx = xx & FunNumDru73(HNumD)
            End If
            Me.LstEhtAnzeige.Items.Add(xx)


            xx = Space(1)
            Me.LstEhtAnzeige.Items.Add(xx)


            ' Three person blocks each show a base count and two changes, each with its own
            ' from/to dates, formatted by FunNumDru22.
            HNumD = HEhtPers1aAnz
            xx = "Personenanzahl 1        " & FunNumDru22(HNumD) & " von " & (HEhtPers1aBeg) & " bis " & (HEhtPers1aEnd)
            Me.LstEhtAnzeige.Items.Add(xx)

            HNumD = HEhtPers1bAnz
            xx = "1. Änderung der Personen" & FunNumDru22(HNumD) & " von " & (HEhtPers1bBeg) & " bis " & (HEhtPers1bEnd)
            Me.LstEhtAnzeige.Items.Add(xx)

            HNumD = HEhtPers1cAnz
            xx = "2. Änderung der Personen" & FunNumDru22(HNumD) & " von " & (HEhtPers1cBeg) & " bis " & (HEhtPers1cEnd)
            Me.LstEhtAnzeige.Items.Add(xx)


            HNumD = HEhtPers2aAnz
            xx = "Personenanzahl 2        " & FunNumDru22(HNumD) & " von " & (HEhtPers2aBeg) & " bis " & (HEhtPers2aEnd)
            Me.LstEhtAnzeige.Items.Add(xx)

            HNumD = HEhtPers2bAnz
            xx = "1. Änderung der Personen" & FunNumDru22(HNumD) & " von " & (HEhtPers2bBeg) & " bis " & (HEhtPers2bEnd)
            Me.LstEhtAnzeige.Items.Add(xx)

            HNumD = HEhtPers2cAnz
            xx = "2. Änderung der Personen" & FunNumDru22(HNumD) & " von " & (HEhtPers2cBeg) & " bis " & (HEhtPers2cEnd)
            Me.LstEhtAnzeige.Items.Add(xx)


            HNumD = HEhtPers3aAnz
            xx = "Personenanzahl 3        " & FunNumDru22(HNumD) & " von " & (HEhtPers3aBeg) & " bis " & (HEhtPers3aEnd)
            Me.LstEhtAnzeige.Items.Add(xx)

            HNumD = HEhtPers3bAnz
            xx = "1. Änderung der Personen" & FunNumDru22(HNumD) & " von " & (HEhtPers3bBeg) & " bis " & (HEhtPers3bEnd)
            Me.LstEhtAnzeige.Items.Add(xx)

            HNumD = HEhtPers3cAnz
            xx = "2. Änderung der Personen" & FunNumDru22(HNumD) & " von " & (HEhtPers3cBeg) & " bis " & (HEhtPers3cEnd)
            Me.LstEhtAnzeige.Items.Add(xx)

            xx = Space(1)
            Me.LstEhtAnzeige.Items.Add(xx)
            ' Seven additional values are grouped three, three and one per line, each preceded by
            ' its caption from HObjKBezZus1 to HObjKBezZus7.
            HNumD = HEhtZus1
            xx = HObjKBezZus1 & Space(1) & FunNumDru73(HNumD)
            HNumD = HEhtZus2
            xx = xx & Space(1) & HObjKBezZus2 & Space(1) & FunNumDru73(HNumD)
            HNumD = HEhtZus3
            xx = xx & Space(1) & HObjKBezZus3 & Space(1) & FunNumDru73(HNumD)
            Me.LstEhtAnzeige.Items.Add(xx)
            HNumD = HEhtZus4
            xx = HObjKBezZus4 & Space(1) & FunNumDru73(HNumD)
            HNumD = HEhtZus5
            xx = xx & Space(1) & HObjKBezZus5 & Space(1) & FunNumDru73(HNumD)
            HNumD = HEhtZus6
            xx = xx & Space(1) & HObjKBezZus6 & Space(1) & FunNumDru73(HNumD)
            Me.LstEhtAnzeige.Items.Add(xx)
            HNumD = HEhtZus7
            xx = HObjKBezZus7 & Space(1) & FunNumDru73(HNumD)
            Me.LstEhtAnzeige.Items.Add(xx)

            '----------------------------------------------------------------

            '-----Fehlerbehandlung einschalten Teil 2--------------
        Catch ex As Exception
            ' The message names this routine and Err.Erl; then SubFehlerMeldung runs, FileClose
            ' without arguments closes every file opened with FileOpen, and End stops the whole
            ' application, not just this form.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                    ".SubEhtAnzLstAufbau ! " & vbNewLine &
                    "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
        '-------------------------------------------------------

    End Sub 'Ende der Sub subEhtAnzLstAufbau
    '-------------

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '
    '
    Private Sub H5PEhtAnz_KeyPress(eventSender As Object, eventArgs As KeyPressEventArgs) Handles Me.KeyPress

        '------------------- Fehlerbehandlung einschalten Teil 1: ----------
122:
        Try
            '-------------------------------------------------------------------

            Select Case Asc(eventArgs.KeyChar)
                ' ESC is matched but nothing is done, so it has no effect here.
                Case 27
                    ' ESC        

                Case 13
                    ' Taste     Enter 
                    ' Bewirken, dass das Ereignis nicht mehrmals ausgelöst wird.
                    eventArgs.KeyChar = ChrW(0)
                    ' Bewirken, dass das Ereignis nicht von anderen                   
                    ' Steuerelemente verarbeitet wird.
                    eventArgs.Handled = True
                    ' Enter is swallowed and replaced by a Tab key press, so focus moves to the
                    ' next control instead of the key reaching the focused control.
                    SendKeys.Send("{TAB}")

            End Select


            '------------------- Fehlerbehandlung einschalten Teil 2   ---------
            '
        Catch ex As Exception
            ' Same handling as in the list builder: report, close all files, end the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                    ".Form.KeyPress !" & vbNewLine &
                    "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
        '-------------------------------------------------------------------

    End Sub 'Ende der Sub H5PEhtAnz_KeyPress                                    

    '------------------------------------------------------------------------------------

    Private Sub H5PEhtAnz_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

        '------------------- Fehlerbehandlung einschalten Teil 1: -----------------------------------
122:
        ' Layout depends on HausMStart being loaded, since colors, sizes, fonts, icon and menu
        ' texts are all read from it.
        Try
            '--------------------------------------------------------------------------------------------

            Me.ForeColor = HausMStart.ForeColor

            'Backcolor für das Formular
            Me.BackColor = HausMStart.BackColor

            'Breite
            Me.Width = (HausMStart.Width / 1.3)

            'Höhe
            Me.Height = HausMStart.Height - HH120

            'Position links oben
            Me.SetBounds(HW140, HH60, Me.Width, Me.Height)


            'Tastatur-Interrupt-Routine des Formulars:
            Me.KeyPreview = True

            ' Fonts are set before any control is measured or positioned below.
            Call SubEhtAnzBsFelderAkt()

            ' HProgBez is set before SubMeTextProgBezAnw runs and HMeTextProgBezAnw is read after
            ' it; HProgBez is also the message box title in FormClosing.
            HProgBez = "HausM.3.0 "
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = HausMStart.Icon

            'Position und Höhe des Menüs wie im Startformular:
            Me.MenuStrip1.Left = HausMStart.MenuStrip1.Left
            ' The menu sits at the same place and height as on the start form, and every later
            ' control is positioned relative to it.
            Me.MenuStrip1.Top = HausMStart.MenuStrip1.Top
            Me.MenuStrip1.Height = HausMStart.MenuStrip1.Height
            '

            Me.MenuStrip1.Width = Me.Width - HW24

            ' Width is derived from the start form: for a start form 1300 wide this form gets 1300
            ' / 1.3 = 1000, and the menu is HW24 narrower.
            Me.LblEhtAnzUeb1.Left = 0
            Me.LblEhtAnzUeb1.Top = Me.MenuStrip1.Top + Me.MenuStrip1.Height + HH6
            Me.LblEhtAnzUeb1.Height = HH24
            Me.LblEhtAnzUeb1.Width = Me.MenuStrip1.Width
            Me.LblEhtAnzUeb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            Me.LblEhtAnzUeb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor

            '***************************************************************
            Me.LblEhtAnzUeb2.Left = 0
            ' Each heading starts where the previous control ends, so changing a height moves
            ' everything below it.
            Me.LblEhtAnzUeb2.Top = Me.LblEhtAnzUeb1.Top + Me.LblEhtAnzUeb1.Height
            Me.LblEhtAnzUeb2.Height = Me.LblEhtAnzUeb1.Height
            Me.LblEhtAnzUeb2.Width = Me.LblEhtAnzUeb1.Width
            ' The hint text is built from the start form's menu captions, so renaming those menu
            ' items changes this text too.
            Me.LblEhtAnzUeb2.Text = "Den vollständigen Bildschirm finden Sie" & " im Programm  " & HausMStart.MnuSt.Text & "/ " & HausMStart.MnuStEht.Text & "<"
            Me.LblEhtAnzUeb2.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            Me.LblEhtAnzUeb2.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            '***************************************************************

            Me.LstEhtAnzeige.Left = 0
            ' The list box starts directly under the second heading and has a fixed height of
            ' HH510.
            Me.LstEhtAnzeige.Top = Me.LblEhtAnzUeb2.Top + Me.LblEhtAnzUeb2.Height
            Me.LstEhtAnzeige.Height = HH510
            Me.LstEhtAnzeige.Width = Me.LblEhtAnzUeb1.Width


            ' The list is filled last, after all controls have their final size and position.
            Call SubEhtAnzLstAufbau()


            '-----Fehlerbehandlung einschalten Teil 2-----------------------------------------------
            '    
        Catch ex As Exception
            ' Any exception during Load ends the program through the same reporting path.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                    ".Load !" & vbNewLine &
                    "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
        '---------------------------------------------------------------------------------------

    End Sub

    '--------------------------------
    Private Sub MnuEhtAnzEnde_Click(sender As Object, e As EventArgs) Handles MnuEhtAnzEnde.Click
        ' All files opened with FileOpen are closed first; Me.Close then raises FormClosing, which
        ' re-enables the matching form.
        FileClose()
        Me.Close()
    End Sub

    Private Sub H5PEhtAnz_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        '-----Fehlerbehandlung einschalten Teil 1----------
120:
        ' Closing is never cancelled here, whatever HAufrufEhtAnz holds.
        Try
            '--------------------------------------------------

            ' 1. Buttonfarbe im Menu richtig setzen

            'Form aktivieren
133:
            ' HAufrufEhtAnz selects the form to re-enable; its MnuAnzEhtStamm item is hidden and
            ' shown again in that order.
            Select Case HAufrufEhtAnz

                Case "Zahl"
                    H5PZahl.Enabled = True
                    H5PZahl.MnuAnzEhtStamm.Visible = False
                    H5PZahl.MnuAnzEhtStamm.Visible = True

                Case "BuLoe"
                    H5PBuLoe.Enabled = True
                    H5PBuLoe.MnuAnzEhtStamm.Visible = False
                    H5PBuLoe.MnuAnzEhtStamm.Visible = True

                Case "Einz"
                    H5PEinz.Enabled = True
                    H5PEinz.MnuAnzEhtStamm.Visible = False
                    H5PEinz.MnuAnzEhtStamm.Visible = True

                Case "ManA"
                    H5PManA.Enabled = True
                    H5PManA.MnuAnzEhtStamm.Visible = False
                    H5PManA.MnuAnzEhtStamm.Visible = True

                Case "Abr4"
                    H5PAbr4.Enabled = True
                    H5PAbr4.MnuAnzEhtStamm.Visible = False
                    H5PAbr4.MnuAnzEhtStamm.Visible = True

                ' An unknown value only shows a critical message with HProgBez as title; no form
                ' is re-enabled and the close still goes on.
                Case Else

                    'Hier komme ich nie hin

                    MsgBox("Fehler:falsche Vorgabe für H5PEhtAnz, Vorgabe = " & HAufrufEhtAnz, MsgBoxStyle.Critical, HProgBez)

            End Select
            '-----------------------------------------------------------------------------------------------


            '-----Fehlerbehandlung einschalten Teil 2---------------------------------------------------
        Catch ex As Exception
            ' An exception while closing also ends the whole program after the report.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                    ".FormClosing" & vbNewLine &
                    "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
        '-------------------------------------------------------------------------------------------

    End Sub

End Class
