' Gives the text boxes on this form's tabs a highlight that follows the mouse pointer. Entering a
' box with the pointer paints it in the BackColor of HausMStart.LblColorEnter. Moving the pointer
' off, and for many boxes also losing focus, paints it in the BackColor of
' HausMStart.LblColorLeave. Those two label colors are the only shared state: every handler reads
' them when it runs, so the labels act as the color setting for the whole form. The handlers need
' no call order because each one writes a fixed color, and the Code box on the first tab is also
' converted to upper case when focus leaves it.
Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

#Region "Ereignisse Eigentumswohnungen"

#Region "Tab0"
    ''' <summary>
    ''' The Handles clause decides which control event runs this method, and it needs the control
    ''' declared WithEvents. The method name plays no part in the wiring, so matching names are only
    ''' a convention.
    ''' </summary>
    Private Sub TxtEht1Tab0Anrede1_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Anrede1.MouseEnter
        ' Color is a value type, so the box gets its own copy. Recoloring the label later does not
        ' change a box that is already highlighted; the new color appears only at the next event
        ' that reads it.
        TxtEht1Tab0Anrede1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Leave is a focus event, not a pointer event. It fires when focus moves to another control by
    ''' keyboard or mouse, so tabbing out restores the normal color even while the pointer still
    ''' rests on this box.
    ''' </summary>
    Private Sub TxtEht1Tab0Anrede2_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Anrede2.Leave
        TxtEht1Tab0Anrede2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' The effect shows only because the two label colors differ. If both labels were white, for
    ''' example, entering and leaving would write white each time and hovering would show no change.
    ''' </summary>
    Private Sub TxtEht1Tab0Anrede2_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Anrede2.MouseEnter
        TxtEht1Tab0Anrede2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Bem1 has Leave, MouseEnter and MouseLeave handlers, and the two leave handlers write the
    ''' same color. When both fire, such as when the pointer moves off and the user then clicks
    ''' elsewhere, the second call just repeats the first.
    ''' </summary>
    Private Sub TxtEht1Tab0Bem1_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Bem1.Leave
        TxtEht1Tab0Bem1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' None of the handlers in this region reacts to gaining focus. A box reached with the Tab key
    ''' keeps the leave color until the pointer enters it.
    ''' </summary>
    Private Sub TxtEht1Tab0Bem1_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Bem1.MouseEnter
        TxtEht1Tab0Bem1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Trace: the pointer enters and the box shows the enter color; the user clicks and types; the
    ''' pointer moves off and this handler restores the leave color, although the box still holds
    ''' focus and the caret.
    ''' </summary>
    Private Sub TxtEht1Tab0Bem1_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Bem1.MouseLeave
        TxtEht1Tab0Bem1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Bem2 uses the same scheme as Bem1, but its MouseLeave handler sits further down with the
    ''' other MouseLeave handlers. To change one box's behavior, find each of its handlers by the
    ''' control name.
    ''' </summary>
    Private Sub TxtEht1Tab0Bem2_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Bem2.Leave
        TxtEht1Tab0Bem2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Bem2_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Bem2.MouseEnter
        TxtEht1Tab0Bem2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Converts the entered code to upper case when focus leaves, so 'ab-12x' becomes 'AB-12X'.
    ''' Digits and punctuation stay the same, an empty box stays empty, and UCase follows the
    ''' current culture's casing rules.
    ''' </summary>
    Private Sub TxtEht1Tab0Code_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Code.Leave
        ' Leave fires before Validating in the WinForms focus order, so any validation on this box
        ' sees the text already in upper case. Assigning Text replaces the whole contents, resets
        ' the selection and raises TextChanged when the value differs.
        TxtEht1Tab0Code.Text = UCase(TxtEht1Tab0Code.Text)
        ' The color reset does not depend on the text change, so swapping these two lines gives
        ' the same result.
        TxtEht1Tab0Code.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Code_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Code.MouseEnter
        TxtEht1Tab0Code.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' EhtNr1 and EhtNr2 have only MouseEnter and MouseLeave handlers here. For these two boxes the
    ''' color follows the pointer alone, and a change of focus leaves the color as it is.
    ''' </summary>
    Private Sub TxtEht1Tab0EhtNr1_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0EhtNr1.MouseEnter
        TxtEht1Tab0EhtNr1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab0EhtNr2_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0EhtNr2.MouseEnter
        TxtEht1Tab0EhtNr2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Each box has its own copy of this one-line handler. A change to the highlight, such as a
    ''' different color source, must be repeated in every handler of the form to stay consistent.
    ''' </summary>
    Private Sub TxtEht1Tab0EMail1_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0EMail1.Leave
        TxtEht1Tab0EMail1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0EMail1_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0EMail1.MouseEnter
        TxtEht1Tab0EMail1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab0EMail2_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0EMail2.Leave
        TxtEht1Tab0EMail2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0EMail2_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0EMail2.MouseEnter
        TxtEht1Tab0EMail2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Only the color is restored here. No handler in this region checks or reformats the phone
    ''' number, so the text stays exactly as typed.
    ''' </summary>
    Private Sub TxtEht1Tab0Handy1_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Handy1.Leave
        TxtEht1Tab0Handy1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Handy1_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Handy1.MouseEnter
        TxtEht1Tab0Handy1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab0Handy2_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Handy2.Leave
        TxtEht1Tab0Handy2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Handy2_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Handy2.MouseEnter
        TxtEht1Tab0Handy2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab0Lage_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Lage.Leave
        TxtEht1Tab0Lage.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Lage_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Lage.MouseEnter
        TxtEht1Tab0Lage.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Land, like Anrede1, has no Leave handler among these, so only moving the pointer off
    ''' restores its normal color.
    ''' </summary>
    Private Sub TxtEht1Tab0Land_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Land.MouseEnter
        TxtEht1Tab0Land.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab0Name1_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Name1.Leave
        TxtEht1Tab0Name1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Name1_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Name1.MouseEnter
        TxtEht1Tab0Name1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab0Ort_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Ort.Leave
        TxtEht1Tab0Ort.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Ort_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Ort.MouseEnter
        TxtEht1Tab0Ort.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Unlike the Code box, the text here is not changed on Leave. Letters, spaces and digits typed
    ''' into the postal field stay as entered; only the background changes.
    ''' </summary>
    Private Sub TxtEht1Tab0PLZ_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0PLZ.Leave
        TxtEht1Tab0PLZ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0PLZ_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0PLZ.MouseEnter
        TxtEht1Tab0PLZ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab0Str_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Str.Leave
        TxtEht1Tab0Str.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Str_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Str.MouseEnter
        TxtEht1Tab0Str.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' The two telephone boxes use the same three-handler scheme, so they behave alike for both
    ''' pointer and focus changes.
    ''' </summary>
    Private Sub TxtEht1Tab0Tele1_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Tele1.Leave
        TxtEht1Tab0Tele1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Tele1_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Tele1.MouseEnter
        TxtEht1Tab0Tele1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab0Tele2_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Tele2.Leave
        TxtEht1Tab0Tele2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Tele2_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Tele2.MouseEnter
        TxtEht1Tab0Tele2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' The first tab's MouseLeave handlers are grouped from here on. Each one undoes the matching
    ''' MouseEnter above by writing the leave color.
    ''' </summary>
    Private Sub TxtEht1Tab0Anrede1_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Anrede1.MouseLeave
        TxtEht1Tab0Anrede1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Anrede2_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Anrede2.MouseLeave
        TxtEht1Tab0Anrede2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Bem2_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Bem2.MouseLeave
        TxtEht1Tab0Bem2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' This handler only recolors and does not convert the text. Typing 'ab' and then moving the
    ''' pointer away keeps 'ab' until focus leaves the box, when the Leave handler turns it into
    ''' 'AB'.
    ''' </summary>
    Private Sub TxtEht1Tab0Code_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Code.MouseLeave
        TxtEht1Tab0Code.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0EhtNr1_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0EhtNr1.MouseLeave
        TxtEht1Tab0EhtNr1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0EhtNr2_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0EhtNr2.MouseLeave
        TxtEht1Tab0EhtNr2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0EMail1_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0EMail1.MouseLeave
        TxtEht1Tab0EMail1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0EMail2_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0EMail2.MouseLeave
        TxtEht1Tab0EMail2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Handy1_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Handy1.MouseLeave
        TxtEht1Tab0Handy1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Handy2_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Handy2.MouseLeave
        TxtEht1Tab0Handy2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Lage_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Lage.MouseLeave
        TxtEht1Tab0Lage.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Land_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Land.MouseLeave
        TxtEht1Tab0Land.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Name1_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Name1.MouseLeave
        TxtEht1Tab0Name1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Ort_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Ort.MouseLeave
        TxtEht1Tab0Ort.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0PLZ_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0PLZ.MouseLeave
        TxtEht1Tab0PLZ.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Str_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Str.MouseLeave
        TxtEht1Tab0Str.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Tele1_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Tele1.MouseLeave
        TxtEht1Tab0Tele1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab0Tele2_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab0Tele2.MouseLeave
        ' This is the last Tab0 handler. Every Tab0 box restores its color on MouseLeave, and all
        ' but Anrede1, EhtNr1, EhtNr2 and Land also restore it on Leave.
        TxtEht1Tab0Tele2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
#End Region

#Region "Tab1"
    ''' <summary>
    ''' Each of the four bank-data boxes on this tab has Leave, MouseEnter and MouseLeave handlers.
    ''' On this tab, both a focus change and the pointer moving away restore the normal color.
    ''' </summary>
    Private Sub TxtEht1Tab1LastBkBez_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab1LastBkBez.Leave
        TxtEht1Tab1LastBkBez.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab1LastBkBez_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab1LastBkBez.MouseEnter
        TxtEht1Tab1LastBkBez.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab1LastBkBIC_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab1LastBkBIC.Leave
        TxtEht1Tab1LastBkBIC.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab1LastBkBIC_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab1LastBkBIC.MouseEnter
        TxtEht1Tab1LastBkBIC.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' The IBAN text is neither checked nor reformatted here, so spaces and letter case stay as
    ''' typed; only the background is reset.
    ''' </summary>
    Private Sub TxtEht1Tab1LastBkIBAN_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab1LastBkIBAN.Leave
        TxtEht1Tab1LastBkIBAN.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab1LastBkIBAN_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab1LastBkIBAN.MouseEnter
        TxtEht1Tab1LastBkIBAN.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' The account-holder box follows the same pattern as the other bank boxes, and its MouseLeave
    ''' partner comes in the block below.
    ''' </summary>
    Private Sub TxtEht1Tab1LastBkInh_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab1LastBkInh.Leave
        TxtEht1Tab1LastBkInh.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab1LastBkInh_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab1LastBkInh.MouseEnter
        TxtEht1Tab1LastBkInh.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' The bank boxes' MouseLeave handlers are grouped here. Each one writes the same leave color
    ''' as that box's Leave handler, so the two events can arrive in either order.
    ''' </summary>
    Private Sub TxtEht1Tab1LastBkBez_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab1LastBkBez.MouseLeave
        TxtEht1Tab1LastBkBez.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab1LastBkBIC_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab1LastBkBIC.MouseLeave
        TxtEht1Tab1LastBkBIC.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab1LastBkIBAN_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab1LastBkIBAN.MouseLeave
        TxtEht1Tab1LastBkIBAN.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab1LastBkInh_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab1LastBkInh.MouseLeave
        TxtEht1Tab1LastBkInh.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
#End Region

#Region "Tab2"
    ''' <summary>
    ''' Most boxes on this tab react only to the pointer. A box keeps the enter color while the
    ''' pointer is over it, even if focus moves on, and returns to normal when the pointer leaves.
    ''' </summary>
    Private Sub TxtEht1Tab2EhtAnz_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2EhtAnz.MouseEnter
        TxtEht1Tab2EhtAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2EhtAnz_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2EhtAnz.MouseLeave
        TxtEht1Tab2EhtAnz.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2GarAnz_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2GarAnz.MouseEnter
        TxtEht1Tab2GarAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2GarAnz_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2GarAnz.MouseLeave
        TxtEht1Tab2GarAnz.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' The NFl, Proz1, Proz2 and QM boxes use the same two-handler pattern as the count boxes
    ''' above.
    ''' </summary>
    Private Sub TxtEht1Tab2NFl_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2NFl.MouseEnter
        TxtEht1Tab2NFl.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2NFl_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2NFl.MouseLeave
        TxtEht1Tab2NFl.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Proz1_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Proz1.MouseEnter
        TxtEht1Tab2Proz1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Proz1_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Proz1.MouseLeave
        TxtEht1Tab2Proz1.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Proz2_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Proz2.MouseEnter
        TxtEht1Tab2Proz2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Proz2_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Proz2.MouseLeave
        TxtEht1Tab2Proz2.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2QM_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2QM.MouseEnter
        TxtEht1Tab2QM.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2QM_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2QM.MouseLeave
        TxtEht1Tab2QM.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2StpAnz_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2StpAnz.MouseEnter
        TxtEht1Tab2StpAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2StpAnz_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2StpAnz.MouseLeave
        TxtEht1Tab2StpAnz.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Rows Z1 to Z5 each have Anf, End and Nr boxes with identical handlers, seven per row. A new
    ''' row needs the same seven handlers for its boxes to behave like the others.
    ''' </summary>
    Private Sub TxtEht1Tab2Z1Anf_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z1Anf.MouseEnter
        TxtEht1Tab2Z1Anf.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z1Anf_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z1Anf.MouseLeave
        TxtEht1Tab2Z1Anf.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z1End_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z1End.MouseEnter
        TxtEht1Tab2Z1End.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z1End_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z1End.MouseLeave
        TxtEht1Tab2Z1End.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' In each row, only the Nr box also restores its color when focus leaves. The Anf and End
    ''' boxes of the same row rely on MouseLeave alone.
    ''' </summary>
    Private Sub TxtEht1Tab2Z1Nr_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z1Nr.Leave
        TxtEht1Tab2Z1Nr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z1Nr_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z1Nr.MouseEnter
        TxtEht1Tab2Z1Nr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z1Nr_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z1Nr.MouseLeave
        TxtEht1Tab2Z1Nr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z2Anf_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z2Anf.MouseEnter
        TxtEht1Tab2Z2Anf.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z2Anf_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z2Anf.MouseLeave
        TxtEht1Tab2Z2Anf.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z2End_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z2End.MouseEnter
        TxtEht1Tab2Z2End.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z2End_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z2End.MouseLeave
        TxtEht1Tab2Z2End.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Same Leave-plus-mouse scheme as Z1Nr. Only the control name differs in the Handles clause
    ''' and in the body.
    ''' </summary>
    Private Sub TxtEht1Tab2Z2Nr_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z2Nr.Leave
        TxtEht1Tab2Z2Nr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z2Nr_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z2Nr.MouseEnter
        TxtEht1Tab2Z2Nr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z2Nr_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z2Nr.MouseLeave
        TxtEht1Tab2Z2Nr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z3Anf_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z3Anf.MouseEnter
        TxtEht1Tab2Z3Anf.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z3Anf_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z3Anf.MouseLeave
        TxtEht1Tab2Z3Anf.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z3End_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z3End.MouseEnter
        TxtEht1Tab2Z3End.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z3End_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z3End.MouseLeave
        TxtEht1Tab2Z3End.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Z3Nr follows the Z1Nr pattern exactly, so focus loss and pointer exit both write the leave
    ''' color.
    ''' </summary>
    Private Sub TxtEht1Tab2Z3Nr_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z3Nr.Leave
        TxtEht1Tab2Z3Nr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z3Nr_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z3Nr.MouseEnter
        TxtEht1Tab2Z3Nr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z3Nr_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z3Nr.MouseLeave
        TxtEht1Tab2Z3Nr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z4Anf_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z4Anf.MouseEnter
        TxtEht1Tab2Z4Anf.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z4Anf_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z4Anf.MouseLeave
        TxtEht1Tab2Z4Anf.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z4End_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z4End.MouseEnter
        TxtEht1Tab2Z4End.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z4End_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z4End.MouseLeave
        TxtEht1Tab2Z4End.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' Z4Nr matches the other row numbers; its MouseEnter and MouseLeave handlers follow directly
    ''' below.
    ''' </summary>
    Private Sub TxtEht1Tab2Z4Nr_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z4Nr.Leave
        TxtEht1Tab2Z4Nr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z4Nr_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z4Nr.MouseEnter
        TxtEht1Tab2Z4Nr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z4Nr_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z4Nr.MouseLeave
        TxtEht1Tab2Z4Nr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z5Anf_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z5Anf.MouseEnter
        TxtEht1Tab2Z5Anf.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z5Anf_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z5Anf.MouseLeave
        TxtEht1Tab2Z5Anf.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z5End_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z5End.MouseEnter
        TxtEht1Tab2Z5End.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z5End_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z5End.MouseLeave
        TxtEht1Tab2Z5End.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    ''' <summary>
    ''' This is the last row number box. Like Z1Nr to Z4Nr, it returns to normal on Leave or on
    ''' MouseLeave.
    ''' </summary>
    Private Sub TxtEht1Tab2Z5Nr_Leave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z5Nr.Leave
        TxtEht1Tab2Z5Nr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z5Nr_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z5Nr.MouseEnter
        TxtEht1Tab2Z5Nr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab2Z5Nr_MouseLeave(sender As Object, e As System.EventArgs) Handles TxtEht1Tab2Z5Nr.MouseLeave
        TxtEht1Tab2Z5Nr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub
#End Region

#Region "Tab3"
    ''' <summary>
    ''' Nine boxes, numbered 1 to 3 with suffixes a to c, each get the same enter handler. The box
    ''' name appears twice, in the Handles clause and in the body, so a copied handler must change
    ''' both names or it will recolor the wrong box.
    ''' </summary>
    Private Sub TxtEht1Tab3Pers1aAnz_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab3Pers1aAnz.MouseEnter
        TxtEht1Tab3Pers1aAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Among the handlers here, the Tab3 boxes get only MouseEnter, so the enter color is the only
    ''' one written to them in this region.
    ''' </summary>
    Private Sub TxtEht1Tab3Pers1bAnz_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab3Pers1bAnz.MouseEnter
        TxtEht1Tab3Pers1bAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers1cAnz_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab3Pers1cAnz.MouseEnter
        TxtEht1Tab3Pers1cAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers2aAnz_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab3Pers2aAnz.MouseEnter
        TxtEht1Tab3Pers2aAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers2bAnz_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab3Pers2bAnz.MouseEnter
        TxtEht1Tab3Pers2bAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers2cAnz_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab3Pers2cAnz.MouseEnter
        TxtEht1Tab3Pers2cAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Row 3 repeats rows 1 and 2. All nine handlers read LblColorEnter at event time, so they
    ''' share whatever color that label has at that moment.
    ''' </summary>
    Private Sub TxtEht1Tab3Pers3aAnz_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab3Pers3aAnz.MouseEnter
        TxtEht1Tab3Pers3aAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers3bAnz_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab3Pers3bAnz.MouseEnter
        TxtEht1Tab3Pers3bAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab3Pers3cAnz_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab3Pers3cAnz.MouseEnter
        TxtEht1Tab3Pers3cAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
