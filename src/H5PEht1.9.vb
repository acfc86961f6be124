' Gives this form its shared screen behaviour: hover and focus colouring, popup help, menu
' navigation to other forms, font and colour settings, and the object list that expands and
' collapses. Labels, radio buttons and text fields swap BackColor between the colours of
' HausMStart.LblColorEnter and HausMStart.LblColorLeave, which are read at each event. Handlers
' that open another form first put their input into shared globals such as HUebergabeObjNr,
' HAufrufEhtSuAbr, HAufrufObj1Anz or HComDia1, and only then call Show. Every Try block fails the
' same way: it builds HSubFehlerText1 with Err().Erl, calls SubFehlerMeldung, closes all files and
' ends the application with End.
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

#Region "Allgemeine Ereignisse"

    '===============================================================================================================
    '   Allgemeine Eriegnisprozeduren
    '===============================================================================================================

#Region "Private Sub TxtEht1Tab3Pers1aAnz_MouseLeave ..."

    '=======================================================================================================================
    '   Texte und T/T - Felder mit leerem MouseLeave
    '=======================================================================================================================
    Private Sub TxtEht1Tab3Pers1aAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1aAnz.MouseLeave
        ' The leave colour is looked up from HausMStart.LblColorLeave on each event, so a change
        ' to that label's BackColor takes effect on the next leave without restarting the form.
        TxtEht1Tab3Pers1aAnz.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' These text fields reset their colour on MouseLeave only, so the neutral colour is restored
    ''' whatever colour another handler gave the field while the pointer was over it.
    ''' </summary>
    Private Sub TxtEht1Tab3Pers1bAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1bAnz.MouseLeave
        TxtEht1Tab3Pers1bAnz.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers1cAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1cAnz.MouseLeave
        TxtEht1Tab3Pers1cAnz.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers2aAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2aAnz.MouseLeave
        ' The same reset is repeated for the a, b and c fields of each row; a new field in this
        ' grid needs its own handler with its own Handles clause.
        TxtEht1Tab3Pers2aAnz.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers2bAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2bAnz.MouseLeave
        TxtEht1Tab3Pers2bAnz.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers2cAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2cAnz.MouseLeave
        TxtEht1Tab3Pers2cAnz.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers3aAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3aAnz.MouseLeave
        ' Each handler names its own control rather than casting sender, so copying a handler
        ' without renaming both the Handles target and the assignment would recolour the wrong
        ' field.
        TxtEht1Tab3Pers3aAnz.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers3bAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3bAnz.MouseLeave
        TxtEht1Tab3Pers3bAnz.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers3cAnz_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3cAnz.MouseLeave
        TxtEht1Tab3Pers3cAnz.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab4Zus1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus1.MouseLeave
        ' The fields on the fourth tab, numbered 1 to 7, follow the same rule as the person fields
        ' on the third tab.
        TxtEht1Tab4Zus1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab4Zus2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus2.MouseLeave
        TxtEht1Tab4Zus2.BackColor = HausMStart.LblColorLeave.BackColor

    End Sub

    Private Sub TxtEht1Tab4Zus3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus3.MouseLeave
        ' Like all handlers in this group, this one only touches BackColor; the text and the focus
        ' are left alone.
        TxtEht1Tab4Zus3.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab4Zus4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus4.MouseLeave
        TxtEht1Tab4Zus4.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab4Zus5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus5.MouseLeave
        TxtEht1Tab4Zus5.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab4Zus6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus6.MouseLeave
        TxtEht1Tab4Zus6.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab4Zus7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus7.MouseLeave
        ' Last field of the group; a field added to that tab needs a matching handler here to get
        ' the same colour reset.
        TxtEht1Tab4Zus7.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

#End Region

