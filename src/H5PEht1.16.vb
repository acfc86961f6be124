Option Strict Off
Option Explicit On

Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out tab 1 (rents and settlement): one row per amount with caption and field, the sum
    ''' of the monthly amounts, the carried-forward amount, the two yes/no panels and the bank
    ''' account of the tenant for a direct debit. Each row is placed below the one before, so the
    ''' order of the assignments matters. No tenant data is read or written here.
    ''' </summary>
    Private Sub SubEht1Tab1Aufbau()
20:     Try
            LblEht1Tab1Ueb1.Left = 0 : LblEht1Tab1Ueb1.Top = 0
            LblEht1Tab1Ueb1.Height = HH24
            LblEht1Tab1Ueb1.Width = TabControl.Width - HW9
            ' Both colours are copied from labels on HausMStart, so the heading takes the start
            ' form's palette instead of fixed colour values.
            LblEht1Tab1Ueb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1Tab1Ueb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab1Ueb1.Text = "Hier erfassen Sie die monatliche Miete des Mieters und die Angaben für die Abrechnung."

            ' Monatliche Beträge, darunter die Summe
30:         LblEht1Tab1LKMiete.Left = 0 : LblEht1Tab1LKMiete.Top = LblEht1Tab1Ueb1.Top + LblEht1Tab1Ueb1.Height + HH6
            ' Every later caption in this tab copies LblEht1Tab1LKMiete.Width, so HW280 set here
            ' is the width of the whole caption column; changing it widens every caption.
            LblEht1Tab1LKMiete.Height = HH24 : LblEht1Tab1LKMiete.Width = HW280
            LblEht1Tab1LKMiete.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' The field begins where the caption ends (0 + HW280). All later fields, both panels
            ' and the sum label copy this Left, so it defines the field column.
            TxtEht1Tab1LKMiete.Left = LblEht1Tab1LKMiete.Left + LblEht1Tab1LKMiete.Width : TxtEht1Tab1LKMiete.Top = LblEht1Tab1LKMiete.Top
            ' HW140 is copied by the other two monthly amounts, the sum label and the
            ' carried-forward field, so all amount fields line up at one width.
            TxtEht1Tab1LKMiete.Height = HH24 : TxtEht1Tab1LKMiete.Width = HW140

            ' The monthly rows touch with no gap: this Top is the row above's Top plus its Height
            ' (HH24). Moving or resizing the first row therefore shifts every row below it.
            LblEht1Tab1LGSMiete.Left = 0 : LblEht1Tab1LGSMiete.Top = LblEht1Tab1LKMiete.Top + LblEht1Tab1LKMiete.Height
            LblEht1Tab1LGSMiete.Height = HH24 : LblEht1Tab1LGSMiete.Width = LblEht1Tab1LKMiete.Width
            LblEht1Tab1LGSMiete.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab1LGSMiete.Left = TxtEht1Tab1LKMiete.Left : TxtEht1Tab1LGSMiete.Top = LblEht1Tab1LGSMiete.Top
            TxtEht1Tab1LGSMiete.Height = HH24 : TxtEht1Tab1LGSMiete.Width = TxtEht1Tab1LKMiete.Width

            ' This is the third monthly amount, stacked the same way directly under the second.
            LblEht1Tab1LNK.Left = 0 : LblEht1Tab1LNK.Top = LblEht1Tab1LGSMiete.Top + LblEht1Tab1LGSMiete.Height
            LblEht1Tab1LNK.Height = HH24 : LblEht1Tab1LNK.Width = LblEht1Tab1LKMiete.Width
            LblEht1Tab1LNK.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab1LNK.Left = TxtEht1Tab1LKMiete.Left : TxtEht1Tab1LNK.Top = LblEht1Tab1LNK.Top
            TxtEht1Tab1LNK.Height = HH24 : TxtEht1Tab1LNK.Width = TxtEht1Tab1LKMiete.Width

            ' The extra HH3 gap sets the sum row slightly apart from the three amounts it totals:
            ' Top = Top of the third row + HH24 + HH3.
            LblEht1Tab1Summe.Left = 0 : LblEht1Tab1Summe.Top = LblEht1Tab1LNK.Top + LblEht1Tab1LNK.Height + HH3
            LblEht1Tab1Summe.Height = HH24 : LblEht1Tab1Summe.Width = LblEht1Tab1LKMiete.Width
            LblEht1Tab1Summe.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' The sum is a label: it follows the three amounts and is never typed.
            LblEht1Tab1SummeBetr.Left = TxtEht1Tab1LKMiete.Left : LblEht1Tab1SummeBetr.Top = LblEht1Tab1Summe.Top
            ' The sum label copies the field's Left and Width, so its number stands in the same
            ' column as the amounts above it.
            LblEht1Tab1SummeBetr.Height = HH24 : LblEht1Tab1SummeBetr.Width = TxtEht1Tab1LKMiete.Width
            ' The sum label gets the caption colour rather than the text boxes' look, which marks
            ' it as a value that cannot be typed.
            LblEht1Tab1SummeBetr.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            ' HH12 is a wider gap than the HH3 above the sum, so the carried-forward amount reads
            ' as a separate block and not as a fourth monthly amount.
            LblEht1Tab1VNK.Left = 0 : LblEht1Tab1VNK.Top = LblEht1Tab1Summe.Top + LblEht1Tab1Summe.Height + HH12
            LblEht1Tab1VNK.Height = HH24 : LblEht1Tab1VNK.Width = LblEht1Tab1LKMiete.Width
            LblEht1Tab1VNK.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab1VNK.Left = TxtEht1Tab1LKMiete.Left : TxtEht1Tab1VNK.Top = LblEht1Tab1VNK.Top
            TxtEht1Tab1VNK.Height = HH24 : TxtEht1Tab1VNK.Width = TxtEht1Tab1LKMiete.Width

            ' Gewerbemieter mit MwSt. Ja/Nein; the radio buttons sit in their own panel, so each
            ' pair is a group of its own.
