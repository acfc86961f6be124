' Handles focus, mouse and click events for the controls of the H5PEht1 form. Most handlers only
' swap a control's BackColor between the LblColorEnter and LblColorLeave colours taken from
' HausMStart, so tabbing into a control and pointing at it give the same highlight. The two list
' views ListViewObjNr and ListViewEhtNr shrink to a small height when focus leaves, store the
' first selected index in shared variables and scroll that item back into view; ListViewEhtNr can
' also be enlarged by a click. The three amount boxes on tab 1 rewrite their own text on Leave and
' then recompute the total shown in LblEht1Tab1SummeBetr from all three boxes, using the shared
' scratch variable HNumD. A nested comparer sorts list view items by the text of the column whose
' index is held in HSortSpalte.
Option Explicit On

Imports H30Test.H5PALLG2
Imports H30Test.H5PKonst

Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    Private Sub ListViewObjNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        Me.ListViewObjNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Focus and hover both set the enter colour, so the list is highlighted whether the user tabs
    ''' in or points at it.
    ''' </summary>
    Private Sub ListViewEhtNr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Enter
        Me.ListViewEhtNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEhtNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseEnter
        Me.ListViewEhtNr.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Shrinks the unit list once focus moves on and keeps the selected row in view. The index goes
    ''' into HListViewEhtNrIndex, where -1 means that nothing is selected.
    ''' </summary>
    Private Sub ListViewEhtNr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Leave
288:    Try
            Me.ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor
            ' Setting the small height on every Leave undoes any enlargement made in
            ' ListViewEhtNr_Click, so the list always ends up compact after losing focus.
            Me.ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
310:        If Me.ListViewEhtNr.SelectedIndices.Count > 0 Then HListViewEhtNrIndex = Me.ListViewEhtNr.SelectedIndices(0) Else HListViewEhtNrIndex = -1
            ' This is skipped for -1. EnsureVisible scrolls the shrunken list so the selected row
            ' stays on screen, for example item 12 of 20 in a list that now shows only a few rows.
            If HListViewEhtNrIndex >= 0 Then
312:            Me.ListViewEhtNr.Items.Item(HListViewEhtNrIndex).EnsureVisible()
            End If
        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed inside the Try, so the message shows
            ' whether reading the selection or scrolling to it failed.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewEhtNr.Leave !" & vbCrLf & _
                              "Fehlerzeile = " & Err.Erl
            ' SubFehlerMeldung takes its text from HSubFehlerText1 rather than from a parameter,
            ' so that variable has to be set before the call.
            SubFehlerMeldung()
            ' FileClose without arguments closes every file opened through the Visual Basic file
            ' functions, and End then stops the whole application. An exception here therefore
            ' ends the program instead of returning to the form.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The leave colour comes back when the pointer exits, even if the list still has focus,
    ''' because the hover and focus handlers write the same BackColor.
    ''' </summary>
    Private Sub ListViewEhtNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.MouseLeave
        Me.ListViewEhtNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Does the same as ListViewEhtNr_Leave for the object list, using that list's own height and
    ''' index variables, and -1 again means no selection.
    ''' </summary>
    Private Sub ListViewObjNr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.Leave
277:    Try
            Me.ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
            Me.ListViewObjNr.Height = HListViewObjNrHoeheKlein
310:        If Me.ListViewObjNr.SelectedIndices.Count > 0 Then HListViewObjNrIndex = Me.ListViewObjNr.SelectedIndices(0) Else HListViewObjNrIndex = -1
            If HListViewObjNrIndex >= 0 Then