#Region "Private ... MouseEnter und MouseLeave Allgemein"

    '=======================================================================================================================
    '   MouseEnter und MouseLeave  Allgemein
    '=======================================================================================================================
    Private Sub LblEht1Tab0CodeHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0CodeHilfe.MouseEnter
        ' Highlights a help label while the pointer is over it; the matching MouseLeave handler
        ' further down restores the leave colour, so each help label needs both handlers to avoid
        ' staying highlighted.
        LblEht1Tab0CodeHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab0EhtArtHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtArtHilfe.MouseEnter
        ' Each enter colour comes from HausMStart.LblColorEnter at event time, so all forms that
        ' read the same label show the same highlight.
        LblEht1Tab0EhtArtHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab0EhtNr1Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtNr1Hilfe.MouseEnter
        LblEht1Tab0EhtNr1Hilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab0EhtNr2Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtNr2Hilfe.MouseEnter
        LblEht1Tab0EhtNr2Hilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab0LeerJNHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0LeerJNHilfe.MouseEnter
        LblEht1Tab0LeerJNHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab0Termi1Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0Termi1Hilfe.MouseEnter
        LblEht1Tab0Termi1Hilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab0VBegHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0VBegHilfe.MouseEnter
        LblEht1Tab0VBegHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab0VEndHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0VEndHilfe.MouseEnter
        LblEht1Tab0VEndHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Builds a three-line help text and shows it as a popup instead of a modal message box, so the
    ''' user can go on typing once the popup is dismissed.
    ''' </summary>
    Private Sub LblEht1Tab1LastAbrJNHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab1LastAbrJNHilfe.Click
        ' The first statement assigns with = so any text left in the shared H5PKonst.Hilfe by an
        ' earlier help click is discarded; the next two statements append with &=.
        H5PKonst.Hilfe = "Wenn Sie eine Nachzahlung aus der Abrechnung als Lastschrift einziehen werden,"
        ' vbNewLine separates the lines, so the popup wraps at these points and not at its own
        ' width.
        H5PKonst.Hilfe &= vbNewLine & "erfassen Sie hier die Bankverbindung des Mieters"
        H5PKonst.Hilfe &= vbNewLine & "für einen Vermerk unter der Abrechnung."
        ' PointToScreen turns the offset 100,20 inside PanelEht1Tab1LastAbrJN into screen
        ' coordinates, so the popup sits next to that panel wherever the form has been moved.
        Help.ShowPopup(Me, H5PKonst.Hilfe, PanelEht1Tab1LastAbrJN.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblEht1Tab1LastAbrJNHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1LastAbrJNHilfe.MouseEnter
        ' Highlight for the label whose Click handler shows the bank-details popup, marking it as
        ' clickable.
        LblEht1Tab1LastAbrJNHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab1GewerbeMwStJNHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1GewerbeMwStJNHilfe.MouseEnter
        LblEht1Tab1GewerbeMwStJNHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab2UebEhtLinksHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebEhtLinksHilfe.MouseEnter
        ' Its MouseLeave partner is the last handler of the leave group, not in the same order as
        ' the enter group.
        LblEht1Tab2UebEhtLinksHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab2UebObjSuLinksHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebObjSuLinksHilfe.MouseEnter
        LblEht1Tab2UebObjSuLinksHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab2UebZ15BezHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebZ15BezHilfe.MouseEnter
        LblEht1Tab2UebZ15BezHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab2UebZ15VerbrauchHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebZ15VerbrauchHilfe.MouseEnter
        LblEht1Tab2UebZ15VerbrauchHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab3Ueb1Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab3Ueb1Hilfe.MouseEnter
        ' Enter highlights for the third-tab header labels; each has its MouseLeave partner in the
        ' second half of this region.
        LblEht1Tab3Ueb1Hilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab3UebPers1BisHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers1BisHilfe.MouseEnter
        LblEht1Tab3UebPers1BisHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab3UebPers1SchlHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers1SchlHilfe.MouseEnter
        LblEht1Tab3UebPers1SchlHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab3UebPers2SchlHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers2SchlHilfe.MouseEnter
        LblEht1Tab3UebPers2SchlHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab3UebPers3SchlHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers3SchlHilfe.MouseEnter
        ' The blank line before End Sub has no effect.
        LblEht1Tab3UebPers3SchlHilfe.BackColor = HausMStart.LblColorEnter.BackColor

    End Sub

    Private Sub LblEht1Tab4Ueb2EhtHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2EhtHilfe.MouseEnter
        LblEht1Tab4Ueb2EhtHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab4Ueb2ObjBezHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2ObjBezHilfe.MouseEnter
        LblEht1Tab4Ueb2ObjBezHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab4Ueb2ObjSuHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2ObjSuHilfe.MouseEnter
        LblEht1Tab4Ueb2ObjSuHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblListViewEhtNrHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewEhtNrHilfe.MouseEnter
        ' The help labels of the two list views use the same colour pair as the tab labels.
        LblListViewEhtNrHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblListViewObjNrHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.MouseEnter
        ' Its leave partner is LblListViewObjNrHilfe_MouseLeave below.
        LblListViewObjNrHilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Leave handlers for the help labels highlighted above; without them a label keeps the enter
    ''' colour after the pointer has left it.
    ''' </summary>
    Private Sub LblEht1Tab0CodeHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0CodeHilfe.MouseLeave
        LblEht1Tab0CodeHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab0EhtArtHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtArtHilfe.MouseLeave
        LblEht1Tab0EhtArtHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab0EhtNr1Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtNr1Hilfe.MouseLeave
        LblEht1Tab0EhtNr1Hilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab0EhtNr2Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0EhtNr2Hilfe.MouseLeave
        LblEht1Tab0EhtNr2Hilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab0LeerJNHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0LeerJNHilfe.MouseLeave
        LblEht1Tab0LeerJNHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab0Termi1Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0Termi1Hilfe.MouseLeave
        LblEht1Tab0Termi1Hilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab0VBegHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0VBegHilfe.MouseLeave
        LblEht1Tab0VBegHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab0VEndHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab0VEndHilfe.MouseLeave
        LblEht1Tab0VEndHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab1LastAbrJNHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1LastAbrJNHilfe.MouseLeave
        ' The leave colour is restored whether or not the popup from the click handler is still
        ' open.
        LblEht1Tab1LastAbrJNHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab1GewerbeMwStJNHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab1GewerbeMwStJNHilfe.MouseLeave
        LblEht1Tab1GewerbeMwStJNHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab2UebObjSuLinksHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebObjSuLinksHilfe.MouseLeave
        ' The label LblEht1Tab2UebEhtLinksHilfe is reset in the last handler of this group, not
        ' here next to its neighbour.
        LblEht1Tab2UebObjSuLinksHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab2UebZ15BezHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebZ15BezHilfe.MouseLeave
        LblEht1Tab2UebZ15BezHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab2UebZ15VerbrauchHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebZ15VerbrauchHilfe.MouseLeave
        LblEht1Tab2UebZ15VerbrauchHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab3Ueb1Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab3Ueb1Hilfe.MouseLeave
        LblEht1Tab3Ueb1Hilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab3UebPers1BisHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers1BisHilfe.MouseLeave
        ' Each third-tab header label is reset on its own, matching its enter handler above.
        LblEht1Tab3UebPers1BisHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab3UebPers1SchlHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers1SchlHilfe.MouseLeave
        LblEht1Tab3UebPers1SchlHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab3UebPers2SchlHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers2SchlHilfe.MouseLeave
        LblEht1Tab3UebPers2SchlHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab3UebPers3SchlHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab3UebPers3SchlHilfe.MouseLeave
        LblEht1Tab3UebPers3SchlHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab4Ueb2EhtHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2EhtHilfe.MouseLeave
        LblEht1Tab4Ueb2EhtHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab4Ueb2ObjBezHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2ObjBezHilfe.MouseLeave
        LblEht1Tab4Ueb2ObjBezHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab4Ueb2ObjSuHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab4Ueb2ObjSuHilfe.MouseLeave
        LblEht1Tab4Ueb2ObjSuHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewEhtNrHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewEhtNrHilfe.MouseLeave
        ' Leave handlers for the list-view help labels reset the same colour as the tab labels.
        LblListViewEhtNrHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewObjNrHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewObjNrHilfe.MouseLeave
        LblListViewObjNrHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub LblEht1Tab2UebEhtLinksHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEht1Tab2UebEhtLinksHilfe.MouseLeave
        ' Partner of LblEht1Tab2UebEhtLinksHilfe_MouseEnter; it completes that label's colour
        ' pair.
        LblEht1Tab2UebEhtLinksHilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

#End Region

#Region "Private ... Termi2 und Termi3 Klick Enter Leave"

    '================================================================================================================================================================
    '   LblEht1Tab0Termi2Hilfe  mit  Klick  MouseEnter  und  MouseLeave
    '================================================================================================================================================================

#Region "LblEht1Tab0Termi2Hilfe_Click "

    ''' <summary>
    ''' Shows popup help for the free-text field next to the label, using the same shared
    ''' H5PKonst.Hilfe buffer as the other help clicks.
    ''' </summary>
    Private Sub LblEht1Tab0Termi2Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0Termi2Hilfe.Click
        ' Assigning with = clears any earlier help text before the sentence about optional dates
        ' is written.
        H5PKonst.Hilfe = "Beliebiger Text, mit oder ohne Termin. "
        ' The menu caption is read from HausMStart.MnuStTermigO.Text when the popup is built, so
        ' the help names the menu entry as it is currently labelled.
        H5PKonst.Hilfe = H5PKonst.Hilfe & vbCrLf & "Zur Terminauswertung siehe das Programm " & HausMStart.MnuStTermigO.Text & "."
        ' The popup is placed 100,20 inside TxtEht1Tab0Bem2, converted to screen coordinates, so
        ' it appears over the text field and not over the label.
        Help.ShowPopup(Me, H5PKonst.Hilfe, TxtEht1Tab0Bem2.PointToScreen(New Point(100, 20)))
    End Sub

#End Region

    Private Sub LblEht1Tab0Termi2Hilfe_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0Termi2Hilfe.MouseEnter
        ' The same colour pair as the other help labels, kept in its own region together with the
        ' click handler.
        LblEht1Tab0Termi2Hilfe.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub LblEht1Tab0Termi2Hilfe_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblEht1Tab0Termi2Hilfe.MouseLeave
        ' Restores the leave colour once the pointer leaves the label.
        LblEht1Tab0Termi2Hilfe.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

#End Region

#Region "Private....Radio Enter und MouseLeave"

    '=======================================================================================================================
    '   Radio Enter und MouseLeave
    '=======================================================================================================================
    Private Sub RadioEht1Tab0LeerJ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerJ.Leave
        ' Leave is the focus event, not the pointer event: the radio button is reset when keyboard
        ' focus moves away, and a separate MouseLeave handler below resets it when the pointer
        ' leaves.
        RadioEht1Tab0LeerJ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab0LeerJ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerJ.MouseEnter
        ' The enter highlight is set only by the pointer; getting focus by keyboard does not
        ' highlight the button.
        RadioEht1Tab0LeerJ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab0LeerN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerN.Leave
        ' Every radio button in this region has three handlers (Leave, MouseEnter, MouseLeave),
        ' and all three are needed for the colour to return to neutral in both ways of leaving.
        RadioEht1Tab0LeerN.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab0LeerN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerN.MouseEnter
        RadioEht1Tab0LeerN.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab1LastAbrJ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrJ.Leave
        ' The yes and no buttons of each pair are coloured on their own, so a pointer crossing
        ' from one to the other highlights the new one and resets the old one.
        RadioEht1Tab1LastAbrJ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab1LastAbrJ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrJ.MouseEnter
        RadioEht1Tab1LastAbrJ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab1LastAbrN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrN.Leave
        RadioEht1Tab1LastAbrN.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab1LastAbrN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrN.MouseEnter
        RadioEht1Tab1LastAbrN.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab1GewerbeMwStJ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1GewerbeMwStJ.Leave
        ' Same three-handler pattern for the yes/no pair shown next to
        ' LblEht1Tab1GewerbeMwStJNHilfe.
        RadioEht1Tab1GewerbeMwStJ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab1GewerbeMwStJ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1GewerbeMwStJ.MouseEnter
        RadioEht1Tab1GewerbeMwStJ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab1GewerbeMwStN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1GewerbeMwStN.Leave
        RadioEht1Tab1GewerbeMwStN.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab1GewerbeMwStN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1GewerbeMwStN.MouseEnter
        RadioEht1Tab1GewerbeMwStN.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab0LeerJ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerJ.MouseLeave
        ' Pointer-leave reset; it sets the same colour as the focus Leave handler above, so the
        ' order in which the two events arrive does not matter.
        RadioEht1Tab0LeerJ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab0LeerN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerN.MouseLeave
        RadioEht1Tab0LeerN.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab1LastAbrJ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrJ.MouseLeave
        RadioEht1Tab1LastAbrJ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab1LastAbrN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrN.MouseLeave
        ' The MouseLeave handlers are grouped after all Leave and MouseEnter handlers, not next to
        ' their own button.
        RadioEht1Tab1LastAbrN.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab1GewerbeMwStJ_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1GewerbeMwStJ.MouseLeave
        RadioEht1Tab1GewerbeMwStJ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub RadioEht1Tab1GewerbeMwStN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1GewerbeMwStN.MouseLeave
        ' Last of the radio-button handlers.
        RadioEht1Tab1GewerbeMwStN.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

#End Region

#Region "Private Sub MnuAnzEhtSuAbr_Click, H5PEht1_Activated ..."

    '=======================================================================================================================
    '   MnuAnzEhtSuAbr_Click
    '   Entspricht ZSEht3 / MnuAnzEhtSuAbr_Click
    '=======================================================================================================================
    Private Sub MnuAnzEhtSuAbr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzEhtSuAbr.Click
120:    Try
            'Kein Eintrag oder kein Eintrag selektiert
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            ' Both guards exit before any global is changed or the form is disabled, so a click
            ' with an empty list or with no selected row leaves the form as it was.
            If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub

            ' The second form gets the current object number through the shared global
            ' HUebergabeObjNr; the caller tag "Eht1" is set next.
            HUebergabeObjNr = H6ObjNr
133:        HAufrufEhtSuAbr = "Eht1"
            ' This form is disabled before H5PEhtSuAbr is shown, so it takes no input while that
            ' form is open; re-enabling it is left to the other form.
            Me.Enabled = False
            ' Show returns at once, so the loop below runs while H5PEhtSuAbr is already displayed.
            H5PEhtSuAbr.Show()

            'Für diese Eht wird die Ehtsu abgebildet, der Mieter stammt evtl aus einer Fremden Obj
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems

                'Eht Satznummer
                HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                ' The record number is read from the last column of each selected row; IsNumeric
                ' skips rows whose text is not a number, so only a value such as "12" reaches CInt
                ' and becomes HEhtSatzNr 12.
                If IsNumeric(HText1) = True Then
                    ' HEhtSatzNr is the shared input that SubEhtGetH reads, so it has to be set
                    ' before the file is opened and the record read.
                    HEhtSatzNr = CInt(HText1)
                    ' The file is opened, read and closed again inside the loop for each selected
                    ' row, so DNr6Eht is never open at the start of the next pass.
                    SubEhtOpen() '' Eht6 öffnen
                    SubEhtGetH() '' Satz HEhtSatzNr von Eht6 lesen
                    ' FileClose with DNr6Eht closes only that file number, leaving other open
                    ' files untouched.
                    FileClose(DNr6Eht)
                End If
            Next

        Catch ex As Exception
            ' Err().Erl returns the last numeric line label passed before the exception, so the
            ' message shows how far the routine got; a failure before the first label reports
            ' zero.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".MnuEht1AnzEhtSuAbr !" & vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlerMeldung()
            ' FileClose without arguments closes every open file number before End stops the whole
            ' application.
            FileClose()
            End
        End Try
    End Sub

    '=======================================================================================================================
    '   H5PEht1_Activated
    '   Form Activated, wird bei Me.Show und APppactivate X ausgeführt
    '=======================================================================================================================
    Private Sub H5PEht1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
12:     Try
            ' Activated fires on every activation, including returning from another window; the
            ' flag makes the tab set-up below run only while H1Durchl is True, and it is cleared
            ' at once so it does not run again.
            If H1Durchl = False Then Exit Sub
            H1Durchl = False
            ' The tab control is hidden while its pages are switched, so the user does not see the
            ' pages flick through.
            TabControl.Visible = False
            ' Selecting the pages from 4 down to 0 shows each one once, which in WinForms makes
            ' every page create its child controls; finishing on 0 leaves the first page selected.
            TabControl.SelectedIndex = 4
            TabControl.SelectedIndex = 3
            TabControl.SelectedIndex = 2
            TabControl.SelectedIndex = 1
            TabControl.SelectedIndex = 0
            ' Shown again only after the first page has been selected.
            TabControl.Visible = True

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".Form.Activated !" & vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

#End Region

#Region "Private Sub MnuJourHaus_Click, MnuAnzStObj_Click"

    '=======================================================================================================================
    '   MnuJourHaus_Click    Menüpunktklick  Eht-Journal Eht mit Eht1-Unterobjekten
    '
    '=======================================================================================================================
    Private Sub MnuJourHaus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourHaus.Click
30:     Try
            ' All file numbers are closed before this form closes, so no record file stays open
            ' while the journal form runs.
            FileClose() ' Alle offenen Filenummern schliessen
            Me.Close()  ' Close + Show H5PJourHaus ist notwendig, da das Journal als Microsoft Worksheet geöffnet wird und beim Schließen sich die Menüs mitschließen. Siehe Click-Routine im Journal
            ' Show is called after Me.Close, and the existing comment gives the reason this order
            ' is needed.
            H5PJourHaus.Show()

        Catch ex As Exception
            ' Same error path as the other Try blocks: message, close all files, end the
            ' application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuJourHaus" & vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    '=======================================================================================================================
    '   MnuJourAlle_Click    Menüpunktklick
    '
    '=======================================================================================================================
    Private Sub MnuJourAlle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuJourAlle.Click
        ' The same close-then-show sequence as the other journal menu item, but without a Try
        ' block, so an exception here is not handled by this method.
        FileClose() ' Alle offenen Filenummern schliessen
        Me.Close()
        H5PJourAlle.Show()
    End Sub

    '=======================================================================================================================
    '   MnuAnzStObj_Click
    '   Anzeige Steuerdaten des Objekts
    '=======================================================================================================================
    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        ' The object number and the caller tag "Eht1" are written to globals before the display
        ' form is shown, so H5PObj1Anz finds them when it starts.
        HUebergabeObjNr = H6ObjNr
        HAufrufObj1Anz = "Eht1"
        ' This form is disabled while the object display is open; as with the other display form,
        ' it is not re-enabled here.
        Me.Enabled = False
        H5PObj1Anz.Show()
    End Sub

#End Region

#Region "Private Sub  MnuAnsichtBsFontFelder_Click, MnuAnsichtBsFontMenus_Click , MnuAnsichtBsBackColor_Click, SubBsFelderAkt"

    '=======================================================================================================================
    '   MnuAnsichtBsFontFelder_Click
    '   Entspricht ZSEht2 / MnuAnsichtBsFontFelder_Click
    '   Font von Feldern, Buttons und Menüs ändern, Größe, Art, Farbe ...
    '    diese Prozedur ist in allen Worksheets und Forms
    '    H5PStart.MnuAnsichtBsFontFelder_Click und H5PSEht1.MnuAnsichtBsFontFelder_Click entsprechen sich
    '=======================================================================================================================
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        ' HComDia1 tells the shared settings form H5PComDia1 which settings to edit; "FE" is set
        ' for this menu item and "ME" and "HF" for the two below.
        HComDia1 = "FE"
        H5PComDia1.Show()
        ' SubBsFelderAkt is called after the settings form is shown, to copy the current font
        ' settings onto this form's controls.
        SubBsFelderAkt() ' Neue Font-Einstellungen in die Controls übertragen 
    End Sub
    '=======================================================================================================================
    '   MnuAnsichtFontMenus_Click
    '   Font von Menüs ändern, Größe, Art, Farbe ...
    '    diese Prozedur ist in allen Worksheets und Forms
    '    H5PStart.MnuAnsichtBsFontMenus_Click und H5PSEht1.MnuAnsichtBsFontFelder_Click entsprechen sich
    '=======================================================================================================================
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
        ' Same sequence as the field-font item above, with mode "ME" passed to the shared settings
        ' form.
        HComDia1 = "ME"
        H5PComDia1.Show()
        SubBsFelderAkt() ' Neue Font-Einstellungen in die Controls übertragen 
    End Sub
    '=======================================================================================================================
    '   MnuAnsichtBsBackColor_Click     Hintergrundfarbe ändern
    '=======================================================================================================================
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        ' Mode "HF" goes to the same settings form for the background colour.
        HComDia1 = "HF"
        H5PComDia1.Show()
        ' The new colour is copied from HausMStart.BackColor, so the start form's BackColor is the
        ' shared place where the chosen colour is kept.
        Me.BackColor = HausMStart.BackColor
    End Sub

#End Region

#Region "Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click"

    '=======================================================================================================================
    '   ListViewObjNr       ListView   Click
    '   Nur klappen aktiv.
    '   Fokus wird mit Return gesetzt
    '=======================================================================================================================
    Private Sub ListViewObjNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Click
22:     Try
            ' A click switches the list between its two heights: a full-height list collapses to
            ' the small height, and a small list expands only when it holds more items than
            ' HListViewObjNrMaxAnz.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
310:            HListViewObjNrIndex = If(ListViewObjNr.SelectedIndices.Count > 0, ListViewObjNr.SelectedIndices(0), -1)
                ' The index is -1 when nothing is selected, and then nothing is scrolled;
                ' otherwise EnsureVisible scrolls the shrunken list so the selected row stays in
                ' view.
                If HListViewObjNrIndex >= 0 Then
312:                ListViewObjNr.Items(HListViewObjNrIndex).EnsureVisible()
                End If
            Else
                ' Expanding only when the items do not fit; for example, with a limit of 10, a
                ' list of 12 items expands on click and a list of 8 keeps the small height.
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ' BringToFront puts the expanded list above neighbouring controls that it
                    ' would otherwise be drawn under.
                    ListViewObjNr.BringToFront()
                End If
            End If

        Catch ex As Exception
            ' Error text, file closing and End follow the same pattern as the other handlers.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewObjNr.Click !" & vbNewLine & "Fehlerzeile = " & Err().Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The list is highlighted when it receives focus (Enter is the focus event), for example after
    ''' being reached with the keyboard.
    ''' </summary>
    Private Sub ListViewObjNr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

#End Region

#End Region

End Class