40:         LblEht1Tab1GewerbeMwStJN.Left = 0 : LblEht1Tab1GewerbeMwStJN.Top = LblEht1Tab1VNK.Top + LblEht1Tab1VNK.Height + HH12
            LblEht1Tab1GewerbeMwStJN.Height = HH24 : LblEht1Tab1GewerbeMwStJN.Width = LblEht1Tab1LKMiete.Width
            LblEht1Tab1GewerbeMwStJN.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' The panel takes the field column's Left. The radio buttons inside it are positioned
            ' relative to the panel, which is why their Top is 0 and not the row's Top.
            PanelEht1Tab1GewerbeMwStJN.Left = TxtEht1Tab1LKMiete.Left : PanelEht1Tab1GewerbeMwStJN.Top = LblEht1Tab1GewerbeMwStJN.Top
            PanelEht1Tab1GewerbeMwStJN.Height = HH24 : PanelEht1Tab1GewerbeMwStJN.Width = HW140
            ' HW3 leaves a small inset from the panel's left edge so the first button does not
            ' touch the border.
            RadioEht1Tab1GewerbeMwStJ.Left = HW3 : RadioEht1Tab1GewerbeMwStJ.Top = 0
            RadioEht1Tab1GewerbeMwStJ.Height = HH24 : RadioEht1Tab1GewerbeMwStJ.Width = HW45
            ' The "no" button starts where the "yes" button ends: HW3 + HW45 inside the panel,
            ' with width HW75, so both fit in the panel's HW140.
            RadioEht1Tab1GewerbeMwStN.Left = RadioEht1Tab1GewerbeMwStJ.Left + RadioEht1Tab1GewerbeMwStJ.Width : RadioEht1Tab1GewerbeMwStN.Top = 0
            RadioEht1Tab1GewerbeMwStN.Height = HH24 : RadioEht1Tab1GewerbeMwStN.Width = HW75
            ' The help label sits right after the panel (field column + HW140) on the same row.
            ' Its width HW18 leaves room for a marker only.
            LblEht1Tab1GewerbeMwStJNHilfe.Left = PanelEht1Tab1GewerbeMwStJN.Left + PanelEht1Tab1GewerbeMwStJN.Width : LblEht1Tab1GewerbeMwStJNHilfe.Top = PanelEht1Tab1GewerbeMwStJN.Top
            LblEht1Tab1GewerbeMwStJNHilfe.Height = HH24 : LblEht1Tab1GewerbeMwStJNHilfe.Width = HW18

            ' Lastschrifteinzug einer Nachzahlung aus der Abrechnung Ja/Nein
            LblEht1Tab1LastAbrJN.Left = 0 : LblEht1Tab1LastAbrJN.Top = LblEht1Tab1GewerbeMwStJN.Top + LblEht1Tab1GewerbeMwStJN.Height + HH12
            ' The direct-debit row uses the same HH12 gap as the row above, keeping both yes/no
            ' rows evenly spaced.
            LblEht1Tab1LastAbrJN.Height = HH24 : LblEht1Tab1LastAbrJN.Width = LblEht1Tab1LKMiete.Width
            LblEht1Tab1LastAbrJN.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            PanelEht1Tab1LastAbrJN.Left = TxtEht1Tab1LKMiete.Left : PanelEht1Tab1LastAbrJN.Top = LblEht1Tab1LastAbrJN.Top
            ' The panel width is copied from the first panel, not set to HW140 again, so resizing
            ' the first panel resizes this one too.
            PanelEht1Tab1LastAbrJN.Height = HH24 : PanelEht1Tab1LastAbrJN.Width = PanelEht1Tab1GewerbeMwStJN.Width
            RadioEht1Tab1LastAbrJ.Left = HW3 : RadioEht1Tab1LastAbrJ.Top = 0
            ' Both radio widths are copied from the first pair, so changing HW45 or HW75 above
            ' changes both yes/no rows.
            RadioEht1Tab1LastAbrJ.Height = HH24 : RadioEht1Tab1LastAbrJ.Width = RadioEht1Tab1GewerbeMwStJ.Width
            RadioEht1Tab1LastAbrN.Left = RadioEht1Tab1LastAbrJ.Left + RadioEht1Tab1LastAbrJ.Width : RadioEht1Tab1LastAbrN.Top = 0
            RadioEht1Tab1LastAbrN.Height = HH24 : RadioEht1Tab1LastAbrN.Width = RadioEht1Tab1GewerbeMwStN.Width
            ' The help label follows this panel exactly as the first one follows its panel, so
            ' both help markers stand in one column.
            LblEht1Tab1LastAbrJNHilfe.Left = PanelEht1Tab1LastAbrJN.Left + PanelEht1Tab1LastAbrJN.Width : LblEht1Tab1LastAbrJNHilfe.Top = PanelEht1Tab1LastAbrJN.Top
            LblEht1Tab1LastAbrJNHilfe.Height = HH24 : LblEht1Tab1LastAbrJNHilfe.Width = HW18

            ' Bankverbindung des Mieters für den Vermerk unter der Abrechnung
