' Lets the user restyle this form. Each Ansicht menu handler stores a two-letter code in the
' shared HComDia1, shows H5PComDia1, and then copies a font or back colour from HausMStart onto
' this form. HausMStart's labels LblBsFontMenus and LblBsFontFelder hold the chosen menu and field
' fonts that SubBsFelderAkt reads. SubObj1Tab0bis2AufbauStart only switches menus and the save
' button on.
Imports System.Drawing.Printing

Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    Public WithEvents LblObj1Tab0BkBez As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0BkKtoInh As System.Windows.Forms.Label
    Public WithEvents TxtObj1Tab0BkKtoInh As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0BkBez As System.Windows.Forms.TextBox

    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click

        HComDia1 = "FE"
        ' Show is modeless and returns at once, so the following call applies whatever font
        ' HausMStart holds at this moment.
        H5PComDia1.Show()
        Call SubBsFelderAkt()

    End Sub
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click

        HComDia1 = "ME"
        H5PComDia1.Show()
        Call SubBsFelderAkt()

    End Sub
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click

        HComDia1 = "HF"
        H5PComDia1.Show()
        ' Only the form's own BackColor is set. Child controls without their own BackColor follow
        ' it through WinForms ambient inheritance.
        Me.BackColor = HausMStart.BackColor

    End Sub
    ''' <summary>
    ''' Both menu strips take the menu font and every other listed control takes the field font.
    ''' Unlisted controls change only if they inherit the font from a listed container.
    ''' </summary>
    Private Sub SubBsFelderAkt()

        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font

        ListViewObjNr.Font = HausMStart.LblBsFontFelder.Font
        TabControl.Font = HausMStart.LblBsFontFelder.Font
        TabPage0.Font = HausMStart.LblBsFontFelder.Font
        TabPage1.Font = HausMStart.LblBsFontFelder.Font
        LblObj1Tab1Ueb1.Font = HausMStart.LblBsFontFelder.Font
        LblObj1Tab1Ueb2.Font = HausMStart.LblBsFontFelder.Font
        LblObj1Tab1Ueb2AbrSchl.Font = HausMStart.LblBsFontFelder.Font
        LblObj1Tab1Ueb2AbrObjSu.Font = HausMStart.LblBsFontFelder.Font
        LblObj1Tab1Ueb2Z15.Font = HausMStart.LblBsFontFelder.Font
        LblObj1Tab1Ueb2Z15Bez.Font = HausMStart.LblBsFontFelder.Font
        TabPage2.Font = HausMStart.LblBsFontFelder.Font
        LblObj1Tab2Ueb1.Font = HausMStart.LblBsFontFelder.Font
        LblObj1Tab2Ueb2Zus17Bez.Font = HausMStart.LblBsFontFelder.Font
        LblObj1Tab2Ueb2Zus17ObjSu.Font = HausMStart.LblBsFontFelder.Font

        ButtonObj1Abbruch.Font = HausMStart.LblBsFontFelder.Font
        ButtonObj1Sp.Font = HausMStart.LblBsFontFelder.Font
        LblObj1SpEnde.Font = HausMStart.LblBsFontFelder.Font

    End Sub

    ''' <summary>
    ''' Enables the four menus MnuObj1Erf to MnuAnzEhtSuAbr and shows ButtonObj1Sp. Nothing here
    ''' disables or hides them again.
    ''' </summary>
    Private Sub SubObj1Tab0bis2AufbauStart()

        MnuObj1Erf.Enabled = True
        MnuObj1Loe.Enabled = True
        MnuObj1DruStart.Enabled = True
        MnuAnzEhtSuAbr.Enabled = True
        ButtonObj1Sp.Visible = True
    End Sub

End Class
