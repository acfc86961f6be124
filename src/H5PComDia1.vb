' Opens either a font dialog or a colour dialog, chosen by the code in HComDia1, stores the user's
' choice in shared settings variables and closes the form. Load sets the size and colours and then
' calls the dispatcher, so the dialog appears while the form is still loading. Each branch follows
' the same order: SubSys6Open and SubSys6GetH, then the dialog is set up and shown, and on OK the
' values are copied and SubSys6PutH is called. Afterwards DNr6Sys is closed, the result is applied
' and Me.Close runs. DNr6Sys is closed whether the dialog was confirmed or cancelled.
Option Strict Off
Option Explicit On
Partial Class H5PComDia1
	Inherits System.Windows.Forms.Form

    Private Sub SubComDia1Aufrufe()
        ' An unknown code only shows a message. Me.Close is reached only inside the branch
        ' routines, so this otherwise empty form stays open.
        Select Case HComDia1
            Case "HF" ' Hintergrundfarben für Bildschirm bestimmen
                SubComDia1BsHFarbeEingabe()

            Case "FE" ' Bildschirmschrift für Felder
                SubComDia1BsSchriftFelderEingabe()

            Case "ME" ' Bildschirmschrift für Menüs
                SubComDia1BsSchriftMenusEingabe()

            Case "DS" ' Druckerschrift
                SubComDia1DruSchriftEingabe()

            Case Else
                MsgBox("keine gültige Vorgabe für H5PComDia1 !", MsgBoxStyle.Critical, HProgBez)
        End Select
    End Sub

    Private Sub SubComDia1BsSchriftMenusEingabe()
        ' Unlike the other routines, an error here does not end the program. It shows a message
        ' asking for another font, closes all files and closes only this form.
        On Error GoTo FehlerFnt1BsMenus
30:
        SubSys6Open()
        SubSys6GetH()

        ' MinSize and MaxSize limit the menu font to 8 or 9 points.
        FontDialog1.FontMustExist = True : FontDialog1.MaxSize = 9 : FontDialog1.MinSize = 8
        FontDialog1.ShowHelp = False
        FontDialog1.ShowColor = False
        FontDialog1.ShowEffects = False
        FontDialog1.ShowApply = False
        FontDialog1.FixedPitchOnly = False
        FontDialog1.AllowVerticalFonts = False
        FontDialog1.AllowVectorFonts = False

        ' The dialog starts at the font currently shown on LblBsFontMenus.
        FontDialog1.Font = HausMStart.LblBsFontMenus.Font

        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            HSysBsFontNameMenus = FontDialog1.Font.Name
            ' CDec converts the Single point size to Decimal before storing it.
            HSysBsFontSizeMenus = CDec(FontDialog1.Font.Size)
            HSysBsFontBoldMenus = FontDialog1.Font.Bold
            ' Italic is always stored as False for menus, even if the dialog returned an italic
            ' font.
            HSysBsFontItalicMenus = False
            SubSys6PutH()
        End If
        ' FileClose sits outside the If, so cancelling also closes the settings file.
        FileClose(DNr6Sys)

        ' SubFontBsDruBilden runs whether or not OK was pressed.
        Call SubFontBsDruBilden()

        Me.Close()
        Exit Sub
FehlerFnt1BsMenus:
        HSubFehlerText1 = "Diese Schrift ist nicht zugelassen; wählen Sie eine andere Schrift !"
        SubFehlerMeldung()
        FileClose()
        Me.Close()
    End Sub

    Private Sub SubComDia1DruSchriftEingabe()
        On Error GoTo FehlerFntDruSchrift
222:
        SubSys6Open()
        SubSys6GetH()

        ' The printer font range is 7 to 10 points. Vector fonts are not switched off here, unlike
        ' in the menu dialog.
        FontDialog1.FontMustExist = True : FontDialog1.MaxSize = 10 : FontDialog1.MinSize = 7
        FontDialog1.ShowHelp = False
        FontDialog1.ShowColor = False
        FontDialog1.ShowEffects = False
        FontDialog1.ShowApply = False
        FontDialog1.FixedPitchOnly = False

        FontDialog1.Font = HausMStart.LblDruSchriftFontStandard.Font

        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            HSysDruFontName = FontDialog1.Font.Name
            HSysDruFontSize = FontDialog1.Font.Size
            HSysDruFontBold = FontDialog1.Font.Bold
            HSysDruFontItalic = FontDialog1.Font.Italic
            SubSys6PutH()
        End If
        FileClose(DNr6Sys)

        Call SubFontBsDruBilden()

        Me.Close()
        Exit Sub