50:         LblEht1Tab1LastBkBez.Left = 0 : LblEht1Tab1LastBkBez.Top = LblEht1Tab1LastAbrJN.Top + LblEht1Tab1LastAbrJN.Height + HH3
            LblEht1Tab1LastBkBez.Height = HH24 : LblEht1Tab1LastBkBez.Width = LblEht1Tab1LKMiete.Width
            LblEht1Tab1LastBkBez.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' The bank fields start in the same column as the amounts but are wider (HW360),
            ' because bank name, IBAN and holder are longer texts.
            TxtEht1Tab1LastBkBez.Left = TxtEht1Tab1LKMiete.Left : TxtEht1Tab1LastBkBez.Top = LblEht1Tab1LastBkBez.Top
            TxtEht1Tab1LastBkBez.Height = HH24 : TxtEht1Tab1LastBkBez.Width = HW360

            ' The bank rows touch with no gap, like the monthly amounts, so the four form one
            ' block below the HH3 gap.
            LblEht1Tab1LastBkIBAN.Left = 0 : LblEht1Tab1LastBkIBAN.Top = LblEht1Tab1LastBkBez.Top + LblEht1Tab1LastBkBez.Height
            LblEht1Tab1LastBkIBAN.Height = HH24 : LblEht1Tab1LastBkIBAN.Width = LblEht1Tab1LKMiete.Width
            LblEht1Tab1LastBkIBAN.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab1LastBkIBAN.Left = TxtEht1Tab1LKMiete.Left : TxtEht1Tab1LastBkIBAN.Top = LblEht1Tab1LastBkIBAN.Top
            ' The IBAN field copies the bank-name width, so changing HW360 in one place changes it
            ' for both.
            TxtEht1Tab1LastBkIBAN.Height = HH24 : TxtEht1Tab1LastBkIBAN.Width = TxtEht1Tab1LastBkBez.Width

            LblEht1Tab1LastBkBIC.Left = 0 : LblEht1Tab1LastBkBIC.Top = LblEht1Tab1LastBkIBAN.Top + LblEht1Tab1LastBkIBAN.Height
            LblEht1Tab1LastBkBIC.Height = HH24 : LblEht1Tab1LastBkBIC.Width = LblEht1Tab1LKMiete.Width
            LblEht1Tab1LastBkBIC.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab1LastBkBIC.Left = TxtEht1Tab1LKMiete.Left : TxtEht1Tab1LastBkBIC.Top = LblEht1Tab1LastBkBIC.Top
            ' BIC gets its own narrower width HW200 instead of copying the bank-name field.
            TxtEht1Tab1LastBkBIC.Height = HH24 : TxtEht1Tab1LastBkBIC.Width = HW200

            LblEht1Tab1LastBkInh.Left = 0 : LblEht1Tab1LastBkInh.Top = LblEht1Tab1LastBkBIC.Top + LblEht1Tab1LastBkBIC.Height
            LblEht1Tab1LastBkInh.Height = HH24 : LblEht1Tab1LastBkInh.Width = LblEht1Tab1LKMiete.Width
            LblEht1Tab1LastBkInh.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab1LastBkInh.Left = TxtEht1Tab1LKMiete.Left : TxtEht1Tab1LastBkInh.Top = LblEht1Tab1LastBkInh.Top
            ' The holder field copies the bank-name width, like the IBAN field.
            TxtEht1Tab1LastBkInh.Height = HH24 : TxtEht1Tab1LastBkInh.Width = TxtEht1Tab1LastBkBez.Width

        Catch ex As Exception
            ' Err.Erl gives the last numeric line label reached before the failure (20 to 50
            ' here), so the message shows which block of the layout was running.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1Tab1Aufbau !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            ' FileClose with no arguments closes every file opened with FileOpen. End then stops
            ' the whole program, so no half-built form stays open.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Lays out tab 4 (extra keys) with the row scheme of tab 2: caption from the house master data,
    ''' the tenant's share in a text box and the house sum in a label.
    ''' </summary>
    Private Sub SubEht1Tab4Aufbau()
        ' The four arrays are parallel: index Z1 ties one caption label, one text box, one sum
        ' label and one short name together. Their order must match, or a key's value lands next
        ' to another key's name.
        Dim LblZus() As Label = {LblEht1Tab4Zus1, LblEht1Tab4Zus2, LblEht1Tab4Zus3, LblEht1Tab4Zus4, LblEht1Tab4Zus5, LblEht1Tab4Zus6, LblEht1Tab4Zus7}
        Dim TxtZus() As TextBox = {TxtEht1Tab4Zus1, TxtEht1Tab4Zus2, TxtEht1Tab4Zus3, TxtEht1Tab4Zus4, TxtEht1Tab4Zus5, TxtEht1Tab4Zus6, TxtEht1Tab4Zus7}
        Dim LblObjSuZus() As Label = {LblEht1Tab4ObjSuZus1, LblEht1Tab4ObjSuZus2, LblEht1Tab4ObjSuZus3, LblEht1Tab4ObjSuZus4, LblEht1Tab4ObjSuZus5, LblEht1Tab4ObjSuZus6, LblEht1Tab4ObjSuZus7}
        ' The array holds the HObjKBezZus strings as they are when this sub runs. If those fields
        ' change later, the captions show the new names only after the layout runs again.
        Dim HKBezZus() As String = {HObjKBezZus1, HObjKBezZus2, HObjKBezZus3, HObjKBezZus4, HObjKBezZus5, HObjKBezZus6, HObjKBezZus7}

