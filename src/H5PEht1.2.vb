' Positions and colours the controls of one tab page on this form entirely in code, with nothing
' read from or written to data. The page has three parts: a distribution-key block, a meter table
' and a catch that ends the program. The key block has a heading row, a column of captions, a
' column of input boxes under "dieser Mieter" and a column of read-only value labels under
' "Haus-Summe". The meter table has column headings and five rows, each with a caption, three
' input boxes and a consumption label. Almost every Left and Top is copied or summed from a
' control placed earlier, so the order of the assignments is part of the layout. Heading and row
' colours come from labels on HausMStart rather than from fixed colour values.
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

#Region "Subprozeduren"


    ''' <summary>
    ''' Assigns absolute Left, Top, Width and Height values, so calling it again gives the same
    ''' layout, apart from the banner width, which follows TabControl.Width at the moment of the
    ''' call. Call it only after TabControl has its final width and the H5PKonst sizes are set. As a
    ''' side effect it leaves H5PKonst.HNumD at 100. Besides the fixed headings, it fills only the
    ''' five meter captions and the two Proz house-sum cells.
    ''' </summary>
    Private Sub SubEht1Tab2Aufbau()


        '****************************************************
        '** Unterprogramm: SubEht1Tab2Aufbau               **
        '** Erstellt : 06.06.15                            **
        '** Version  : V4.0                                **
        '**                                                **
        '** Aufbau der Verteilerschlüssel-Anzeige          **
        '****************************************************

120:
        ' A failing assignment anywhere in the block jumps straight to the Catch, leaving the
        ' controls after it unplaced, but the Catch ends the program in any case.
        Try

            '#--Uerbschriftszeile 1
            LblEHt1Tab2Ueb1.Left = H5PKonst.HEins * 0
            ' The banner sits at the origin (Left 0 from HEins * 0, Top 0), and every other Top in
            ' this routine chains back to it.
            LblEHt1Tab2Ueb1.Top = H5PKonst.HEins * 0
            LblEHt1Tab2Ueb1.Height = H5PKonst.HH24
            ' The banner is HW9 narrower than TabControl at the time of the call. Because the
            ' width is copied once, a later resize of TabControl does not reach this label unless
            ' the routine runs again.
            LblEHt1Tab2Ueb1.Width = TabControl.Width - H5PKonst.HW9
            ' Heading colours are copied from the BackColor of the HausMStart labels. Recolouring
            ' those labels changes every heading here the next time this routine runs.
            LblEHt1Tab2Ueb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEHt1Tab2Ueb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEHt1Tab2Ueb1.Text = "Die Haus-Summen der Verteilerschlüssel werden hier auf die Mieter verteilt, sofern diese Schlüssel genutzt werden."


            '#--Überschrift: Verteilerschlüssel
            LblEht1Tab2UebVerteiler.Left = H5PKonst.HEins * 0
            ' Worked example: Top = 0 + HH24 + HH6, which leaves an HH6 gap below the banner
            ' before the column headings start.
            LblEht1Tab2UebVerteiler.Top = LblEHt1Tab2Ueb1.Top + LblEHt1Tab2Ueb1.Height + H5PKonst.HH6
            LblEht1Tab2UebVerteiler.Height = H5PKonst.HH24
            ' HW210 sets the width of the whole caption column. Through UebEhtAnteil.Left it
            ' becomes the caption width of every row and the Left of every input box and
            ' meter-number box.
            LblEht1Tab2UebVerteiler.Width = H5PKonst.HW210
            LblEht1Tab2UebVerteiler.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab2UebVerteiler.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1Tab2UebVerteiler.Text = "Verteilerschlüssel"

            '#--Überschrift: Anteil dieses Mieters 
            LblEht1Tab2UebEhtAnteil.Left = LblEht1Tab2UebVerteiler.Left + LblEht1Tab2UebVerteiler.Width
            ' The three column headings share this Top, so moving the Verteiler heading moves all
            ' of them.
            LblEht1Tab2UebEhtAnteil.Top = LblEht1Tab2UebVerteiler.Top
            LblEht1Tab2UebEhtAnteil.Height = H5PKonst.HH24
            LblEht1Tab2UebEhtAnteil.Width = H5PKonst.HW140
            LblEht1Tab2UebEhtAnteil.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1Tab2UebEhtAnteil.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab2UebEhtAnteil.Text = "dieser Mieter"

            '#--Überschrift: Anteil dieses Mieters Hilfe
            LblEht1Tab2UebEhtLinksHilfe.Left = LblEht1Tab2UebEhtAnteil.Left + LblEht1Tab2UebEhtAnteil.Width - H5PKonst.HW18
            ' Worked example: Left = HW210 + HW140 - HW18, so the help label overlaps the last
            ' HW18 of the "dieser Mieter" heading instead of taking a column of its own. This
            ' routine gives it no text or colour.
            LblEht1Tab2UebEhtLinksHilfe.Top = LblEht1Tab2UebEhtAnteil.Top
            LblEht1Tab2UebEhtLinksHilfe.Height = H5PKonst.HH24
            LblEht1Tab2UebEhtLinksHilfe.Width = H5PKonst.HW18


            '#--Überschrift: Objekt-Summe
            LblEht1Tab2UebObjSumme.Left = LblEht1Tab2UebEhtAnteil.Left + LblEht1Tab2UebEhtAnteil.Width
            ' Left = HW210 + HW140, right after the tenant column, and the Height is copied from
            ' that heading so both headings stay the same height.
            LblEht1Tab2UebObjSumme.Top = LblEht1Tab2UebEhtAnteil.Top
            LblEht1Tab2UebObjSumme.Height = LblEht1Tab2UebEhtAnteil.Height
            LblEht1Tab2UebObjSumme.Width = H5PKonst.HW140
            LblEht1Tab2UebObjSumme.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1Tab2UebObjSumme.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab2UebObjSumme.Text = "Haus-Summe"

            '#--Überschrift: Objekt-Summe Hilfe
            LblEht1Tab2UebObjSuLinksHilfe.Left = LblEht1Tab2UebObjSumme.Left + LblEht1Tab2UebObjSumme.Width - H5PKonst.HW18
            ' Worked example: Left = HW210 + 2 * HW140 - HW18, the right edge of the "Haus-Summe"
            ' heading.
            LblEht1Tab2UebObjSuLinksHilfe.Top = LblEht1Tab2UebObjSumme.Top
            LblEht1Tab2UebObjSuLinksHilfe.Height = H5PKonst.HH24
            LblEht1Tab2UebObjSuLinksHilfe.Width = H5PKonst.HW18

            '#--Anteil am Ganzen berechnen
            'Anzahl
            LblEht1Tab2EhtAnz.Left = H5PKonst.HEins * 0
            ' The first data row starts right under the column headings, at 2 * HH24 + HH6 from
            ' the top of the tab.
            LblEht1Tab2EhtAnz.Top = LblEht1Tab2UebEhtAnteil.Top + LblEht1Tab2UebEhtAnteil.Height
            LblEht1Tab2EhtAnz.Height = H5PKonst.HH24
            ' The width equals UebEhtAnteil.Left, which is 0 + HW210, so the caption spans exactly
            ' from the left edge to the tenant column.
            LblEht1Tab2EhtAnz.Width = LblEht1Tab2UebEhtAnteil.Left
            LblEht1Tab2EhtAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            'Anzahl
            TxtEht1Tab2EhtAnz.Left = LblEht1Tab2EhtAnz.Left + LblEht1Tab2EhtAnz.Width
            ' TxtEht1Tab2EhtAnz.Left becomes HW210. The later input boxes and the meter headings
            ' copy this Left instead of recomputing it, so this box must be placed first.
            TxtEht1Tab2EhtAnz.Top = LblEht1Tab2EhtAnz.Top
            TxtEht1Tab2EhtAnz.Height = H5PKonst.HH24
            TxtEht1Tab2EhtAnz.Width = H5PKonst.HW140
            '#--Anteil Object-Summe
            LblEht1Tab2ObjSuEhtAnz.Left = LblEht1Tab2UebObjSumme.Left
            ' Top and Height are copied from the input box just placed rather than taken from
            ' HH24. The value cell therefore matches the box's actual height, which a single-line
            ' TextBox may adjust to its font.
            LblEht1Tab2ObjSuEhtAnz.Top = TxtEht1Tab2EhtAnz.Top
            LblEht1Tab2ObjSuEhtAnz.Height = TxtEht1Tab2EhtAnz.Height
            LblEht1Tab2ObjSuEhtAnz.Width = LblEht1Tab2UebObjSumme.Width
            ' The house-sum cells are plain labels, so the user cannot edit them. Of these cells,
            ' only the Proz1 and Proz2 ones get text in this routine.
            LblEht1Tab2ObjSuEhtAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            'QM
            LblEht1Tab2QM.Left = H5PKonst.HEins * 0
            ' Each caption row starts at the previous caption's Top plus its Height. Inserting or
            ' removing a row means rewiring the Top of the row after it.
            LblEht1Tab2QM.Top = LblEht1Tab2EhtAnz.Top + LblEht1Tab2EhtAnz.Height
            LblEht1Tab2QM.Height = H5PKonst.HH24
            LblEht1Tab2QM.Width = LblEht1Tab2EhtAnz.Width
            LblEht1Tab2QM.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            'QM
            TxtEht1Tab2QM.Left = TxtEht1Tab2EhtAnz.Left
            ' The Left is copied from the first input box, so all input boxes in this block share
            ' one column edge.
            TxtEht1Tab2QM.Top = LblEht1Tab2QM.Top
            TxtEht1Tab2QM.Height = H5PKonst.HH24
            TxtEht1Tab2QM.Width = H5PKonst.HW140
            '#--Anteil Object-Summe
            LblEht1Tab2ObjSuQM.Left = LblEht1Tab2UebObjSumme.Left
            ' The Left is taken from the "Haus-Summe" heading, HW210 + HW140, the same for every
            ' value cell.
            LblEht1Tab2ObjSuQM.Top = TxtEht1Tab2QM.Top
            LblEht1Tab2ObjSuQM.Height = TxtEht1Tab2QM.Height
            LblEht1Tab2ObjSuQM.Width = LblEht1Tab2UebObjSumme.Width
            LblEht1Tab2ObjSuQM.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            'NFl
            LblEht1Tab2NFl.Left = H5PKonst.HEins * 0
            ' Worked example: Top = EhtAnz.Top + 2 * HH24.
            LblEht1Tab2NFl.Top = LblEht1Tab2QM.Top + LblEht1Tab2QM.Height
            LblEht1Tab2NFl.Height = H5PKonst.HH24
            LblEht1Tab2NFl.Width = LblEht1Tab2EhtAnz.Width
            LblEht1Tab2NFl.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            'NFl
            TxtEht1Tab2NFl.Left = TxtEht1Tab2EhtAnz.Left
            TxtEht1Tab2NFl.Top = LblEht1Tab2NFl.Top
            TxtEht1Tab2NFl.Height = H5PKonst.HH24
            TxtEht1Tab2NFl.Width = H5PKonst.HW140
            '#--Anteil Object-Summe
            LblEht1Tab2ObjSuNFl.Left = LblEht1Tab2UebObjSumme.Left
            LblEht1Tab2ObjSuNFl.Top = TxtEht1Tab2NFl.Top
            LblEht1Tab2ObjSuNFl.Height = TxtEht1Tab2NFl.Height
            LblEht1Tab2ObjSuNFl.Width = LblEht1Tab2UebObjSumme.Width
            LblEht1Tab2ObjSuNFl.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            'Garagen-Anzahl
            LblEht1Tab2GarAnz.Left = H5PKonst.HEins * 0
            ' Worked example: Top = EhtAnz.Top + 3 * HH24.
            LblEht1Tab2GarAnz.Top = LblEht1Tab2NFl.Top + LblEht1Tab2NFl.Height
            LblEht1Tab2GarAnz.Height = H5PKonst.HH24
            LblEht1Tab2GarAnz.Width = LblEht1Tab2EhtAnz.Width
            LblEht1Tab2GarAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            'Garagen-Anzahl
            TxtEht1Tab2GarAnz.Left = TxtEht1Tab2EhtAnz.Left
            TxtEht1Tab2GarAnz.Top = LblEht1Tab2GarAnz.Top
            TxtEht1Tab2GarAnz.Height = H5PKonst.HH24
            TxtEht1Tab2GarAnz.Width = H5PKonst.HW140
            '#--Anteil Object-Summe
            LblEht1Tab2ObjSuGarAnz.Left = LblEht1Tab2UebObjSumme.Left
            LblEht1Tab2ObjSuGarAnz.Top = TxtEht1Tab2GarAnz.Top
            LblEht1Tab2ObjSuGarAnz.Height = TxtEht1Tab2GarAnz.Height
            LblEht1Tab2ObjSuGarAnz.Width = LblEht1Tab2UebObjSumme.Width
            LblEht1Tab2ObjSuGarAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            'StpAnz
            LblEht1Tab2StpAnz.Left = H5PKonst.HEins * 0
            ' Worked example: Top = EhtAnz.Top + 4 * HH24. The meter section below measures its
            ' offset from this row.
            LblEht1Tab2StpAnz.Top = LblEht1Tab2GarAnz.Top + LblEht1Tab2GarAnz.Height
            LblEht1Tab2StpAnz.Height = H5PKonst.HH24
            LblEht1Tab2StpAnz.Width = LblEht1Tab2EhtAnz.Width
            LblEht1Tab2StpAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            'StpAnz
            TxtEht1Tab2StpAnz.Left = TxtEht1Tab2EhtAnz.Left
            TxtEht1Tab2StpAnz.Top = LblEht1Tab2StpAnz.Top
            TxtEht1Tab2StpAnz.Height = H5PKonst.HH24
            TxtEht1Tab2StpAnz.Width = H5PKonst.HW140
            '#--Anteil Object-Summe
            LblEht1Tab2ObjSuStpAnz.Left = LblEht1Tab2UebObjSumme.Left
            LblEht1Tab2ObjSuStpAnz.Top = TxtEht1Tab2StpAnz.Top
            LblEht1Tab2ObjSuStpAnz.Height = TxtEht1Tab2StpAnz.Height
            LblEht1Tab2ObjSuStpAnz.Width = LblEht1Tab2UebObjSumme.Width
            LblEht1Tab2ObjSuStpAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            'Proz1
            LblEht1Tab2Proz1.Left = H5PKonst.HEins * 0
            ' Worked example: Top = StpAnz.Top + HH24.
            LblEht1Tab2Proz1.Top = LblEht1Tab2StpAnz.Top + LblEht1Tab2StpAnz.Height
            LblEht1Tab2Proz1.Height = H5PKonst.HH24
            LblEht1Tab2Proz1.Width = LblEht1Tab2EhtAnz.Width
            LblEht1Tab2Proz1.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            'Proz1
            TxtEht1Tab2Proz1.Left = TxtEht1Tab2EhtAnz.Left
            TxtEht1Tab2Proz1.Top = LblEht1Tab2Proz1.Top
            TxtEht1Tab2Proz1.Height = H5PKonst.HH24
            TxtEht1Tab2Proz1.Width = H5PKonst.HW140
            '#--Anteil Object-Summe
            LblEht1Tab2ObjSuProz1.Left = LblEht1Tab2UebObjSumme.Left
            LblEht1Tab2ObjSuProz1.Top = TxtEht1Tab2Proz1.Top
            LblEht1Tab2ObjSuProz1.Height = TxtEht1Tab2Proz1.Height
            LblEht1Tab2ObjSuProz1.Width = LblEht1Tab2UebObjSumme.Width
            LblEht1Tab2ObjSuProz1.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' The argument is passed through the H5PKonst.HNumD field, so the value stays 100
            ' there after this routine returns.
            H5PKonst.HNumD = 100
            ' The house total for Proz1 is the fixed 100 set just above, not a value read from
            ' data.
            LblEht1Tab2ObjSuProz1.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)



            'Proz2
            LblEht1Tab2Proz2.Left = H5PKonst.HEins * 0
            ' Worked example: Top = StpAnz.Top + 2 * HH24, so this row ends at StpAnz.Top + 3 *
            ' HH24.
            LblEht1Tab2Proz2.Top = LblEht1Tab2Proz1.Top + LblEht1Tab2Proz1.Height
            LblEht1Tab2Proz2.Height = H5PKonst.HH24
            LblEht1Tab2Proz2.Width = LblEht1Tab2EhtAnz.Width
            LblEht1Tab2Proz2.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            'Proz2
            TxtEht1Tab2Proz2.Left = TxtEht1Tab2EhtAnz.Left
            TxtEht1Tab2Proz2.Top = LblEht1Tab2Proz2.Top
            TxtEht1Tab2Proz2.Height = H5PKonst.HH24
            TxtEht1Tab2Proz2.Width = H5PKonst.HW140
            '#--Anteil Object-Summe
            LblEht1Tab2ObjSuProz2.Left = LblEht1Tab2UebObjSumme.Left
            LblEht1Tab2ObjSuProz2.Top = TxtEht1Tab2Proz2.Top
            LblEht1Tab2ObjSuProz2.Height = TxtEht1Tab2Proz2.Height
            LblEht1Tab2ObjSuProz2.Width = LblEht1Tab2UebObjSumme.Width
            LblEht1Tab2ObjSuProz2.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' HNumD is set again right before the second call, so this cell does not depend on
            ' whatever the first call of FunNumDru72 left in the field.
            H5PKonst.HNumD = 100
            LblEht1Tab2ObjSuProz2.Text = H5PALLG2.FunNumDru72(H5PKonst.HNumD)


            ' 2. Zeile

            'Überschrift der Zeile 
            LblEht1Tab2UebZ15Bez.Left = H5PKonst.HEins * 0
            ' The meter heading is anchored to the StpAnz row, not to Proz2, which is the last row
            ' above it. It stays clear of Proz2 only if HH120 is at least 3 * HH24.
            LblEht1Tab2UebZ15Bez.Top = LblEht1Tab2StpAnz.Top + H5PKonst.HH120
            LblEht1Tab2UebZ15Bez.Height = H5PKonst.HH24
            ' The width is TxtEht1Tab2EhtAnz.Left, which is HW210, so the meter captions line up
            ' with the caption column of the key block.
            LblEht1Tab2UebZ15Bez.Width = TxtEht1Tab2EhtAnz.Left
            LblEht1Tab2UebZ15Bez.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1Tab2UebZ15Bez.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            'Überschrift der Zeile Hilfe
            LblEht1Tab2UebZ15BezHilfe.Left = LblEht1Tab2UebZ15Bez.Left
            ' Unlike the other help labels, which sit on the right edge of their heading, this one
            ' takes the left edge of the caption heading, at x = 0.
            LblEht1Tab2UebZ15BezHilfe.Top = LblEht1Tab2UebZ15Bez.Top
            LblEht1Tab2UebZ15BezHilfe.Height = H5PKonst.HH24
            LblEht1Tab2UebZ15BezHilfe.Width = H5PKonst.HW18
            'Überschrift: Zählernummer
            LblEht1Tab2UebZ15Nr.Left = TxtEht1Tab2EhtAnz.Left
            ' The meter columns start at the key block's input column: number at HW210, start
            ' reading at HW210 + HW140, end reading at HW210 + 2 * HW140 and consumption at HW210
            ' + 3 * HW140.
            LblEht1Tab2UebZ15Nr.Top = LblEht1Tab2UebZ15Bez.Top
            LblEht1Tab2UebZ15Nr.Height = H5PKonst.HH24
            LblEht1Tab2UebZ15Nr.Width = H5PKonst.HW140
            LblEht1Tab2UebZ15Nr.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1Tab2UebZ15Nr.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            'Überschrift: Zählerstand Anfang
            LblEht1Tab2UebZ15Anf.Left = LblEht1Tab2UebZ15Nr.Left + LblEht1Tab2UebZ15Nr.Width
            ' Each meter heading is chained from the Left and Width of the one before it, so
            ' widening one column shifts every column to its right.
            LblEht1Tab2UebZ15Anf.Top = LblEht1Tab2UebZ15Nr.Top
            LblEht1Tab2UebZ15Anf.Height = H5PKonst.HH24
            LblEht1Tab2UebZ15Anf.Width = H5PKonst.HW140
            LblEht1Tab2UebZ15Anf.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1Tab2UebZ15Anf.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            'Überschrift: Zählerstand Ende
            LblEht1Tab2UebZ15End.Left = LblEht1Tab2UebZ15Anf.Left + LblEht1Tab2UebZ15Anf.Width
            LblEht1Tab2UebZ15End.Top = LblEht1Tab2UebZ15Nr.Top
            LblEht1Tab2UebZ15End.Height = H5PKonst.HH24
            LblEht1Tab2UebZ15End.Width = H5PKonst.HW140
            LblEht1Tab2UebZ15End.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1Tab2UebZ15End.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            'Überschrift: Verbrauch im Zählerstand
            LblEht1Tab2UebZ15Verbrauch.Left = LblEht1Tab2UebZ15End.Left + LblEht1Tab2UebZ15End.Width
            ' The consumption column begins where the "Zählerstand Ende" heading ends.
            LblEht1Tab2UebZ15Verbrauch.Top = LblEht1Tab2UebZ15Nr.Top
            LblEht1Tab2UebZ15Verbrauch.Height = H5PKonst.HH24
            LblEht1Tab2UebZ15Verbrauch.Width = H5PKonst.HW140
            LblEht1Tab2UebZ15Verbrauch.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1Tab2UebZ15Verbrauch.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor

            'Überschrift Verbrauch Hilfe im Zählerstand
            LblEht1Tab2UebZ15VerbrauchHilfe.Left = LblEht1Tab2UebZ15Verbrauch.Left + LblEht1Tab2UebZ15Verbrauch.Width - H5PKonst.HW18
            ' Worked example: Left = HW210 + 4 * HW140 - HW18, the right end of the consumption
            ' heading.
            LblEht1Tab2UebZ15VerbrauchHilfe.Top = LblEht1Tab2UebZ15Verbrauch.Top
            LblEht1Tab2UebZ15VerbrauchHilfe.Height = H5PKonst.HH24
            LblEht1Tab2UebZ15VerbrauchHilfe.Width = H5PKonst.HW18

            '###Zeile 1

            'Z1Bez 
            LblEht1Tab2Z1Bez.Left = H5PKonst.HEins * 0
            ' Row 1 is placed with the HH24 constant rather than with the heading's Height. This
            ' matches only because the heading was also given HH24.
            LblEht1Tab2Z1Bez.Top = LblEht1Tab2UebZ15Bez.Top + H5PKonst.HH24
            LblEht1Tab2Z1Bez.Height = H5PKonst.HH24
            LblEht1Tab2Z1Bez.Width = LblEht1Tab2UebZ15Bez.Width
            LblEht1Tab2Z1Bez.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' The caption is HObjKBezZ1 followed by HEins spaces from Space(), so changing HEins
            ' changes this text as well as the offsets computed with it.
            LblEht1Tab2Z1Bez.Text = H5PKonst.HObjKBezZ1 & Space(H5PKonst.HEins)
            'Z1Nr 
            TxtEht1Tab2Z1Nr.Left = TxtEht1Tab2EhtAnz.Left
            ' The cell widths come from the column headings, so each row cell stays under its
            ' heading when a heading width changes.
            TxtEht1Tab2Z1Nr.Top = LblEht1Tab2Z1Bez.Top
            TxtEht1Tab2Z1Nr.Height = H5PKonst.HH24
            TxtEht1Tab2Z1Nr.Width = LblEht1Tab2UebZ15Nr.Width
            'Z1Anf 
            TxtEht1Tab2Z1Anf.Left = LblEht1Tab2UebZ15Anf.Left
            TxtEht1Tab2Z1Anf.Top = TxtEht1Tab2Z1Nr.Top
            TxtEht1Tab2Z1Anf.Height = H5PKonst.HH24
            TxtEht1Tab2Z1Anf.Width = LblEht1Tab2UebZ15Anf.Width
            'Z1End 
            TxtEht1Tab2Z1End.Left = LblEht1Tab2UebZ15End.Left
            TxtEht1Tab2Z1End.Top = TxtEht1Tab2Z1Nr.Top
            TxtEht1Tab2Z1End.Height = H5PKonst.HH24
            TxtEht1Tab2Z1End.Width = LblEht1Tab2UebZ15End.Width
            'Z1Verbrauch (Differenz)
            LblEht1Tab2Z1Verbrauch.Left = LblEht1Tab2UebZ15Verbrauch.Left
            ' The consumption is shown in a label, so the user cannot type into it, and this
            ' routine gives it no text.
            LblEht1Tab2Z1Verbrauch.Top = TxtEht1Tab2Z1Nr.Top
            LblEht1Tab2Z1Verbrauch.Height = H5PKonst.HH24
            LblEht1Tab2Z1Verbrauch.Width = LblEht1Tab2UebZ15Verbrauch.Width
            LblEht1Tab2Z1Verbrauch.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            '###Zeile 2

            'Z2Bez 
            LblEht1Tab2Z2Bez.Left = H5PKonst.HEins * 0
            ' Rows 2 to 5 each chain from the previous caption, so the rows sit at UebZ15Bez.Top +
            ' n * HH24 for n from 2 to 5.
            LblEht1Tab2Z2Bez.Top = LblEht1Tab2Z1Bez.Top + LblEht1Tab2Z1Bez.Height
            LblEht1Tab2Z2Bez.Height = H5PKonst.HH24
            LblEht1Tab2Z2Bez.Width = LblEht1Tab2Z1Bez.Width
            LblEht1Tab2Z2Bez.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            LblEht1Tab2Z2Bez.Text = H5PKonst.HObjKBezZ2 & Space(H5PKonst.HEins)
            'Z2Nr 
            TxtEht1Tab2Z2Nr.Left = TxtEht1Tab2Z1Nr.Left
            ' From row 2 on, the boxes copy Left and Width from the row-1 boxes, not from the
            ' headings, so row 1 must be placed before them.
            TxtEht1Tab2Z2Nr.Top = LblEht1Tab2Z2Bez.Top
            TxtEht1Tab2Z2Nr.Height = H5PKonst.HH24
            TxtEht1Tab2Z2Nr.Width = TxtEht1Tab2Z1Nr.Width
            'Z2Anf 
            TxtEht1Tab2Z2Anf.Left = TxtEht1Tab2Z1Anf.Left
            TxtEht1Tab2Z2Anf.Top = TxtEht1Tab2Z2Nr.Top
            TxtEht1Tab2Z2Anf.Height = H5PKonst.HH24
            TxtEht1Tab2Z2Anf.Width = TxtEht1Tab2Z1Anf.Width
            'Z2End 
            TxtEht1Tab2Z2End.Left = TxtEht1Tab2Z1End.Left
            TxtEht1Tab2Z2End.Top = TxtEht1Tab2Z2Nr.Top
            TxtEht1Tab2Z2End.Height = H5PKonst.HH24
            TxtEht1Tab2Z2End.Width = TxtEht1Tab2Z1End.Width
            'Z2Verbrauch (Differenz)
            LblEht1Tab2Z2Verbrauch.Left = LblEht1Tab2UebZ15Verbrauch.Left
            LblEht1Tab2Z2Verbrauch.Top = TxtEht1Tab2Z2Nr.Top
            LblEht1Tab2Z2Verbrauch.Height = H5PKonst.HH24
            LblEht1Tab2Z2Verbrauch.Width = LblEht1Tab2UebZ15Verbrauch.Width
            LblEht1Tab2Z2Verbrauch.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            '###Zeile 3

            'Z3Bez 
            LblEht1Tab2Z3Bez.Left = H5PKonst.HEins * 0
            ' Worked example: Top = UebZ15Bez.Top + 3 * HH24.
            LblEht1Tab2Z3Bez.Top = LblEht1Tab2Z2Bez.Top + LblEht1Tab2Z2Bez.Height
            LblEht1Tab2Z3Bez.Height = H5PKonst.HH24
            LblEht1Tab2Z3Bez.Width = LblEht1Tab2Z1Bez.Width
            LblEht1Tab2Z3Bez.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            LblEht1Tab2Z3Bez.Text = H5PKonst.HObjKBezZ3 & Space(H5PKonst.HEins)
            'Z3Nr 
            TxtEht1Tab2Z3Nr.Left = TxtEht1Tab2Z1Nr.Left
            TxtEht1Tab2Z3Nr.Top = LblEht1Tab2Z3Bez.Top
            TxtEht1Tab2Z3Nr.Height = H5PKonst.HH24
            TxtEht1Tab2Z3Nr.Width = TxtEht1Tab2Z1Nr.Width
            'Z3Anf 
            TxtEht1Tab2Z3Anf.Left = TxtEht1Tab2Z1Anf.Left
            TxtEht1Tab2Z3Anf.Top = TxtEht1Tab2Z3Nr.Top
            TxtEht1Tab2Z3Anf.Height = H5PKonst.HH24
            TxtEht1Tab2Z3Anf.Width = TxtEht1Tab2Z1Anf.Width
            'Z3End 
            TxtEht1Tab2Z3End.Left = TxtEht1Tab2Z1End.Left
            TxtEht1Tab2Z3End.Top = TxtEht1Tab2Z3Nr.Top
            TxtEht1Tab2Z3End.Height = H5PKonst.HH24
            TxtEht1Tab2Z3End.Width = TxtEht1Tab2Z1End.Width
            'Z3Verbrauch (Differenz)
            LblEht1Tab2Z3Verbrauch.Left = LblEht1Tab2UebZ15Verbrauch.Left
            LblEht1Tab2Z3Verbrauch.Top = TxtEht1Tab2Z3Nr.Top
            LblEht1Tab2Z3Verbrauch.Height = H5PKonst.HH24
            LblEht1Tab2Z3Verbrauch.Width = LblEht1Tab2UebZ15Verbrauch.Width
            LblEht1Tab2Z3Verbrauch.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            '###Zeile 4

            'Z4Bez 
            LblEht1Tab2Z4Bez.Left = H5PKonst.HEins * 0
            ' Worked example: Top = UebZ15Bez.Top + 4 * HH24.
            LblEht1Tab2Z4Bez.Top = LblEht1Tab2Z3Bez.Top + LblEht1Tab2Z3Bez.Height
            LblEht1Tab2Z4Bez.Height = H5PKonst.HH24
            LblEht1Tab2Z4Bez.Width = LblEht1Tab2Z1Bez.Width
            LblEht1Tab2Z4Bez.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            LblEht1Tab2Z4Bez.Text = H5PKonst.HObjKBezZ4 & Space(H5PKonst.HEins)
            'Z4Nr 
            TxtEht1Tab2Z4Nr.Left = TxtEht1Tab2Z1Nr.Left
            TxtEht1Tab2Z4Nr.Top = LblEht1Tab2Z4Bez.Top
            TxtEht1Tab2Z4Nr.Height = H5PKonst.HH24
            TxtEht1Tab2Z4Nr.Width = TxtEht1Tab2Z1Nr.Width
            'Z4Anf 
            TxtEht1Tab2Z4Anf.Left = TxtEht1Tab2Z1Anf.Left
            TxtEht1Tab2Z4Anf.Top = TxtEht1Tab2Z4Nr.Top
            TxtEht1Tab2Z4Anf.Height = H5PKonst.HH24
            TxtEht1Tab2Z4Anf.Width = TxtEht1Tab2Z1Anf.Width
            'Z4End 
            TxtEht1Tab2Z4End.Left = TxtEht1Tab2Z1End.Left
            TxtEht1Tab2Z4End.Top = TxtEht1Tab2Z4Nr.Top
            TxtEht1Tab2Z4End.Height = H5PKonst.HH24
            TxtEht1Tab2Z4End.Width = TxtEht1Tab2Z1End.Width
            'Z4Verbrauch (Differenz)
            LblEht1Tab2Z4Verbrauch.Left = LblEht1Tab2UebZ15Verbrauch.Left
            LblEht1Tab2Z4Verbrauch.Top = TxtEht1Tab2Z4Nr.Top
            LblEht1Tab2Z4Verbrauch.Height = H5PKonst.HH24
            LblEht1Tab2Z4Verbrauch.Width = LblEht1Tab2UebZ15Verbrauch.Width
            LblEht1Tab2Z4Verbrauch.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            '###Zeile 5

            'Z5Bez 
            LblEht1Tab2Z5Bez.Left = H5PKonst.HEins * 0
            ' The last row sits at UebZ15Bez.Top + 5 * HH24, so the meter table ends at
            ' UebZ15Bez.Top + 6 * HH24.
            LblEht1Tab2Z5Bez.Top = LblEht1Tab2Z4Bez.Top + LblEht1Tab2Z4Bez.Height
            LblEht1Tab2Z5Bez.Height = H5PKonst.HH24
            LblEht1Tab2Z5Bez.Width = LblEht1Tab2Z1Bez.Width
            LblEht1Tab2Z5Bez.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' The caption, like those of rows 1 to 4, is built from its own H5PKonst field plus
            ' HEins trailing spaces.
            LblEht1Tab2Z5Bez.Text = H5PKonst.HObjKBezZ5 & Space(H5PKonst.HEins)
            'Z5Nr 
            TxtEht1Tab2Z5Nr.Left = TxtEht1Tab2Z1Nr.Left
            TxtEht1Tab2Z5Nr.Top = LblEht1Tab2Z5Bez.Top
            TxtEht1Tab2Z5Nr.Height = H5PKonst.HH24
            TxtEht1Tab2Z5Nr.Width = TxtEht1Tab2Z1Nr.Width
            'Z5Anf 
            TxtEht1Tab2Z5Anf.Left = TxtEht1Tab2Z1Anf.Left
            TxtEht1Tab2Z5Anf.Top = TxtEht1Tab2Z5Nr.Top
            TxtEht1Tab2Z5Anf.Height = H5PKonst.HH24
            TxtEht1Tab2Z5Anf.Width = TxtEht1Tab2Z1Anf.Width
            'Z5End 
            TxtEht1Tab2Z5End.Left = TxtEht1Tab2Z1End.Left
            TxtEht1Tab2Z5End.Top = TxtEht1Tab2Z5Nr.Top
            TxtEht1Tab2Z5End.Height = H5PKonst.HH24
            TxtEht1Tab2Z5End.Width = TxtEht1Tab2Z1End.Width
            'Z5Verbrauch (Differenz)
            LblEht1Tab2Z5Verbrauch.Left = LblEht1Tab2UebZ15Verbrauch.Left
            LblEht1Tab2Z5Verbrauch.Top = TxtEht1Tab2Z5Nr.Top
            LblEht1Tab2Z5Verbrauch.Height = H5PKonst.HH24
            LblEht1Tab2Z5Verbrauch.Width = LblEht1Tab2UebZ15Verbrauch.Width
            ' After this line every control of the page has a position. Only the banner, the
            ' headings, the five meter captions and the two Proz cells have text at this point.
            LblEht1Tab2Z5Verbrauch.BackColor = HausMStart.LblFarbeGainsboro.BackColor

        Catch ex As Exception
            '** Hier wird eine Fehlermeldung für die Datei erzeugt (oder angehängt)
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine  " & Name & ".SubEht1Tab2Aufbau !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            ' The message, with the form's Name and Err.Erl, is placed in H5PKonst.HSubFehlerText1
            ' before SubFehlerMeldung is called with no arguments. The only numeric label in the
            ' routine is 120 before the Try, so Err.Erl cannot point to the failing assignment.
            ' FileClose() without arguments then closes every file opened through FileOpen, and
            ' End stops the whole process at once, so a single layout error ends the program.
            H5PALLG2.SubFehlerMeldung()

            '** Ausfallen und ProgrammENDE 
            FileClose()
            End
        End Try

    End Sub


#End Region


End Class