FehlerFntDruSchrift:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubComDia1DruSchriftEingabe !" & vbCrLf & "Fehlerzeile = " & Err().Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

    Private Sub SubComDia1BsSchriftFelderEingabe()
        On Error GoTo FehlerCom1BsFelder
123:
        SubSys6Open()
        SubSys6GetH()

        ' The field font range is 8 to 10 points.
        FontDialog1.FontMustExist = True : FontDialog1.MaxSize = 10 : FontDialog1.MinSize = 8
        FontDialog1.ShowHelp = False
        FontDialog1.ShowColor = False
        FontDialog1.ShowEffects = False
        FontDialog1.ShowApply = False
        FontDialog1.FixedPitchOnly = False
        FontDialog1.Font = HausMStart.LblBsFontFelder.Font

        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            HSysBsFontNameFelder = FontDialog1.Font.Name
            HSysBsFontSizeFelder = FontDialog1.Font.Size
            HSysBsFontBoldFelder = FontDialog1.Font.Bold
            HSysBsFontItalicFelder = FontDialog1.Font.Italic
            SubSys6PutH()
        End If
        FileClose(DNr6Sys)

        Call SubFontBsDruBilden()

        Me.Close()
        Exit Sub
FehlerCom1BsFelder:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubComDia1BsSchriftFelderEingabe !" & vbCrLf & "Fehlerzeile = " & Err().Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub

    Private Sub SubComDia1BsHFarbeEingabe()
        On Error GoTo FehlerCom1BsHFarbe
115:
        SubSys6Open()
        SubSys6GetH()

        ColorDialog1.AllowFullOpen = True
        ColorDialog1.ShowHelp = False
        ' The dialog opens at the stored colour. A component outside 0 to 255 makes FromArgb
        ' throw, which ends the program through the handler.
        ColorDialog1.Color = System.Drawing.Color.FromArgb(HSysBsBackColorR, HSysBsBackColorG, HSysBsBackColorB)

        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            HSysBsBackColorR = ColorDialog1.Color.R
            HSysBsBackColorG = ColorDialog1.Color.G
            HSysBsBackColorB = ColorDialog1.Color.B
            SubSys6PutH()
        End If
        FileClose(DNr6Sys)

        ' The colour is applied to HausMStart even after a cancel, using whatever the three
        ' variables hold at that point.
        HausMStart.BackColor = Color.FromArgb(HSysBsBackColorR, HSysBsBackColorG, HSysBsBackColorB)

        Me.Close()
        Exit Sub
FehlerCom1BsHFarbe:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubComDia1BsHFarbeEingabe !" & vbCrLf & "Fehlerzeile = " & Err().Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
    Private Sub H5PComDia1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' KeyChar codes are compared with Keys values. Return is 13 and Escape is 27, which match
        ' the character codes.
        Select Case Asc(eventArgs.KeyChar)
            ' Escape is matched but does nothing, so it is not turned into a Tab.
            Case System.Windows.Forms.Keys.Escape
            Case System.Windows.Forms.Keys.Return
                ' Enter is swallowed and replaced by a Tab keystroke, which moves focus to the
                ' next control.
                eventArgs.KeyChar = Chr(0)
                eventArgs.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
    End Sub
    Private Sub H5PComDia1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo FehlerCom1Ini
115:
        Me.BackColor = HausMStart.BackColor
        ForeColor = HausMStart.ForeColor

        Me.Height = HH400
        Me.Width = HW360
        ' KeyPreview lets the form's KeyPress handler see keys before the focused control does.
        KeyPreview = True

        Call SubComDia1Aufrufe()
        Exit Sub
FehlerCom1Ini:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbCrLf & "Fehlerzeile = " & Err().Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub
End Class