20:     Try
            LblEht1Tab4Ueb1.Left = 0 : LblEht1Tab4Ueb1.Top = 0
            LblEht1Tab4Ueb1.Height = HH24
            LblEht1Tab4Ueb1.Width = TabControl.Width - HW9
            LblEht1Tab4Ueb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1Tab4Ueb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab4Ueb1.Text = "Die Haus-Summen der Zusatzschlüssel werden hier auf die Mieter verteilt, sofern diese Schlüssel genutzt werden."

            '#--Überschriften: Zusatzschlüssel / dieser Mieter / Haus-Summe, je mit Hilfe am rechten Rand
30:         LblEht1Tab4Ueb2ObjBez.Left = 0 : LblEht1Tab4Ueb2ObjBez.Top = LblEht1Tab4Ueb1.Top + LblEht1Tab4Ueb1.Height + HH6
            ' HW210 is the width of the first column. The loop below copies it for every row
            ' caption, so the column and its heading stay aligned.
            LblEht1Tab4Ueb2ObjBez.Height = HH24 : LblEht1Tab4Ueb2ObjBez.Width = HW210
            LblEht1Tab4Ueb2ObjBez.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1Tab4Ueb2ObjBez.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab4Ueb2ObjBez.Text = "Zusatzschlüssel"
            ' The help label is placed inside the heading's right end (Left + Width − HW18), so it
            ' overlaps the heading's last HW18 instead of adding width.
            LblEht1Tab4Ueb2ObjBezHilfe.Left = LblEht1Tab4Ueb2ObjBez.Left + LblEht1Tab4Ueb2ObjBez.Width - HW18 : LblEht1Tab4Ueb2ObjBezHilfe.Top = LblEht1Tab4Ueb2ObjBez.Top
            LblEht1Tab4Ueb2ObjBezHilfe.Height = HH24 : LblEht1Tab4Ueb2ObjBezHilfe.Width = HW18

            ' Each heading column starts where the one before ends, so the three headings form one
            ' continuous bar.
            LblEht1Tab4Ueb2Eht.Left = LblEht1Tab4Ueb2ObjBez.Left + LblEht1Tab4Ueb2ObjBez.Width : LblEht1Tab4Ueb2Eht.Top = LblEht1Tab4Ueb2ObjBez.Top
            LblEht1Tab4Ueb2Eht.Height = HH24 : LblEht1Tab4Ueb2Eht.Width = HW140
            LblEht1Tab4Ueb2Eht.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1Tab4Ueb2Eht.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab4Ueb2Eht.Text = "dieser Mieter"
            LblEht1Tab4Ueb2EhtHilfe.Left = LblEht1Tab4Ueb2Eht.Left + LblEht1Tab4Ueb2Eht.Width - HW18 : LblEht1Tab4Ueb2EhtHilfe.Top = LblEht1Tab4Ueb2Eht.Top
            LblEht1Tab4Ueb2EhtHilfe.Height = HH24 : LblEht1Tab4Ueb2EhtHilfe.Width = HW18

            ' The third column, Haus-Summe, follows the tenant column the same way. Its Left is
            ' reused by the sum labels in every row.
            LblEht1Tab4Ueb2ObjSu.Left = LblEht1Tab4Ueb2Eht.Left + LblEht1Tab4Ueb2Eht.Width : LblEht1Tab4Ueb2ObjSu.Top = LblEht1Tab4Ueb2ObjBez.Top
            LblEht1Tab4Ueb2ObjSu.Height = HH24 : LblEht1Tab4Ueb2ObjSu.Width = HW140
            LblEht1Tab4Ueb2ObjSu.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1Tab4Ueb2ObjSu.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab4Ueb2ObjSu.Text = "Haus-Summe"
            LblEht1Tab4Ueb2ObjSuHilfe.Left = LblEht1Tab4Ueb2ObjSu.Left + LblEht1Tab4Ueb2ObjSu.Width - HW18 : LblEht1Tab4Ueb2ObjSuHilfe.Top = LblEht1Tab4Ueb2ObjSu.Top
            LblEht1Tab4Ueb2ObjSuHilfe.Height = HH24 : LblEht1Tab4Ueb2ObjSuHilfe.Width = HW18

            ' 7 Zeilen, each directly below the one before; the caption is the short name of the
            ' key from the house master data.
