Option Strict Off
Option Explicit On
Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out tab 1 like SubObj1Tab0Aufbau lays out tab 0: two headings over the full width,
    ''' then the five distribution keys on the left (caption, house sum, "?") and the eight meter
    ''' names on the right (caption, name). Every row is placed from the row above, so the order
    ''' of the blocks matters.
    ''' </summary>
    Private Sub SubObj1Tab1Aufbau()
120:    Try
            ' The shared start routine for tabs 0 to 2 runs before anything on this tab is placed.
            SubObj1Tab0bis2AufbauStart()

            'Ueberschriften
            LblObj1Tab1Ueb1.SetBounds(0, 0, TabControl.Width - HW9, HH24)
            ' The colours are copied at run time from the BackColor of labels on HausMStart.
            ' Changing those labels changes this heading: yellow background, green text.
            LblObj1Tab1Ueb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblObj1Tab1Ueb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblObj1Tab1Ueb1.Text = "Hier erfassen Sie die Haus-Summen der Verteilerschlüssel und die Bezeichnungen der Zähler."
            LblObj1Tab1Ueb2.SetBounds(0, LblObj1Tab1Ueb1.Top + LblObj1Tab1Ueb1.Height, LblObj1Tab1Ueb1.Width, HH24)
            LblObj1Tab1Ueb2.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' The second heading quotes the current caption of menu item MnuAnzEhtSuAbr between >
            ' and <. Renaming that menu entry changes this sentence too.
            LblObj1Tab1Ueb2.Text = "Die Haus-Summen werden mit der Summe der Mieter-Werte verglichen: >" & MnuAnzEhtSuAbr.Text & "<"

130:
            'Verteilerschlüssel: Spaltenköpfe
            LblObj1Tab1Ueb2AbrSchl.SetBounds(0, LblObj1Tab1Ueb2.Top + LblObj1Tab1Ueb2.Height + HH6, HW210, HH24)
            ' The sum head starts where the key head ends: at x = HW210 for HW140 pixels. The rows
            ' below reuse both heads' Left and Width, so resizing a head moves its whole column.
            LblObj1Tab1Ueb2AbrObjSu.SetBounds(LblObj1Tab1Ueb2AbrSchl.Left + LblObj1Tab1Ueb2AbrSchl.Width, LblObj1Tab1Ueb2AbrSchl.Top, HW140, HH24)
            ' The two meter heads are coloured here although they are placed only in block 140.
            ' Colour does not depend on position.
            For Each HLbl As Label In New Label() {LblObj1Tab1Ueb2AbrSchl, LblObj1Tab1Ueb2AbrObjSu, LblObj1Tab1Ueb2Z15, LblObj1Tab1Ueb2Z15Bez}
                HLbl.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
                HLbl.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            Next
            'Verteilerschlüssel: je Zeile Bezeichnung, Haus-Summe, Hilfe
            Dim TLblSchl() As Label = {LblObj1Tab1EhtAnz, LblObj1Tab1QM, LblObj1Tab1NFl, LblObj1Tab1GarAnz, LblObj1Tab1StpAnz}
            Dim TTxtSchl() As TextBox = {TxtObj1Tab1EhtAnz, TxtObj1Tab1QM, TxtObj1Tab1NFl, TxtObj1Tab1GarAnz, TxtObj1Tab1StpAnz}
            Dim THilfeSchl() As Label = {LblObj1Tab1EhtAnzHilfe, LblObj1Tab1QMHilfe, LblObj1Tab1NFlHilfe, LblObj1Tab1GarAnzHilfe, LblObj1Tab1StpAnzHilfe}
            ' The first row starts directly under the column heads, and each row adds HH24. The
            ' fifth key therefore sits at head bottom + 4 × HH24.
            Dim HTop As Integer = LblObj1Tab1Ueb2AbrSchl.Top + LblObj1Tab1Ueb2AbrSchl.Height
            For Z5 As Integer = 0 To TLblSchl.Length - 1
                TLblSchl(Z5).SetBounds(0, HTop, LblObj1Tab1Ueb2AbrSchl.Width, HH24)
                TLblSchl(Z5).BackColor = HausMStart.LblFarbeGainsboro.BackColor
                TTxtSchl(Z5).SetBounds(LblObj1Tab1Ueb2AbrObjSu.Left, HTop, LblObj1Tab1Ueb2AbrObjSu.Width, HH24)
                ' The "?" label is HW18 wide and follows its sum box directly, so it shifts if the
                ' sum column width changes.
                THilfeSchl(Z5).SetBounds(TTxtSchl(Z5).Left + TTxtSchl(Z5).Width, HTop, HW18, HH24)
                HTop = HTop + HH24
            Next