312:            Me.ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()
            End If
        Catch ex As Exception
            ' The routine name in the message tells this handler apart from the matching handler
            ' of the unit list.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Leave !" & vbCrLf & _
                              "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        Me.ListViewObjNr.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Each click toggles the unit list. A click on the full-size list shrinks it and scrolls the
    ''' selection into view. A click on the small list enlarges it only when it holds more items
    ''' than the limit.
    ''' </summary>
    Private Sub ListViewEhtNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Click
22:     Try
            ' The branch depends on exact equality with HListViewEhtNrHoeheVoll, so any other
            ' height, including one changed elsewhere, counts as collapsed.
            If Me.ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                Me.ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
310:            If Me.ListViewEhtNr.SelectedIndices.Count > 0 Then HListViewEhtNrIndex = Me.ListViewEhtNr.SelectedIndices(0) Else HListViewEhtNrIndex = -1
                ' The index is read again here rather than taken from the stored value, because
                ' the click may just have changed the selection.
                If HListViewEhtNrIndex >= 0 Then
312:                Me.ListViewEhtNr.Items.Item(HListViewEhtNrIndex).EnsureVisible()
                End If
            Else
                ' For example, with HListViewEhtNrMaxAnz = 5, a list of 8 items is enlarged, while
                ' a list of 5 or fewer keeps its small height.
                If Me.ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                    Me.ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                    ' BringToFront raises the enlarged list in z-order so that it draws above the
                    ' neighbouring controls it now covers.
                    Me.ListViewEhtNr.BringToFront()
                End If
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewEhtNr.Click !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' This Enter handler and the ones that follow for radio buttons and text boxes only set the
    ''' focus colour and change no values.
    ''' </summary>
    Private Sub RadioEht1Tab0LeerJ_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerJ.Enter
        Me.RadioEht1Tab0LeerJ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab0LeerN_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab0LeerN.Enter
        Me.RadioEht1Tab0LeerN.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab1LastAbrJ_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrJ.Enter
        Me.RadioEht1Tab1LastAbrJ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab1LastAbrN_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1LastAbrN.Enter
        Me.RadioEht1Tab1LastAbrN.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab1GewerbeMwStJ_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1GewerbeMwStJ.Enter
        Me.RadioEht1Tab1GewerbeMwStJ.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub RadioEht1Tab1GewerbeMwStN_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEht1Tab1GewerbeMwStN.Enter
        Me.RadioEht1Tab1GewerbeMwStN.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab0EhtNr1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EhtNr1.Enter
        Me.TxtEht1Tab0EhtNr1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab0EhtNr2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab0EhtNr2.Enter
        Me.TxtEht1Tab0EhtNr2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2EhtAnz_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2EhtAnz.Enter
        Me.TxtEht1Tab2EhtAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2GarAnz_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2GarAnz.Enter
        Me.TxtEht1Tab2GarAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2NFl_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2NFl.Enter
        Me.TxtEht1Tab2NFl.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Proz1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Proz1.Enter
        Me.TxtEht1Tab2Proz1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Proz2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Proz2.Enter
        Me.TxtEht1Tab2Proz2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2QM_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2QM.Enter
        Me.TxtEht1Tab2QM.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2StpAnz_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2StpAnz.Enter
        Me.TxtEht1Tab2StpAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z1End_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z1End.Enter
        Me.TxtEht1Tab2Z1End.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z1Anf_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z1Anf.Enter
        Me.TxtEht1Tab2Z1Anf.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z2Anf_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z2Anf.Enter
        Me.TxtEht1Tab2Z2Anf.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z3Anf_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z3Anf.Enter
        Me.TxtEht1Tab2Z3Anf.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z4Anf_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z4Anf.Enter
        Me.TxtEht1Tab2Z4Anf.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z5Anf_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z5Anf.Enter
        Me.TxtEht1Tab2Z5Anf.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z2End_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z2End.Enter
        Me.TxtEht1Tab2Z2End.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z3End_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z3End.Enter
        Me.TxtEht1Tab2Z3End.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z4End_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z4End.Enter
        Me.TxtEht1Tab2Z4End.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z5End_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z5End.Enter
        Me.TxtEht1Tab2Z5End.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers1aAnz_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1aAnz.Enter
        Me.TxtEht1Tab3Pers1aAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers1bAnz_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1bAnz.Enter
        Me.TxtEht1Tab3Pers1bAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers1cAnz_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers1cAnz.Enter
        Me.TxtEht1Tab3Pers1cAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers2aAnz_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2aAnz.Enter
        Me.TxtEht1Tab3Pers2aAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers2bAnz_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2bAnz.Enter
        Me.TxtEht1Tab3Pers2bAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers2cAnz_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers2cAnz.Enter
        Me.TxtEht1Tab3Pers2cAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers3aAnz_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3aAnz.Enter
        Me.TxtEht1Tab3Pers3aAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers3bAnz_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3bAnz.Enter
        Me.TxtEht1Tab3Pers3bAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab3Pers3cAnz_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab3Pers3cAnz.Enter
        Me.TxtEht1Tab3Pers3cAnz.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab4Zus1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus1.Enter
        Me.TxtEht1Tab4Zus1.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab4Zus2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus2.Enter
        Me.TxtEht1Tab4Zus2.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab4Zus3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus3.Enter
        Me.TxtEht1Tab4Zus3.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab4Zus4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus4.Enter
        Me.TxtEht1Tab4Zus4.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab4Zus5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus5.Enter
        Me.TxtEht1Tab4Zus5.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab4Zus6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus6.Enter
        Me.TxtEht1Tab4Zus6.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab4Zus7_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab4Zus7.Enter
        Me.TxtEht1Tab4Zus7.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab2Z3Nr_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab2Z3Nr.Enter
        Me.TxtEht1Tab2Z3Nr.BackColor = HausMStart.LblColorEnter.BackColor
        ' Unlike the other Enter handlers, this one also strips leading and trailing blanks when
        ' the box gains focus, so the stored text is trimmed even if the user changes nothing.
        Me.TxtEht1Tab2Z3Nr.Text = Trim(TxtEht1Tab2Z3Nr.Text)
    End Sub

    Private Sub TxtEht1Tab1LGSMiete_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LGSMiete.Enter
        Me.TxtEht1Tab1LGSMiete.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1LKMiete_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LKMiete.Enter
        Me.TxtEht1Tab1LKMiete.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1LNK_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LNK.Enter
        Me.TxtEht1Tab1LNK.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Whenever this box loses focus, its text is rewritten through FunNumDru72 and the total of
    ''' the three tab 1 amounts is computed again.
    ''' </summary>
    Private Sub TxtEht1Tab1LNK_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LNK.Leave
        Me.TxtEht1Tab1LNK.BackColor = HausMStart.LblColorLeave.BackColor
        ' Non-numeric text, including an empty box, is treated as 0 before it is written back.
        If IsNumeric(TxtEht1Tab1LNK.Text) Then
            HNumD = TxtEht1Tab1LNK.Text
        Else
            HNumD = 0
        End If
        ' Because the FunNumDru72 result is written into the box, the sum below reads this
        ' rewritten text and not the raw input.
        TxtEht1Tab1LNK.Text = FunNumDru72(HNumD)
        ' HNumD is reused as the accumulator, so it has to be reset after holding the single field
        ' value, or that value would be counted twice.
        HNumD = 0
        ' A field is added only if its current text parses, so a non-numeric field adds nothing.
        ' For example, 500.00, 100.00 and 150.00 give 750.00.
        If IsNumeric(TxtEht1Tab1LKMiete.Text) Then
            HNumD = HNumD + CType(TxtEht1Tab1LKMiete.Text, Decimal)
        End If
        If IsNumeric(TxtEht1Tab1LGSMiete.Text) Then
            HNumD = HNumD + CType(TxtEht1Tab1LGSMiete.Text, Decimal)
        End If
        If IsNumeric(TxtEht1Tab1LNK.Text) Then
            HNumD = HNumD + CType(TxtEht1Tab1LNK.Text, Decimal)
        End If
        ' The total is written through the same FunNumDru72 call as the three boxes.
        LblEht1Tab1SummeBetr.Text = FunNumDru72(HNumD)
    End Sub

    ''' <summary>
    ''' Follows the same steps as the LNK handler, but inside a Try block and with a range check
    ''' before the text is rewritten.
    ''' </summary>
    Private Sub TxtEht1Tab1LKMiete_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LKMiete.Leave
340:    Try
            Me.TxtEht1Tab1LKMiete.BackColor = HausMStart.LblColorLeave.BackColor
            If IsNumeric(TxtEht1Tab1LKMiete.Text) Then
                ' Like IsNumeric, the Decimal conversion uses the current culture's separators, so
                ' the same input parses the same way in both calls.
                HNumD = CType(TxtEht1Tab1LKMiete.Text, Decimal)
            Else
                HNumD = 0
            End If
            ' Values outside ±9,999,999.99 become 0. For example, 12000000 turns into 0.00, while
            ' 9999999.99 is kept.
            If HNumD < -9999999.99D Or HNumD > 9999999.99D Then
                HNumD = 0
            End If
            TxtEht1Tab1LKMiete.Text = FunNumDru72(HNumD)
            HNumD = 0
            ' All three fields are summed here, so LblEht1Tab1SummeBetr matches the boxes
            ' whichever of them was edited last.
            If IsNumeric(TxtEht1Tab1LKMiete.Text) Then
                HNumD = HNumD + CType(TxtEht1Tab1LKMiete.Text, Decimal)
            End If
            If IsNumeric(TxtEht1Tab1LGSMiete.Text) Then
                HNumD = HNumD + CType(TxtEht1Tab1LGSMiete.Text, Decimal)
            End If
            If IsNumeric(TxtEht1Tab1LNK.Text) Then
                HNumD = HNumD + CType(TxtEht1Tab1LNK.Text, Decimal)
            End If
            LblEht1Tab1SummeBetr.Text = FunNumDru72(HNumD)
        Catch ex As Exception
            ' Err.Erl again names the last numeric label reached, which tells a failure in the
            ' conversion steps apart from one in the summing steps.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".TxtEht1Tab1LKMiete.Leave !" & vbCrLf & _
                              "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as TxtEht1Tab1LNK_Leave for the third amount box and recomputes the
    ''' same total. Decimal addition of the three values gives the same result in any order.
    ''' </summary>
    Private Sub TxtEht1Tab1LGSMiete_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LGSMiete.Leave
        Me.TxtEht1Tab1LGSMiete.BackColor = HausMStart.LblColorLeave.BackColor
        If IsNumeric(TxtEht1Tab1LGSMiete.Text) Then
            ' The string is converted to Decimal implicitly on assignment; the IsNumeric check
            ' above has already filtered out text that will not parse.
            HNumD = TxtEht1Tab1LGSMiete.Text
        Else
            HNumD = 0
        End If
        TxtEht1Tab1LGSMiete.Text = FunNumDru72(HNumD)
        HNumD = 0
        If IsNumeric(TxtEht1Tab1LKMiete.Text) Then
            HNumD = HNumD + CType(TxtEht1Tab1LKMiete.Text, Decimal)
        End If
        If IsNumeric(TxtEht1Tab1LGSMiete.Text) Then
            HNumD = HNumD + CType(TxtEht1Tab1LGSMiete.Text, Decimal)
        End If
        If IsNumeric(TxtEht1Tab1LNK.Text) Then
            HNumD = HNumD + CType(TxtEht1Tab1LNK.Text, Decimal)
        End If
        LblEht1Tab1SummeBetr.Text = FunNumDru72(HNumD)
    End Sub

    Private Sub TxtEht1Tab1LGSMiete_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LGSMiete.MouseEnter
        Me.TxtEht1Tab1LGSMiete.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Leaving with the pointer resets the colour even while the box still has the keyboard focus,
    ''' because hover and focus share BackColor.
    ''' </summary>
    Private Sub TxtEht1Tab1LGSMiete_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LGSMiete.MouseLeave
        Me.TxtEht1Tab1LGSMiete.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab1LKMiete_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LKMiete.MouseEnter
        Me.TxtEht1Tab1LKMiete.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1LKMiete_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LKMiete.MouseLeave
        Me.TxtEht1Tab1LKMiete.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab1LNK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LNK.MouseEnter
        Me.TxtEht1Tab1LNK.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1LNK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1LNK.MouseLeave
        Me.TxtEht1Tab1LNK.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Any pointer movement over a tab page hides LblEht1SpEnde. Each of the five pages has its own
    ''' handler that does the same thing.
    ''' </summary>
    Private Sub TabPage0_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage0.MouseMove
        LblEht1SpEnde.Visible = False
    End Sub

    Private Sub TabPage1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage1.MouseMove
        LblEht1SpEnde.Visible = False
    End Sub

    Private Sub TabPage2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage2.MouseMove
        LblEht1SpEnde.Visible = False
    End Sub

    Private Sub TabPage3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage3.MouseMove
        LblEht1SpEnde.Visible = False
    End Sub

    Private Sub TabPage4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage4.MouseMove
        LblEht1SpEnde.Visible = False
    End Sub

    Private Sub TxtEht1Tab1VNK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1VNK.MouseEnter
        Me.TxtEht1Tab1VNK.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub TxtEht1Tab1VNK_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1VNK.Enter
        Me.TxtEht1Tab1VNK.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Unlike the three amount boxes above, leaving this box only restores the colour. Its value is
    ''' not part of the total in LblEht1Tab1SummeBetr.
    ''' </summary>
    Private Sub TxtEht1Tab1VNK_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1VNK.Leave
        Me.TxtEht1Tab1VNK.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub TxtEht1Tab1VNK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEht1Tab1VNK.MouseLeave
        Me.TxtEht1Tab1VNK.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' The combo box follows the same colour pattern as the text boxes: the enter colour on focus
    ''' or hover, and the leave colour when either ends.
    ''' </summary>
    Private Sub CboEht1Tab0EhtArt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboEht1Tab0EhtArt.Leave
        Me.CboEht1Tab0EhtArt.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    Private Sub CboEht1Tab0EhtArt_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboEht1Tab0EhtArt.Enter
        Me.CboEht1Tab0EhtArt.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub CboEht1Tab0EhtArt_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboEht1Tab0EhtArt.MouseEnter
        Me.CboEht1Tab0EhtArt.BackColor = HausMStart.LblColorEnter.BackColor
    End Sub

    Private Sub CboEht1Tab0EhtArt_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboEht1Tab0EhtArt.MouseLeave
        Me.CboEht1Tab0EhtArt.BackColor = HausMStart.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Orders ListViewItems by the text of the subitem at index HSortSpalte. The index is read at
    ''' each comparison, so it has to be set before a sort that uses this comparer starts, and it
    ''' must stay unchanged until the sort is done.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer
        ''' <summary>
        ''' Returns the sign from String.Compare: negative when x sorts before y, zero when they are
        ''' equal, positive otherwise. The comparison is culture-sensitive and works on text, so
        ''' "10" sorts before "9".
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' Both arguments must be ListViewItems with more than HSortSpalte subitems; otherwise
            ' the cast or the SubItems indexer throws.
            Return [String].Compare(
                CType(x, ListViewItem).SubItems(HSortSpalte).Text,
                CType(y, ListViewItem).SubItems(HSortSpalte).Text)
        End Function
    End Class
End Class