40:         For Z1 = 0 To 6
                LblZus(Z1).Left = 0
                ' The first row sits right under the heading (heading Top + HH24). Each further
                ' row adds HH24, so Z1 = 6 ends up six row heights lower and the seven rows touch.
                LblZus(Z1).Top = LblEht1Tab4Ueb2ObjBez.Top + LblEht1Tab4Ueb2ObjBez.Height + Z1 * HH24
                LblZus(Z1).Height = HH24 : LblZus(Z1).Width = LblEht1Tab4Ueb2ObjBez.Width
                LblZus(Z1).BackColor = HausMStart.LblFarbeGainsboro.BackColor
                ' The caption is the short name from the house master data, followed by
                ' Space(HEins). An empty short name leaves a caption of blanks only.
                LblZus(Z1).Text = HKBezZus(Z1) & Space(HEins)
                ' The text box takes the "dieser Mieter" heading's Left and Width, and the sum
                ' label takes the "Haus-Summe" heading's. Resizing a heading therefore resizes its
                ' whole column.
                TxtZus(Z1).Left = LblEht1Tab4Ueb2Eht.Left : TxtZus(Z1).Top = LblZus(Z1).Top
                TxtZus(Z1).Height = HH24 : TxtZus(Z1).Width = LblEht1Tab4Ueb2Eht.Width
                LblObjSuZus(Z1).Left = LblEht1Tab4Ueb2ObjSu.Left : LblObjSuZus(Z1).Top = LblZus(Z1).Top
                LblObjSuZus(Z1).Height = HH24 : LblObjSuZus(Z1).Width = LblEht1Tab4Ueb2ObjSu.Width
                LblObjSuZus(Z1).BackColor = HausMStart.LblFarbeGainsboro.BackColor
            Next Z1

        Catch ex As Exception
            ' This is the same failure path as in the tab 1 layout: Err.Erl names the last label
            ' reached (20 to 40), every FileOpen file is closed, and End stops the program.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1Tab4Aufbau !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' This builds the help text for the two-part tenant number in the shared field Hilfe. The text
    ''' replaces anything already there, and nothing is shown here.
    ''' </summary>
    Private Sub SubEht1Tab0HilfeBildenEhtNr12()
        Hilfe = "Die Mieter-Nr. ist 2-teilig:"
        Hilfe = Hilfe & vbNewLine & "1. Teil = lfd. Nummer 1 - 999 der Wohnung im Haus,"
        Hilfe = Hilfe & vbNewLine & "2. Teil = lfd. Nummer 0 - 99 für die Mieter dieser Wohnung bei Mieterwechsel oder Leerstand."
        Hilfe = Hilfe & vbNewLine & "Beispiel: Wohnung 5, erster Mieter 5/0, nach dessen Auszug Leerstand 5/1, der nächste Mieter 5/2."
        ' A blank line separates the explanation of the number from how entry proposes values.
        Hilfe = Hilfe & vbNewLine & vbNewLine & "Beim Erfassen werden nach der Eingabe des 1. Teils die nächste freie Nummer für den 2. Teil"
        Hilfe = Hilfe & vbNewLine & "und die Werte der Wohnung (Lage, Verteilerschlüssel, Zähler, Zusatzschlüssel) vorgeschlagen."
        Hilfe = Hilfe & vbNewLine & "Nach dem Speichern ist die Mieter-Nr. nicht mehr änderbar."
    End Sub

    ''' <summary>
    ''' This builds the help text for the person keys in the shared field Hilfe, replacing earlier
    ''' content, and does not display it.
    ''' </summary>
    Private Sub SubEht1Tab3HilfeBilden()
        Hilfe = "Personenschlüssel:"
        Hilfe = Hilfe & vbNewLine & "Für jeden der 3 Personenschlüssel erfassen Sie die Personenanzahl mit dem von-Datum"
        Hilfe = Hilfe & vbNewLine & "und bis zu 2 Änderungen der Personenanzahl, jeweils mit von- und bis-Datum."
        Hilfe = Hilfe & vbNewLine & "In der Abrechnung wird die Personenanzahl mit den Tagen im Abrechnungszeitraum verrechnet (Pers1*Tg)."
        Hilfe = Hilfe & vbNewLine & vbNewLine & "Bei einem Mieter-Wechsel wird das bis-Datum der Personenanzahl ausgefüllt,"
        ' The caption of the first tab is read at run time, so the help names the tab as it is
        ' currently labelled.
        Hilfe = Hilfe & vbNewLine & "ebenso das Datum 'Mieter bis' im Register >" & TabPage0.Text & "<."
        Hilfe = Hilfe & vbNewLine & "Ohne bis-Datum gilt die Personenanzahl bis zum Ende des Abrechnungszeitraums."
    End Sub

End Class