140:
            'Zähler: Spaltenköpfe rechts neben den Verteilerschlüsseln
            LblObj1Tab1Ueb2Z15.SetBounds(LblObj1Tab1Ueb2AbrObjSu.Left + LblObj1Tab1Ueb2AbrObjSu.Width + HW45, LblObj1Tab1Ueb2AbrSchl.Top, HW250, HH24)
            LblObj1Tab1Ueb2Z15Bez.SetBounds(LblObj1Tab1Ueb2Z15.Left + LblObj1Tab1Ueb2Z15.Width, LblObj1Tab1Ueb2Z15.Top, HW140, HH24)
            ' One help label serves all eight meter names. It sits in the header row rather than
            ' on each row.
            LblObj1Tab1Z15BezHilfe.SetBounds(LblObj1Tab1Ueb2Z15Bez.Left + LblObj1Tab1Ueb2Z15Bez.Width, LblObj1Tab1Ueb2Z15.Top, HW18, HH24)
            'Zähler: je Zeile Bezeichnung und Kurzbezeichnung (max. 8 Stellen)
            Dim TLblZ() As Label = {LblObj1Tab1KBezZ1, LblObj1Tab1KBezZ2, LblObj1Tab1KBezZ3, LblObj1Tab1KBezZ4, LblObj1Tab1KBezZ5, LblObj1Tab1KBezZ123, LblObj1Tab1KBezZ234, LblObj1Tab1KBezZ345}
            Dim TTxtZ() As TextBox = {TxtObj1Tab1KBezZ1, TxtObj1Tab1KBezZ2, TxtObj1Tab1KBezZ3, TxtObj1Tab1KBezZ4, TxtObj1Tab1KBezZ5, TxtObj1Tab1KBezZ123, TxtObj1Tab1KBezZ234, TxtObj1Tab1KBezZ345}
            ' The meter heads share Top and height HH24 with the key heads. So this start equals
            ' the first key row, and meter rows 1 to 5 line up with the five keys, while the three
            ' combined meters run on below.
            HTop = LblObj1Tab1Ueb2Z15.Top + LblObj1Tab1Ueb2Z15.Height
            For Z5 As Integer = 0 To TLblZ.Length - 1
                TLblZ(Z5).SetBounds(LblObj1Tab1Ueb2Z15.Left, HTop, LblObj1Tab1Ueb2Z15.Width, HH24)
                TLblZ(Z5).BackColor = HausMStart.LblFarbeGainsboro.BackColor
                TTxtZ(Z5).SetBounds(LblObj1Tab1Ueb2Z15Bez.Left, HTop, LblObj1Tab1Ueb2Z15Bez.Width, HH24)
                HTop = HTop + HH24
            Next

        Catch ex As Exception
            ' The numbered labels mark the blocks Err.Erl can report: 120 for the headings, 130
            ' for the key table, 140 for the meter table.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubObj1Tab1Aufbau " & _
                    "!" & vbCrLf & _
                    "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End 'Abbruch
        End Try
    End Sub

    ''' <summary>
    ''' Lays out tab 2: the heading, the column heads (name, house sum, "?") and the seven extra
    ''' keys, each with its caption, short name and house sum.
    ''' </summary>
    Private Sub SubObj1Tab2Aufbau()