#End Region

#Region "Tab4"
    ''' <summary>
    ''' The seven Zus boxes on the last tab each have a single MouseEnter handler built like those
    ''' on Tab3. The same naming rule applies: the Handles clause and the body must name the same
    ''' box.
    ''' </summary>
    Private Sub TxtEht1Tab4Zus1_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab4Zus1.MouseEnter
        TxtEht1Tab4Zus1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab4Zus2_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab4Zus2.MouseEnter
        TxtEht1Tab4Zus2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab4Zus3_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab4Zus3.MouseEnter
        TxtEht1Tab4Zus3.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab4Zus4_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab4Zus4.MouseEnter
        TxtEht1Tab4Zus4.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab4Zus5_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab4Zus5.MouseEnter
        TxtEht1Tab4Zus5.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    Private Sub TxtEht1Tab4Zus6_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab4Zus6.MouseEnter
        TxtEht1Tab4Zus6.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
    ''' <summary>
    ''' Zus7 ends the series. A new Zus box would need its own handler with both names changed to
    ''' pick up the highlight.
    ''' </summary>
    Private Sub TxtEht1Tab4Zus7_MouseEnter(sender As Object, e As System.EventArgs) Handles TxtEht1Tab4Zus7.MouseEnter
        TxtEht1Tab4Zus7.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub
#End Region

#End Region

End Class
