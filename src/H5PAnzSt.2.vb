' Part of a form class that copies the menu font and the field font from labels on HausMStart onto
' this form's menu strips, labels, list views, group box and radio buttons.
Partial Class H5PAnzSt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The fonts are read when this runs, so a later font change on HausMStart reaches these
    ''' controls only after another call.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
        MenuStrip2.Font = HausMStart.LblBsFontMenus.Font
        ' Every control other than the menu strips takes the field font, and a new control follows
        ' it only if it gets a line here.
        LblAnzStUeb1.Font = HausMStart.LblBsFontFelder.Font
        ListViewObjNr.Font = HausMStart.LblBsFontFelder.Font
        GroupBox1.Font = HausMStart.LblBsFontFelder.Font
        RadioAnzStMieterAlle.Font = HausMStart.LblBsFontFelder.Font
        RadioAnzStMieterAkt.Font = HausMStart.LblBsFontFelder.Font
        RadioAnzStAlleObj.Font = HausMStart.LblBsFontFelder.Font
        RadioAnzStLeerstand.Font = HausMStart.LblBsFontFelder.Font
        LblAnzStUeb2.Font = HausMStart.LblBsFontFelder.Font
        ListViewAnzeige.Font = HausMStart.LblBsFontFelder.Font
    End Sub
End Class