120:    Try
            SubObj1Tab0bis2AufbauStart()

            'Ueberschrift
            LblObj1Tab2Ueb1.SetBounds(0, 0, TabControl.Width - HW9, HH24)
            LblObj1Tab2Ueb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblObj1Tab2Ueb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblObj1Tab2Ueb1.Text = "Hier erfassen Sie die Zusatzschlüssel 1-7 mit Kurzbezeichnung und Haus-Summe."

130:
            'Spaltenköpfe: Bezeichnung über Zeilentext und Kurzbezeichnung, Haus-Summe
            LblObj1Tab2Ueb2Zus17Bez.SetBounds(0, LblObj1Tab2Ueb1.Top + LblObj1Tab2Ueb1.Height + HH6, HW240 + HW111, HH24)
            LblObj1Tab2Ueb2Zus17ObjSu.SetBounds(LblObj1Tab2Ueb2Zus17Bez.Left + LblObj1Tab2Ueb2Zus17Bez.Width, LblObj1Tab2Ueb2Zus17Bez.Top, HW140, HH24)
            ' A single "?" label after the sum head serves all seven keys. It is not coloured with
            ' the two heads.
            LblObj1Tab2ZusAllgHilfe.SetBounds(LblObj1Tab2Ueb2Zus17ObjSu.Left + LblObj1Tab2Ueb2Zus17ObjSu.Width, LblObj1Tab2Ueb2Zus17Bez.Top, HW18, HH24)
            For Each HLbl As Label In New Label() {LblObj1Tab2Ueb2Zus17Bez, LblObj1Tab2Ueb2Zus17ObjSu}
                HLbl.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
                HLbl.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            Next

140:
            Dim TLblZus() As Label = {LblObj1Tab2KBezZus1, LblObj1Tab2KBezZus2, LblObj1Tab2KBezZus3, LblObj1Tab2KBezZus4, LblObj1Tab2KBezZus5, LblObj1Tab2KBezZus6, LblObj1Tab2KBezZus7}
            Dim TTxtKBez() As TextBox = {TxtObj1Tab2KBezZus1, TxtObj1Tab2KBezZus2, TxtObj1Tab2KBezZus3, TxtObj1Tab2KBezZus4, TxtObj1Tab2KBezZus5, TxtObj1Tab2KBezZus6, TxtObj1Tab2KBezZus7}
            Dim TTxtZus() As TextBox = {TxtObj1Tab2Zus1, TxtObj1Tab2Zus2, TxtObj1Tab2Zus3, TxtObj1Tab2Zus4, TxtObj1Tab2Zus5, TxtObj1Tab2Zus6, TxtObj1Tab2Zus7}
            ' The seven rows start under the heads and step down by HH24 each, so the seventh row
            ' sits at head bottom + 6 × HH24.
            Dim HTop As Integer = LblObj1Tab2Ueb2Zus17Bez.Top + LblObj1Tab2Ueb2Zus17Bez.Height
            For Z5 As Integer = 0 To TLblZus.Length - 1
                TLblZus(Z5).SetBounds(0, HTop, HW240, HH24)
                TLblZus(Z5).BackColor = HausMStart.LblFarbeGainsboro.BackColor
                ' The short-name box starts at x = HW240, and the sum box takes the sum head's
                ' Left of HW240 + HW111. The two boxes touch with no gap.
                TTxtKBez(Z5).SetBounds(TLblZus(Z5).Left + TLblZus(Z5).Width, HTop, HW111, HH24)
                TTxtZus(Z5).SetBounds(LblObj1Tab2Ueb2Zus17ObjSu.Left, HTop, LblObj1Tab2Ueb2Zus17ObjSu.Width, HH24)
                HTop = HTop + HH24
            Next

        Catch ex As Exception
            ' As on tab 1, Err.Erl reports 120, 130 or 140 according to the block that failed, and
            ' End then stops the program.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubObj1Tab2Aufbau " & _
                    "!" & vbCrLf & _
                    "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlerMeldung()
            FileClose()
            End 'Abbruch
        End Try
    End Sub
End Class
