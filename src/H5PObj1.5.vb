' Lays out the controls of the first tab page of the rental-house form in code. The page has a
' header line, then rows of caption labels with text boxes, date pickers and narrow help labels
' for the object number, address, owners, phones, last settlement date, VAT ID, bank data and
' three remarks with dates. Nearly every position and size is read from a control placed earlier
' or from shared size values such as HH24 and HW250, so the statements depend on their order: a
' row placed before the row above it would copy stale coordinates. Colors are taken from labels on
' HausMStart, so all captions share one palette. Any exception reports the error and ends the
' whole program.
Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

#Region "Codezeilen Teil 1 - unbedingt am Anfang"

    ''' <summary>
    ''' Builds the layout top to bottom, so each row's Top can be computed as the previous row's Top
    ''' plus its Height. The input column's left edge comes from the object-number text box, and the
    ''' full-row width comes from the street text box. Changing either one therefore shifts or
    ''' resizes every row that copies it.
    ''' </summary>
    Private Sub SubObj1Tab0Aufbau()
120:    Try
            ' Called before any control on this page is placed. The positions below do not depend
            ' on anything it produces, apart from what it may set on the controls themselves.
            SubObj1Tab0bis2AufbauStart()

            'TABELLE
            'Tab0, Tab1 und Tab2 gleich
            'Ueberschrift1 (TabControlLeiste kommt von True Splitterfenster HSplitterFWDelta aus SubFW!)
            LblObj1Tab0Ueb1.Left = 0
            ' The header sits at the top-left corner of the tab page and is the anchor for every
            ' Top value below.
            LblObj1Tab0Ueb1.Top = 0
            ' Its height is copied as the row height by almost every caption and text box, so
            ' changing HH24 here resizes the whole grid.
            LblObj1Tab0Ueb1.Height = HH24
            ' The header spans the tab control's width minus HW9, so it follows the tab control's
            ' width as it is at the time this runs.
            LblObj1Tab0Ueb1.Width = TabControl.Width - HW9
            ' Yellow background and green text are read from labels on HausMStart rather than
            ' fixed colors.
            LblObj1Tab0Ueb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblObj1Tab0Ueb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblObj1Tab0Ueb1.Text = "Hier erfassen Sie die allgemeinen Daten für das Mietshaus."
            'ObjNr Mietshaus
            LblObj1Tab0ObjNr.Left = 0
            ' The first data row starts directly under the header with no gap; the following rows
            ' repeat this Top plus Height pattern.
            LblObj1Tab0ObjNr.Top = LblObj1Tab0Ueb1.Top + LblObj1Tab0Ueb1.Height
            LblObj1Tab0ObjNr.Height = LblObj1Tab0Ueb1.Height
            ' HW250 sets the caption column width. Later captions copy this label's Width, so all
            ' captions share one column.
            LblObj1Tab0ObjNr.Width = HW250
            LblObj1Tab0ObjNr.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' The object-number text box starts where the caption ends. Its Left becomes the
            ' input-column edge that all later text boxes and date pickers copy.
            TxtObj1Tab0ObjNr.Left = LblObj1Tab0ObjNr.Left + LblObj1Tab0ObjNr.Width
            TxtObj1Tab0ObjNr.Top = LblObj1Tab0ObjNr.Top
            TxtObj1Tab0ObjNr.Height = LblObj1Tab0Ueb1.Height
            TxtObj1Tab0ObjNr.Width = HW57
            LblObj1Tab0ObjNr2.Left = TxtObj1Tab0ObjNr.Left + TxtObj1Tab0ObjNr.Width
            LblObj1Tab0ObjNr2.Top = TxtObj1Tab0ObjNr.Top
            LblObj1Tab0ObjNr2.Height = TxtObj1Tab0ObjNr.Height
            LblObj1Tab0ObjNr2.Width = HW81
            LblObj1Tab0ObjNr2.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' The help label is placed after the second object-number label, continuing the row to
            ' the right.
            LblObj1Tab0ObjNrHilfe.Left = LblObj1Tab0ObjNr2.Left + LblObj1Tab0ObjNr2.Width
            LblObj1Tab0ObjNrHilfe.Top = TxtObj1Tab0ObjNr.Top
            LblObj1Tab0ObjNrHilfe.Height = TxtObj1Tab0ObjNr.Height
            LblObj1Tab0ObjNrHilfe.Width = HW18
            'Str Mietshaus
            LblObj1Tab0Str.Left = 0
            LblObj1Tab0Str.Top = LblObj1Tab0ObjNr.Top + LblObj1Tab0ObjNr.Height
            LblObj1Tab0Str.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0Str.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0Str.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0Str.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0Str.Top = LblObj1Tab0Str.Top
            TxtObj1Tab0Str.Height = LblObj1Tab0Ueb1.Height
            ' HW480 is the reference width of a full input row; the owner, owner-street and phone
            ' rows are derived from it.
            TxtObj1Tab0Str.Width = HW480
            'PLZ Ort Mietshaus
            LblObj1Tab0PLZ.Left = 0
            LblObj1Tab0PLZ.Top = LblObj1Tab0Str.Top + LblObj1Tab0Str.Height
            LblObj1Tab0PLZ.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0PLZ.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0PLZ.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' Postcode, locality label and locality box share one row that ends at the same right
            ' edge as the street box.
            TxtObj1Tab0PLZ.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0PLZ.Top = LblObj1Tab0PLZ.Top
            TxtObj1Tab0PLZ.Height = LblObj1Tab0Ueb1.Height
            TxtObj1Tab0PLZ.Width = HW57
            LblObj1Tab0Ort.Left = TxtObj1Tab0PLZ.Left + TxtObj1Tab0PLZ.Width
            LblObj1Tab0Ort.Top = LblObj1Tab0PLZ.Top
            LblObj1Tab0Ort.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0Ort.Width = HW45
            LblObj1Tab0Ort.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0Ort.Left = LblObj1Tab0Ort.Left + LblObj1Tab0Ort.Width
            TxtObj1Tab0Ort.Top = TxtObj1Tab0PLZ.Top
            TxtObj1Tab0Ort.Height = LblObj1Tab0Ueb1.Height
            ' The locality box takes whatever width remains after the postcode box and the
            ' locality caption. For example, with a street width of 400, a postcode width of 50
            ' and a caption of 40, it gets 310, and 50 + 40 + 310 = 400, so the row ends flush
            ' with the street box.
            TxtObj1Tab0Ort.Width = TxtObj1Tab0Str.Width - LblObj1Tab0Ort.Width - TxtObj1Tab0PLZ.Width
            'Eigentümer 1
            LblObj1Tab0Eigen1.Left = 0
            LblObj1Tab0Eigen1.Top = LblObj1Tab0PLZ.Top + LblObj1Tab0PLZ.Height
            LblObj1Tab0Eigen1.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0Eigen1.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0Eigen1.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0Eigen1.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0Eigen1.Top = LblObj1Tab0Eigen1.Top
            TxtObj1Tab0Eigen1.Height = LblObj1Tab0Ueb1.Height
            TxtObj1Tab0Eigen1.Width = TxtObj1Tab0Str.Width
            ' Unlike the other help labels, this one is moved back by its own width, so it
            ' overlaps the right end of the owner text box instead of following it.
            LblObj1Tab0EigenHilfe.Left = TxtObj1Tab0Eigen1.Left + TxtObj1Tab0Eigen1.Width - HW18
            LblObj1Tab0EigenHilfe.Top = TxtObj1Tab0Eigen1.Top
            LblObj1Tab0EigenHilfe.Height = TxtObj1Tab0Eigen1.Height
            LblObj1Tab0EigenHilfe.Width = HW18
            'Eigentümer 2
            LblObj1Tab0Eigen2.Left = 0
            ' Adding HH24 gives the same result as adding the row height only while the header
            ' height stays HH24.
            LblObj1Tab0Eigen2.Top = LblObj1Tab0Eigen1.Top + HH24
            LblObj1Tab0Eigen2.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0Eigen2.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0Eigen2.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0Eigen2.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0Eigen2.Top = LblObj1Tab0Eigen2.Top
            TxtObj1Tab0Eigen2.Height = LblObj1Tab0Ueb1.Height
            TxtObj1Tab0Eigen2.Width = TxtObj1Tab0Eigen1.Width
            'EigentümerStr
            LblObj1Tab0EigenStr.Left = 0
            LblObj1Tab0EigenStr.Top = LblObj1Tab0Eigen2.Top + LblObj1Tab0Eigen2.Height
            LblObj1Tab0EigenStr.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0EigenStr.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0EigenStr.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0EigenStr.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0EigenStr.Top = LblObj1Tab0EigenStr.Top
            TxtObj1Tab0EigenStr.Height = LblObj1Tab0Ueb1.Height
            TxtObj1Tab0EigenStr.Width = TxtObj1Tab0Str.Width
            'Eigentümer PLZ, Ort, Land
            LblObj1Tab0EigenLand.Left = 0
            LblObj1Tab0EigenLand.Top = LblObj1Tab0EigenStr.Top + LblObj1Tab0EigenStr.Height
            LblObj1Tab0EigenLand.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0EigenLand.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0EigenLand.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' Country comes first in this row, then the postcode caption and box, then the
            ' locality caption and box.
            TxtObj1Tab0EigenLand.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0EigenLand.Top = LblObj1Tab0EigenLand.Top
            TxtObj1Tab0EigenLand.Height = LblObj1Tab0Ueb1.Height
            TxtObj1Tab0EigenLand.Width = HW45
            LblObj1Tab0EigenPLZ.Left = TxtObj1Tab0EigenLand.Left + TxtObj1Tab0EigenLand.Width
            LblObj1Tab0EigenPLZ.Top = LblObj1Tab0EigenLand.Top
            LblObj1Tab0EigenPLZ.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0EigenPLZ.Width = HW45
            LblObj1Tab0EigenPLZ.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0EigenPLZ.Left = LblObj1Tab0EigenPLZ.Left + LblObj1Tab0EigenPLZ.Width
            TxtObj1Tab0EigenPLZ.Top = TxtObj1Tab0EigenLand.Top
            TxtObj1Tab0EigenPLZ.Height = LblObj1Tab0Ueb1.Height
            TxtObj1Tab0EigenPLZ.Width = HW57

            LblObj1Tab0EigenOrt.Left = TxtObj1Tab0EigenPLZ.Left + TxtObj1Tab0EigenPLZ.Width
            LblObj1Tab0EigenOrt.Top = LblObj1Tab0EigenLand.Top
            LblObj1Tab0EigenOrt.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0EigenOrt.Width = HW45
            LblObj1Tab0EigenOrt.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0EigenOrt.Left = LblObj1Tab0EigenOrt.Left + LblObj1Tab0EigenOrt.Width
            TxtObj1Tab0EigenOrt.Top = TxtObj1Tab0EigenLand.Top
            TxtObj1Tab0EigenOrt.Height = LblObj1Tab0Ueb1.Height
            ' Subtracting all four preceding widths from the street width makes this row end flush
            ' with the street box. For example, 400 − 45 − 45 − 57 − 45 = 208 when those four are
            ' 45, 45, 57 and 45.
            TxtObj1Tab0EigenOrt.Width = TxtObj1Tab0Str.Width - TxtObj1Tab0EigenLand.Width - LblObj1Tab0EigenPLZ.Width - TxtObj1Tab0EigenPLZ.Width - LblObj1Tab0EigenOrt.Width
            'Eigentümer Tele12
            LblObj1Tab0EigenTele12.Left = 0
            LblObj1Tab0EigenTele12.Top = LblObj1Tab0EigenOrt.Top + LblObj1Tab0EigenOrt.Height
            LblObj1Tab0EigenTele12.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0EigenTele12.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0EigenTele12.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0EigenTele1.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0EigenTele1.Top = LblObj1Tab0EigenTele12.Top
            TxtObj1Tab0EigenTele1.Height = LblObj1Tab0Ueb1.Height
            ' The division yields a Double, and CInt rounds halves to the even integer. A width of
            ' 481 gives 240.5, which rounds to 240, so the two phone boxes together cover 480, one
            ' less than the street width.
            TxtObj1Tab0EigenTele1.Width = CInt(TxtObj1Tab0Str.Width / 2)
            ' The second phone box starts where the first ends. Its Left is reused for the second
            ' mobile box and, through the bank-name width, for the account-holder caption column.
            TxtObj1Tab0EigenTele2.Left = TxtObj1Tab0EigenTele1.Left + TxtObj1Tab0EigenTele1.Width
            TxtObj1Tab0EigenTele2.Top = TxtObj1Tab0EigenTele1.Top
            TxtObj1Tab0EigenTele2.Height = LblObj1Tab0Ueb1.Height
            TxtObj1Tab0EigenTele2.Width = TxtObj1Tab0EigenTele1.Width
            'Eigentümer Handy12
            LblObj1Tab0EigenHandy12.Left = 0
            LblObj1Tab0EigenHandy12.Top = LblObj1Tab0EigenTele12.Top + LblObj1Tab0EigenTele12.Height
            LblObj1Tab0EigenHandy12.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0EigenHandy12.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0EigenHandy12.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' Mobile boxes copy the phone boxes' lefts and widths, so the two rows form aligned
            ' columns.
            TxtObj1Tab0EigenHandy1.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0EigenHandy1.Top = LblObj1Tab0EigenHandy12.Top
            TxtObj1Tab0EigenHandy1.Height = LblObj1Tab0Ueb1.Height
            TxtObj1Tab0EigenHandy1.Width = TxtObj1Tab0EigenTele1.Width
            TxtObj1Tab0EigenHandy2.Left = TxtObj1Tab0EigenTele2.Left
            TxtObj1Tab0EigenHandy2.Top = TxtObj1Tab0EigenHandy1.Top
            TxtObj1Tab0EigenHandy2.Height = LblObj1Tab0Ueb1.Height
            TxtObj1Tab0EigenHandy2.Width = TxtObj1Tab0EigenTele2.Width
            'letzte Nebenkostenabrechnung bis zum
            LblObj1Tab0lNKAbr.Left = 0
            ' HH3 adds a small gap before the settlement-date row.
            LblObj1Tab0lNKAbr.Top = LblObj1Tab0EigenHandy12.Top + LblObj1Tab0EigenHandy12.Height + HH3
            LblObj1Tab0lNKAbr.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0lNKAbr.Width = LblObj1Tab0ObjNr.Width
            ' HText1 is a shared text variable that is overwritten here. The caption is assembled
            ' at run time from HTextBkOderNk7St, so its wording depends on that value when this
            ' method runs.
            HText1 = "letzte " & HTextBkOderNk7St & "-Abrechnung bis zum "
            LblObj1Tab0lNKAbr.Text = HText1
            LblObj1Tab0lNKAbr.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            DTPObj1Tab0lNKAbr.Left = TxtObj1Tab0ObjNr.Left
            DTPObj1Tab0lNKAbr.Top = LblObj1Tab0lNKAbr.Top
            ' The date picker uses HH18 instead of the header height, so it is the one control in
            ' this part that does not share the row height.
            DTPObj1Tab0lNKAbr.Height = HH18
            ' The width equals country box plus postcode caption plus postcode box. Because it
            ' starts at the same left edge, its right edge lines up with the owner locality
            ' caption in the row above.
            DTPObj1Tab0lNKAbr.Width = TxtObj1Tab0EigenLand.Width + LblObj1Tab0EigenPLZ.Width + TxtObj1Tab0EigenPLZ.Width
            ' With the check box shown, the picker can be left unchecked, and its Checked property
            ' then reports that no date is set.
            DTPObj1Tab0lNKAbr.ShowCheckBox = True '  = True!
            ' Day.month.year pattern, which the picker applies when its Format is Custom.
            DTPObj1Tab0lNKAbr.CustomFormat = "dd.MM.yyyy"
            LblObj1Tab0lNKAbrHilfe.Left = DTPObj1Tab0lNKAbr.Left + DTPObj1Tab0lNKAbr.Width
            LblObj1Tab0lNKAbrHilfe.Top = DTPObj1Tab0lNKAbr.Top
            LblObj1Tab0lNKAbrHilfe.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0lNKAbrHilfe.Width = HW18
            'UStIdNr
            LblObj1Tab0UStIdNr.Left = 0
            ' HH6 gives a larger gap than HH3 before the VAT-ID row.
            LblObj1Tab0UStIdNr.Top = LblObj1Tab0lNKAbr.Top + LblObj1Tab0lNKAbr.Height + HH6
            LblObj1Tab0UStIdNr.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0UStIdNr.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0UStIdNr.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0UStIdNr.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0UStIdNr.Top = LblObj1Tab0UStIdNr.Top
            TxtObj1Tab0UStIdNr.Height = LblObj1Tab0Ueb1.Height
            ' Copying the date picker's width puts this row's help label in the same column as the
            ' settlement-date help label.
            TxtObj1Tab0UStIdNr.Width = DTPObj1Tab0lNKAbr.Width
            LblObj1Tab0UStIdNrHilfe.Left = TxtObj1Tab0UStIdNr.Left + TxtObj1Tab0UStIdNr.Width
            LblObj1Tab0UStIdNrHilfe.Top = TxtObj1Tab0UStIdNr.Top
            LblObj1Tab0UStIdNrHilfe.Height = TxtObj1Tab0UStIdNr.Height
            LblObj1Tab0UStIdNrHilfe.Width = HW18
            'BkBez
            LblObj1Tab0BkBez.Left = 0
            ' The bank row is placed from the VAT help label, whose height equals the VAT text
            ' box's height, so this is the same stacking step plus an HH3 gap.
            LblObj1Tab0BkBez.Top = LblObj1Tab0UStIdNrHilfe.Top + LblObj1Tab0UStIdNrHilfe.Height + HH3
            LblObj1Tab0BkBez.Height = LblObj1Tab0Ueb1.Height
            LblObj1Tab0BkBez.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0BkBez.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0BkBez.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0BkBez.Top = LblObj1Tab0BkBez.Top
            TxtObj1Tab0BkBez.Height = LblObj1Tab0BkBez.Height
            TxtObj1Tab0BkBez.Width = TxtObj1Tab0EigenTele1.Width
            ' The account-holder caption begins at the bank-name box's right edge. The bank-name
            ' box has the same left and width as the first phone box, so this caption starts at
            ' the second phone column.
            LblObj1Tab0BkKtoInh.Left = TxtObj1Tab0BkBez.Left + TxtObj1Tab0BkBez.Width
            LblObj1Tab0BkKtoInh.Top = LblObj1Tab0BkBez.Top
            LblObj1Tab0BkKtoInh.Height = LblObj1Tab0BkBez.Height
            LblObj1Tab0BkKtoInh.Width = HW140
            LblObj1Tab0BkKtoInh.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0BkKtoInh.Left = LblObj1Tab0BkKtoInh.Left + LblObj1Tab0BkKtoInh.Width
            TxtObj1Tab0BkKtoInh.Top = LblObj1Tab0BkKtoInh.Top
            TxtObj1Tab0BkKtoInh.Height = TxtObj1Tab0BkBez.Height
            ' Holder box and bank-name box share a width, so the bank rows copy the phone rows'
            ' half-width columns.
            TxtObj1Tab0BkKtoInh.Width = TxtObj1Tab0BkBez.Width
            LblObj1Tab0BkKtoInhHilfe.Left = TxtObj1Tab0BkKtoInh.Left + TxtObj1Tab0BkKtoInh.Width
            LblObj1Tab0BkKtoInhHilfe.Top = TxtObj1Tab0BkKtoInh.Top
            LblObj1Tab0BkKtoInhHilfe.Height = TxtObj1Tab0BkKtoInh.Height
            LblObj1Tab0BkKtoInhHilfe.Width = HW18
            'BkIBAN
            LblObj1Tab0BkIBAN.Left = 0
            LblObj1Tab0BkIBAN.Top = LblObj1Tab0BkKtoInh.Top + LblObj1Tab0BkKtoInh.Height
            LblObj1Tab0BkIBAN.Height = LblObj1Tab0BkBez.Height
            LblObj1Tab0BkIBAN.Width = LblObj1Tab0BkBez.Width
            LblObj1Tab0BkIBAN.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' The caption starts at 0 and has the caption-column width, so this sum lands on the
            ' same input-column edge as the other text boxes.
            TxtObj1Tab0BkIBAN.Left = LblObj1Tab0BkIBAN.Left + LblObj1Tab0BkIBAN.Width
            TxtObj1Tab0BkIBAN.Top = LblObj1Tab0BkIBAN.Top
            TxtObj1Tab0BkIBAN.Height = TxtObj1Tab0BkBez.Height
            TxtObj1Tab0BkIBAN.Width = TxtObj1Tab0BkBez.Width
            'BkBIC
            LblObj1Tab0BkBIC.Left = LblObj1Tab0BkKtoInh.Left
            LblObj1Tab0BkBIC.Top = LblObj1Tab0BkIBAN.Top
            LblObj1Tab0BkBIC.Height = LblObj1Tab0BkBez.Height
            LblObj1Tab0BkBIC.Width = LblObj1Tab0BkKtoInh.Width
            LblObj1Tab0BkBIC.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0BkBIC.Left = LblObj1Tab0BkBIC.Left + LblObj1Tab0BkBIC.Width
            TxtObj1Tab0BkBIC.Top = LblObj1Tab0BkBIC.Top
            TxtObj1Tab0BkBIC.Height = TxtObj1Tab0BkBez.Height
            TxtObj1Tab0BkBIC.Width = TxtObj1Tab0BkBez.Width
            LblObj1Tab0BkBICHilfe.Left = TxtObj1Tab0BkBIC.Left + TxtObj1Tab0BkBIC.Width
            LblObj1Tab0BkBICHilfe.Top = TxtObj1Tab0BkBIC.Top
            LblObj1Tab0BkBICHilfe.Height = TxtObj1Tab0BkBIC.Height
            LblObj1Tab0BkBICHilfe.Width = HW18

            'Bemerkungen1
            LblObj1Tab0Bem1.Left = 0
            ' HH6 separates the remark rows from the bank block.
            LblObj1Tab0Bem1.Top = LblObj1Tab0BkIBAN.Top + LblObj1Tab0BkIBAN.Height + HH6
            LblObj1Tab0Bem1.Height = HH24
            LblObj1Tab0Bem1.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0Bem1.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0Bem1.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0Bem1.Top = LblObj1Tab0Bem1.Top
            TxtObj1Tab0Bem1.Height = HH24
            TxtObj1Tab0Bem1.Width = HW480
            ' The first remark box is as wide as the street box, so the due-date picker starts
            ' where full-width rows end.
            DTPObj1Tab0Termi1.Left = TxtObj1Tab0Bem1.Left + TxtObj1Tab0Bem1.Width
            DTPObj1Tab0Termi1.Top = LblObj1Tab0Bem1.Top
            DTPObj1Tab0Termi1.Height = HH24
            DTPObj1Tab0Termi1.Width = HW140
            DTPObj1Tab0Termi1.ShowCheckBox = True '  = True!
            DTPObj1Tab0Termi1.CustomFormat = "dd.MM.yyyy"
            LblObj1Tab0Termi1Hilfe.Left = DTPObj1Tab0Termi1.Left + DTPObj1Tab0Termi1.Width
            LblObj1Tab0Termi1Hilfe.Top = DTPObj1Tab0Termi1.Top
            LblObj1Tab0Termi1Hilfe.Height = DTPObj1Tab0Termi1.Height
            LblObj1Tab0Termi1Hilfe.Width = HW18

            'Bemerkungen2
            LblObj1Tab0Bem2.Left = 0
            LblObj1Tab0Bem2.Top = LblObj1Tab0Bem1.Top + LblObj1Tab0Bem1.Height
            LblObj1Tab0Bem2.Height = HH24
            LblObj1Tab0Bem2.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0Bem2.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0Bem2.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0Bem2.Top = LblObj1Tab0Bem2.Top
            TxtObj1Tab0Bem2.Height = HH24
            TxtObj1Tab0Bem2.Width = TxtObj1Tab0Bem1.Width
            ' The second and third date pickers copy the first picker's Left so all three line up.
            DTPObj1Tab0Termi2.Left = DTPObj1Tab0Termi1.Left
            DTPObj1Tab0Termi2.Top = LblObj1Tab0Bem2.Top
            DTPObj1Tab0Termi2.Height = HH24
            ' HW18 is added because no help label follows, so this picker reaches the right edge
            ' of the first picker's help label.
            DTPObj1Tab0Termi2.Width = DTPObj1Tab0Termi1.Width + HW18
            DTPObj1Tab0Termi2.ShowCheckBox = True '  = True!
            DTPObj1Tab0Termi2.CustomFormat = "dd.MM.yyyy"

            'Bemerkungen3
            LblObj1Tab0Bem3.Left = 0
            LblObj1Tab0Bem3.Top = LblObj1Tab0Bem2.Top + LblObj1Tab0Bem2.Height
            LblObj1Tab0Bem3.Height = HH24
            LblObj1Tab0Bem3.Width = LblObj1Tab0ObjNr.Width
            LblObj1Tab0Bem3.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtObj1Tab0Bem3.Left = TxtObj1Tab0ObjNr.Left
            TxtObj1Tab0Bem3.Top = LblObj1Tab0Bem3.Top
            TxtObj1Tab0Bem3.Height = HH24
            TxtObj1Tab0Bem3.Width = TxtObj1Tab0Bem1.Width
            DTPObj1Tab0Termi3.Left = DTPObj1Tab0Termi1.Left
            DTPObj1Tab0Termi3.Top = LblObj1Tab0Bem3.Top
            DTPObj1Tab0Termi3.Height = HH24
            ' The third picker copies the second picker's width, so both end at the same right
            ' edge.
            DTPObj1Tab0Termi3.Width = DTPObj1Tab0Termi2.Width
            DTPObj1Tab0Termi3.ShowCheckBox = True '  = True!
            DTPObj1Tab0Termi3.CustomFormat = "dd.MM.yyyy"

        Catch ex As Exception
            ' The message names the form and this method and appends Err.Erl. It is stored in the
            ' shared HSubFehlerText1, which must be set before the report routine runs.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubObj1Tab0Aufbau " & _
                    "!" & vbCrLf & _
                    "Fehlerzeile = " & Err.Erl
            ' Reports the error before the program stops.
            H5PALLG2.SubFehlerMeldung()
            ' Without arguments, FileClose closes all files opened with FileOpen before End
            ' terminates the application without any further cleanup.
            FileClose()
            End 'Abbruch
        End Try
    End Sub
#End Region


End Class
