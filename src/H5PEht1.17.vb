Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

#Region "Felder Enter / Leave"

    ''' <summary>
    ''' Entering a text field highlights it and trims its blanks, as the other Enter handlers of
    ''' this form do.
    ''' </summary>
    Private Sub TxtEht1Feld_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0Name2.Enter, TxtEht1Tab0Str.Enter, TxtEht1Tab0PLZ.Enter, TxtEht1Tab0Ort.Enter, TxtEht1Tab0Tele1.Enter, TxtEht1Tab0Tele2.Enter, TxtEht1Tab2Z1Nr.Enter, TxtEht1Tab2Z2Nr.Enter, TxtEht1Tab2Z4Nr.Enter, TxtEht1Tab2Z5Nr.Enter
        ' CType throws if sender is not a TextBox. Every event listed in Handles comes from a text
        ' box, so this cast holds for all of them.
        Dim Txt As TextBox = CType(sender, TextBox)
        Txt.BackColor = HausMStart.LblColorEnter.BackColor
        ' Trimming on entry removes leading and trailing blanks, so padded stored values are
        ' edited without them.
        Txt.Text = Trim(Txt.Text)
    End Sub

    ''' <summary>
    ''' A meter reading is written back with 3 decimals (not a number gives 0), and the consumption
    ''' of the rows is shown again.
    ''' </summary>
    Private Sub TxtEht1Tab2Zaehler_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z1Anf.Leave, TxtEht1Tab2Z1End.Leave, TxtEht1Tab2Z2Anf.Leave, TxtEht1Tab2Z2End.Leave, TxtEht1Tab2Z3Anf.Leave, TxtEht1Tab2Z3End.Leave, TxtEht1Tab2Z4Anf.Leave, TxtEht1Tab2Z4End.Leave, TxtEht1Tab2Z5Anf.Leave, TxtEht1Tab2Z5End.Leave
        ' The colour comes from a label on HausMStart, the same source the Enter handler uses for
        ' its highlight, so leaving a field returns it to the form's normal field colour.
        Dim Txt As TextBox = CType(sender, TextBox)
        Txt.BackColor = HausMStart.LblColorLeave.BackColor
        ' IsNumeric and CDec follow the current culture. Text that is not a number, such as "abc"
        ' or an empty field, becomes 0 and is written back as FunNumDru73(0).
        If IsNumeric(Txt.Text) Then
            ' HNumD is a shared scratch field. Each Leave handler and each print helper overwrites
            ' it, so it holds no value worth keeping between calls.
            HNumD = CDec(Txt.Text)
        Else
            HNumD = 0
        End If
        Txt.Text = FunNumDru73(HNumD)
        ' The consumption display is refreshed after any start or end reading of any of the five
        ' meters, once the field has been rewritten.
        SubEht1Tab2VerbrauchAnzeigen()
    End Sub

    ''' <summary>
    ''' A number of persons is written back with 2 decimals; not a number gives 0.
    ''' </summary>
    Private Sub TxtEht1Tab3PersAnz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1aAnz.Leave, TxtEht1Tab3Pers1bAnz.Leave, TxtEht1Tab3Pers1cAnz.Leave, TxtEht1Tab3Pers2aAnz.Leave, TxtEht1Tab3Pers2bAnz.Leave, TxtEht1Tab3Pers2cAnz.Leave, TxtEht1Tab3Pers3aAnz.Leave, TxtEht1Tab3Pers3bAnz.Leave, TxtEht1Tab3Pers3cAnz.Leave
        Dim Txt As TextBox = CType(sender, TextBox)
        Txt.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(Txt.Text) Then
            HNumD = CDec(Txt.Text)
        Else
            HNumD = 0
        End If
        ' Only the formatter differs from the meter handler: FunNumDru22 instead of FunNumDru73.
        ' No sum or display is refreshed after a number of persons.
        Txt.Text = FunNumDru22(HNumD)
    End Sub

    ''' <summary>
    ''' An extra key is written back with 3 decimals, as in the house master data; not a number
    ''' gives 0.
    ''' </summary>
    Private Sub TxtEht1Tab4Zus_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus1.Leave, TxtEht1Tab4Zus2.Leave, TxtEht1Tab4Zus3.Leave, TxtEht1Tab4Zus4.Leave, TxtEht1Tab4Zus5.Leave, TxtEht1Tab4Zus6.Leave, TxtEht1Tab4Zus7.Leave
        Dim Txt As TextBox = CType(sender, TextBox)
        Txt.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(Txt.Text) Then
            HNumD = CDec(Txt.Text)
        Else
            HNumD = 0
        End If
        ' The same 3-decimal formatter is used when these keys are printed, so screen and print
        ' match.
        Txt.Text = FunNumDru73(HNumD)
    End Sub

#End Region

#Region "Mieter drucken"

    Private Sub SeiteEinrichten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        ' Versand-Randleisten eingeben, Angaben in der Systemdatei 6 speichern
70:     On Error GoTo Fehler
        ' System file 6 is opened and its stored values are read first, so HSysDruRand* holds the
        ' saved margins before they are handed to the dialog.
        SubSys6Open()
        SubSys6GetH()
        PageSetupDialog1.Document = PrintDocument1
        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        ' With EnableMetric the dialog shows cm to the user, while PageSettings.Margins itself
        ' stays in hundredths of an inch.
        PageSetupDialog1.EnableMetric = True        ' in cm

        ' The margins are stored in mm, the dialog works in hundredths of an inch.
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = HSysDruRandLinks * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = HSysDruRandRechts * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = HSysDruRandUnten * 3.937007874015748
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = HSysDruRandOben * 3.937007874015748

80:     If PageSetupDialog1.ShowDialog = DialogResult.OK Then
            ' Going back, hundredths × 0.254 = mm, and the result is again stored as an Integer:
            ' 79 × 0.254 = 20.066 becomes 20, so a margin survives the round trip.
            PageSetupDialog1.PageSettings.Margins.Left = PageSetupDialog1.PageSettings.Margins.Left * 0.254
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left
            PageSetupDialog1.PageSettings.Margins.Right = PageSetupDialog1.PageSettings.Margins.Right * 0.254
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right
            PageSetupDialog1.PageSettings.Margins.Bottom = PageSetupDialog1.PageSettings.Margins.Bottom * 0.254
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom
            PageSetupDialog1.PageSettings.Margins.Top = PageSetupDialog1.PageSettings.Margins.Top * 0.254
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top
            ' The margins are written back only after OK. On Cancel the file keeps its old values.
            SubSys6PutH()
        End If

        ' Only system file 6 is closed here, on both the OK and the Cancel path. Other files
        ' opened elsewhere stay open.
        FileClose(DNr6Sys)
        ' Exit Sub keeps normal runs from falling into the Fehler block below.
        Exit Sub

Fehler:
        ' Err.Erl names the last numeric label passed (70 or 80), which tells whether the failure
        ' came before or after the dialog.
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SeiteEinrichten !" & vbNewLine & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

    Private Sub DruckerSchrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DruckerSchrift.Click
        ' "DS" is passed to the modeless font dialog through this shared field.
        HComDia1 = "DS"
        H5PComDia1.Show()
    End Sub

    ''' <summary>
    ''' Every preview and print starts at page 1 with the tenant selected in the list, read again
    ''' from the file, so the page shows the stored data. Without a selected tenant nothing is
    ''' printed.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
120:    Try
            ' SZ is the page counter that PrintPage increments. Resetting it here makes each
            ' preview or print start at "Seite 1".
            SZ = 0
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("In der Anzeige der Mieter fehlt die Markierung für einen Mieter !", MsgBoxStyle.Critical, HProgBez)
                ' e.Cancel = True stops the print job before PrintPage runs, so no page with stale
                ' tenant data is drawn.
                e.Cancel = True
                Exit Sub
            End If
            ' The record number is taken from the last column of the selected row. If that text is
            ' not numeric, CInt throws and the Catch block stops the program.
            HText1 = ListViewEhtNr.SelectedItems(0).SubItems(ListViewEhtNr.Columns.Count - 1).Text
            HEhtSatzNr = CInt(HText1)
            ' The file is opened, record HEhtSatzNr is read into the HEht* fields, and the file is
            ' closed again. PrintPage prints only from those fields.
            SubEhtOpen()
            SubEhtGetH()
            FileClose(DNr6Eht)
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.BeginPrint !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' One page with the master data of the tenant, the fields the short display of a tenant
    ''' (H5PEhtAnz) lists: captions at the left margin, values 60 mm to the right, in mm like the
    ''' other print routines.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim DruckFontfett, DruckFontmager As Font

        On Error GoTo Fehler
20:     PrintDocument1.DefaultPageSettings.Landscape = False
        ' The shared landscape flag is set to False before SubDruVorbereitung runs, matching the
        ' portrait setting on the document just above.
        HDruckenLandscape = False
        SubDruVorbereitung()
        ' With the page unit in millimetres, every position below, including HSysDruRandLinks + 60
        ' and the 0.3 pen width, is measured in mm.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        ' Both fonts are built from labels on HausMStart, so a font chosen through the font dialog
        ' applies to this print.
        DruckFontfett = New Font(HausMStart.LblDruSchriftFontBold.Font.Name, HausMStart.LblDruSchriftFontBold.Font.Size,
                                 HausMStart.LblDruSchriftFontBold.Font.Style)
        DruckFontmager = New Font(HausMStart.LblDruSchriftFontStandard.Font.Name, HausMStart.LblDruSchriftFontStandard.Font.Size,
                                  HausMStart.LblDruSchriftFontStandard.Font.Style)

        ' Überschrift: Programm und Haus, rechts Tagesdatum und Seite
30:     HTextUeb1 = HausMStart.MnuStEht.Text & "," & Space(1) & "Haus Nr. " & CStr(H6ObjNr) & Space(1) & Trim(HObjStr)
        e.Graphics.DrawString(HTextUeb1, DruckFontfett, System.Drawing.Brushes.Black, XPos, YPos)
        e.Graphics.DrawString(HTagesDatumTTMMJJJJ, DruckFontmager, System.Drawing.Brushes.Black, XPosDatumSeite, YPos)
        YPos = YPos + HDruZeilenhoehe
        ' SZ goes from 0 to 1 for this single page. HasMorePages is never set, so it keeps its
        ' default False and the print ends after one page.
        SZ = SZ + 1
        e.Graphics.DrawString("Seite " & CStr(SZ), DruckFontmager, System.Drawing.Brushes.Black, XPosDatumSeite, YPos)
        YPos = YPos + HDruZeilenhoehe + 2
        ' A rule spanning HDruBlattWeiteGes separates the heading from the data, then one further
        ' mm is added before the first data line.
        e.Graphics.DrawLine(New Pen(System.Drawing.Color.Black, 0.3F), XPos, YPos, XPos + HDruBlattWeiteGes, YPos)
        YPos = YPos + 1

        ' Allgemein
40:     SubDruAnschriftWohBilden()
        HText1 = vbNullString
        ' The index is checked against the combo's item count. A stored HEhtArt outside 0 to Count
        ' − 1 leaves the type empty instead of throwing.
        If HEhtArt >= 0 And HEhtArt < CboEht1Tab0EhtArt.Items.Count Then HText1 = CboEht1Tab0EhtArt.Items(HEhtArt).ToString
        If HEhtLeerJN = True Then
            ' The captions of the radio buttons are printed instead of True/False, so the page
            ' uses the same words as the form.
            HText1 = HText1 & ", " & Trim(LblEht1Tab0LeerJN.Text) & " = " & RadioEht1Tab0LeerJ.Text
        Else
            HText1 = HText1 & ", " & Trim(LblEht1Tab0LeerJN.Text) & " = " & RadioEht1Tab0LeerN.Text
        End If
        ' The tenant number is printed bold as the two parts joined by "/", e.g. HEhtNr1 = 5 and
        ' HEhtNr2 = 2 gives "5/2", followed by the alpha code.
        SubEht1DruZeile(e, DruckFontfett, "Mieter Nr.", CStr(HEhtNr1) & "/" & CStr(HEhtNr2) & Space(1) & Trim(HEhtAlphaCode))
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab0Lage.Text, Trim(HEhtLage) & Space(3) & HText1)
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab0Name1.Text, HDruAnschriftLi1)
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab0Name2.Text, HDruAnschriftLi2)
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab0Str.Text, HDruAnschriftLi3)
        SubEht1DruZeile(e, DruckFontmager, "Land / PLZ / Ort", HDruAnschriftLi4)
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab0Anrede1.Text, Trim(HEhtAnrede1))
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab0Anrede2.Text, Trim(HEhtAnrede2))
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab0Tele12.Text, Trim(HEhtTele1) & Space(3) & Trim(HEhtTele2))
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab0Handy12.Text, Trim(HEhtHandy1) & Space(3) & Trim(HEhtHandy2))
        SubEht1DruZeile(e, DruckFontmager, "E-Mail 1 / E-Mail 2", Trim(HEhtEMail1) & Space(3) & Trim(HEhtEMail2))
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab0Code.Text, Trim(HEhtAlphaCode))
        ' The date labels read "Mieter ab/bis" or "Leerstand ab/bis" after the radio buttons.
        SubEht1DruZeile(e, DruckFontmager, Trim(LblEht1Tab0VBeg.Text) & " / " & Trim(LblEht1Tab0VEnd.Text), HEhtVBeg & Space(3) & HEhtVEnd)
        ' A note line is printed only when the note or its date is not blank, so empty notes take
        ' no space on the page.
        If Trim(HEhtBem1) <> "" Or Trim(HEhtTermi1) <> "" Then
            SubEht1DruZeile(e, DruckFontmager, LblEht1Tab0Bem1.Text, Trim(HEhtBem1) & Space(3) & HEhtTermi1)
        End If
        If Trim(HEhtBem2) <> "" Or Trim(HEhtTermi2) <> "" Then
            SubEht1DruZeile(e, DruckFontmager, LblEht1Tab0Bem2.Text, Trim(HEhtBem2) & Space(3) & HEhtTermi2)
        End If

        ' Verteilerschlüssel
50:     YPos = YPos + HDruZeilenhoehe
        ' Each value is copied into HNumD before formatting, because the formatters are called
        ' with that shared field.
        HNumD = HEhtEhtAnz
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab2EhtAnz.Text, FunNumDru72(HNumD))
        HNumD = HEhtQM
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab2QM.Text, FunNumDru72(HNumD))
        HNumD = HEhtNFl
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab2NFl.Text, FunNumDru72(HNumD))
        HNumD = HEhtGarAnz
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab2GarAnz.Text, FunNumDru72(HNumD))
        HNumD = HEhtStpAnz
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab2StpAnz.Text, FunNumDru72(HNumD))
        HNumD = HEhtProz1
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab2Proz1.Text, FunNumDru72(HNumD))
        HNumD = HEhtProz2
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab2Proz2.Text, FunNumDru72(HNumD))

        ' Zähler mit Bezeichnung aus den Haus-Stammdaten
60:     YPos = YPos + HDruZeilenhoehe
        ' The meter captions come from the house master data, so the printed names follow what is
        ' set for the house, not the form's labels.
        SubEht1DruZeile(e, DruckFontmager, HObjKBezZ1, FunEht1DruZaehler(HEhtZ1Nr, HEhtZ1Anf, HEhtZ1End))
        SubEht1DruZeile(e, DruckFontmager, HObjKBezZ2, FunEht1DruZaehler(HEhtZ2Nr, HEhtZ2Anf, HEhtZ2End))
        SubEht1DruZeile(e, DruckFontmager, HObjKBezZ3, FunEht1DruZaehler(HEhtZ3Nr, HEhtZ3Anf, HEhtZ3End))
        SubEht1DruZeile(e, DruckFontmager, HObjKBezZ4, FunEht1DruZaehler(HEhtZ4Nr, HEhtZ4Anf, HEhtZ4End))
        SubEht1DruZeile(e, DruckFontmager, HObjKBezZ5, FunEht1DruZaehler(HEhtZ5Nr, HEhtZ5Anf, HEhtZ5End))

        ' Personenschlüssel
70:     YPos = YPos + HDruZeilenhoehe
        ' For the first row of each person key, the caption comes from that key's heading label.
        ' The b and c rows use their own row labels.
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab3UebPers1Schl.Text, FunEht1DruPers(HEhtPers1aAnz, HEhtPers1aBeg, HEhtPers1aEnd))
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab3Pers1bAnz.Text, FunEht1DruPers(HEhtPers1bAnz, HEhtPers1bBeg, HEhtPers1bEnd))
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab3Pers1cAnz.Text, FunEht1DruPers(HEhtPers1cAnz, HEhtPers1cBeg, HEhtPers1cEnd))
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab3UebPers2Schl.Text, FunEht1DruPers(HEhtPers2aAnz, HEhtPers2aBeg, HEhtPers2aEnd))
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab3Pers2bAnz.Text, FunEht1DruPers(HEhtPers2bAnz, HEhtPers2bBeg, HEhtPers2bEnd))
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab3Pers2cAnz.Text, FunEht1DruPers(HEhtPers2cAnz, HEhtPers2cBeg, HEhtPers2cEnd))
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab3UebPers3Schl.Text, FunEht1DruPers(HEhtPers3aAnz, HEhtPers3aBeg, HEhtPers3aEnd))
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab3Pers3bAnz.Text, FunEht1DruPers(HEhtPers3bAnz, HEhtPers3bBeg, HEhtPers3bEnd))
        SubEht1DruZeile(e, DruckFontmager, LblEht1Tab3Pers3cAnz.Text, FunEht1DruPers(HEhtPers3cAnz, HEhtPers3cBeg, HEhtPers3cEnd))

        ' Zusatzschlüssel mit Bezeichnung aus den Haus-Stammdaten
80:     YPos = YPos + HDruZeilenhoehe
        ' The extra keys use the same 3-decimal formatter as the Leave handler for these fields.
        HNumD = HEhtZus1
        SubEht1DruZeile(e, DruckFontmager, HObjKBezZus1, FunNumDru73(HNumD))
        HNumD = HEhtZus2
        SubEht1DruZeile(e, DruckFontmager, HObjKBezZus2, FunNumDru73(HNumD))
        HNumD = HEhtZus3
        SubEht1DruZeile(e, DruckFontmager, HObjKBezZus3, FunNumDru73(HNumD))
        HNumD = HEhtZus4
        SubEht1DruZeile(e, DruckFontmager, HObjKBezZus4, FunNumDru73(HNumD))
        HNumD = HEhtZus5
        SubEht1DruZeile(e, DruckFontmager, HObjKBezZus5, FunNumDru73(HNumD))
        HNumD = HEhtZus6
        SubEht1DruZeile(e, DruckFontmager, HObjKBezZus6, FunNumDru73(HNumD))
        HNumD = HEhtZus7
        SubEht1DruZeile(e, DruckFontmager, HObjKBezZus7, FunNumDru73(HNumD))

        ' Exit Sub keeps a page that printed normally from running into the Fehler block.
        Exit Sub                    ' Ende der internen Druckroutine

Fehler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.PrintPage, Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' One print line: caption at the left margin, value 60 mm to the right, then one line down.
    ''' </summary>
    Private Sub SubEht1DruZeile(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal DruckFont As Font, ByVal HBez As String, ByVal HWert As String)
        ' X is HSysDruRandLinks, the left margin from system file 6, in mm because of the page
        ' unit set above.
        e.Graphics.DrawString(Trim(HBez), DruckFont, System.Drawing.Brushes.Black, HSysDruRandLinks, YPos)
        e.Graphics.DrawString(HWert, DruckFont, System.Drawing.Brushes.Black, HSysDruRandLinks + 60, YPos)
        ' YPos is shared and advances by HDruZeilenhoehe on each call, so lines appear in exactly
        ' the order of the calls.
        YPos = YPos + HDruZeilenhoehe
    End Sub

    ''' <summary>
    ''' For example, HAnf 100 and HEnd 150.5 give a consumption of 50.5. If HEnd is 0 or negative,
    ''' the consumption part is left out and only number and readings are printed.
    ''' </summary>
    Private Function FunEht1DruZaehler(ByVal HNr As String, ByVal HAnf As Decimal, ByVal HEnd As Decimal) As String
        ' Meter number, readings and consumption (only once an end reading is given).
        HNumD = HAnf
        ' The captions for start, end and consumption come from the tab 2 headings, so print and
        ' form use the same words.
        FunEht1DruZaehler = Trim(HNr) & Space(3) & Trim(LblEht1Tab2UebZ15Anf.Text) & " = " & Trim(FunNumDru73(HNumD))
        HNumD = HEnd
        FunEht1DruZaehler = FunEht1DruZaehler & Space(3) & Trim(LblEht1Tab2UebZ15End.Text) & " = " & Trim(FunNumDru73(HNumD))
        If HEnd > 0 Then
            HNumD = HEnd - HAnf
            FunEht1DruZaehler = FunEht1DruZaehler & Space(3) & Trim(LblEht1Tab2UebZ15Verbrauch.Text) & " = " & Trim(FunNumDru73(HNumD))
        End If
    End Function

    Private Function FunEht1DruPers(ByVal HAnz As Decimal, ByVal HBeg As String, ByVal HEnd As String) As String
        HNumD = HAnz
        ' HBeg and HEnd are printed as stored. An empty end date leaves "bis" with nothing after
        ' it, which, by the tab 3 help text, means open-ended.
        FunEht1DruPers = FunNumDru22(HNumD) & Space(3) & "von " & HBeg & " bis " & HEnd
    End Function

#End Region

End Class
