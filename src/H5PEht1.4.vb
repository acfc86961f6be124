' Lays out the general-data tab of the H5PEht1 form, where a tenant's two-part number, location,
' unit type, vacancy choice, names, address, salutations, phone numbers, e-mail lines, code,
' contract dates and two remarks with dates are entered. Each row is placed directly below the one
' before it by adding the previous Top and Height, so every position depends on the controls above
' it and on the order of the assignments. Input controls mostly share the left edge of the first
' number field, which keeps them in one column. Sizes come from the shared HH and HW values and
' from the tab control's width, and colours are copied from labels on the HausMStart form. Any
' exception shows an error text and ends the program.
Imports System.Math
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets only position, size, colour, caption and a few input limits, and reads no data. The tab
    ''' control must already have its final width, because the header width and the description
    ''' widths derive from it. HausMStart must be reachable, because every background colour is read
    ''' from its labels.
    ''' </summary>
    Public Sub SubEht1Tab0Aufbau()
        'Allgemeine Mieterdaten, Name, Vorname, Straße usw.
        ' 2-teilige Nr z.B. 1.12
        '2 Text + 1 Radiobox Leerstand
        ' 2 Termine = Vertragsbeginn + ende
        'Eht1 Formularaufbau
        'Eht1Tab0 Allgemeine Daten
20:
        ' The numeric label before the Try is the last numbered line reached, so Err.Erl in the
        ' error text reports that label for any failure inside this block.
        Try
            LblEht1Tab0Ueb1.Left = 0 : LblEht1Tab0Ueb1.Top = 0
            LblEht1Tab0Ueb1.Height = HH24
            ' The header spans the tab control's width minus the HW9 margin, and the rows below
            ' that size their description labels from this width, so resizing the header moves
            ' their right edges with it.
            LblEht1Tab0Ueb1.Width = TabControl.Width - HW9
            ' Background and text colours are taken from two labels on HausMStart, so changing
            ' those labels' colours restyles this header without touching this code.
            LblEht1Tab0Ueb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            LblEht1Tab0Ueb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab0Ueb1.Text = "Hier erfassen Sie die allgemeinen Daten für den Mieter, einschl. Gewerbemieter. Die Mieter Nr. ist 2-teilig."

            ' Row stacking begins here: each row's Top is the previous row's Top plus its Height.
            ' Changing one height shifts every row below it.
            LblEht1Tab0EhtNr1.Left = 0 : LblEht1Tab0EhtNr1.Top = LblEht1Tab0Ueb1.Top + LblEht1Tab0Ueb1.Height
            LblEht1Tab0EhtNr1.Height = HH24
            LblEht1Tab0EhtNr1.Width = HW200
            LblEht1Tab0EhtNr1.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' Each text box starts at the right edge of its caption label, so the caption width
            ' sets the input column that the later rows reuse through TxtEht1Tab0EhtNr1.Left.
            TxtEht1Tab0EhtNr1.Left = LblEht1Tab0EhtNr1.Left + LblEht1Tab0EhtNr1.Width : TxtEht1Tab0EhtNr1.Top = LblEht1Tab0EhtNr1.Top
            TxtEht1Tab0EhtNr1.Height = LblEht1Tab0EhtNr1.Height : TxtEht1Tab0EhtNr1.Width = HW57
            LblEht1Tab0EhtNr1Hilfe.Left = TxtEht1Tab0EhtNr1.Left + TxtEht1Tab0EhtNr1.Width : LblEht1Tab0EhtNr1Hilfe.Top = TxtEht1Tab0EhtNr1.Top
            LblEht1Tab0EhtNr1Hilfe.Height = TxtEht1Tab0EhtNr1.Height : LblEht1Tab0EhtNr1Hilfe.Width = HW18
            LblEht1Tab0EhtNr1b.Left = LblEht1Tab0EhtNr1Hilfe.Left + LblEht1Tab0EhtNr1Hilfe.Width : LblEht1Tab0EhtNr1b.Top = LblEht1Tab0EhtNr1.Top
            LblEht1Tab0EhtNr1b.Height = LblEht1Tab0EhtNr1.Height
            ' The description takes whatever width is left in the header after the caption, text
            ' box and help label, so the row ends flush with the header. For example, a header 900
            ' wide with pieces of 200, 57 and 18 leaves 625.
            LblEht1Tab0EhtNr1b.Width = LblEht1Tab0Ueb1.Width - LblEht1Tab0EhtNr1.Width - TxtEht1Tab0EhtNr1.Width - LblEht1Tab0EhtNr1Hilfe.Width
            LblEht1Tab0EhtNr1b.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            LblEht1Tab0EhtNr1b.Text = "  lfd. Nummer 1 - 999 der Wohnung im Haus "

            LblEht1Tab0EhtNr2.Left = 0 : LblEht1Tab0EhtNr2.Top = LblEht1Tab0EhtNr1.Top + LblEht1Tab0EhtNr1.Height
            LblEht1Tab0EhtNr2.Height = LblEht1Tab0EhtNr1.Height : LblEht1Tab0EhtNr2.Width = LblEht1Tab0EhtNr1.Width
            LblEht1Tab0EhtNr2.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab0EhtNr2.Left = TxtEht1Tab0EhtNr1.Left : TxtEht1Tab0EhtNr2.Top = LblEht1Tab0EhtNr2.Top
            TxtEht1Tab0EhtNr2.Height = LblEht1Tab0EhtNr1.Height : TxtEht1Tab0EhtNr2.Width = TxtEht1Tab0EhtNr1.Width
            LblEht1Tab0EhtNr2Hilfe.Left = TxtEht1Tab0EhtNr2.Left + TxtEht1Tab0EhtNr2.Width : LblEht1Tab0EhtNr2Hilfe.Top = TxtEht1Tab0EhtNr2.Top
            LblEht1Tab0EhtNr2Hilfe.Height = TxtEht1Tab0EhtNr1.Height : LblEht1Tab0EhtNr2Hilfe.Width = HW18
            LblEht1Tab0EhtNr2b.Left = LblEht1Tab0EhtNr2Hilfe.Left + LblEht1Tab0EhtNr2Hilfe.Width : LblEht1Tab0EhtNr2b.Top = LblEht1Tab0EhtNr2.Top
            LblEht1Tab0EhtNr2b.Height = LblEht1Tab0EhtNr1.Height
            ' Copying the first row's description width keeps both number rows the same length
            ' without repeating the subtraction.
            LblEht1Tab0EhtNr2b.Width = LblEht1Tab0EhtNr1b.Width
            LblEht1Tab0EhtNr2b.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            LblEht1Tab0EhtNr2b.Text = "  lfd. Nummer 0 - 99 für die Mieter dieser Wohnung bei Mieterwechsel oder Leerstand"

            ' The extra HH3 adds a small gap between the number block and the location row. The
            ' same gap separates the later groups.
            LblEht1Tab0Lage.Left = 0 : LblEht1Tab0Lage.Top = LblEht1Tab0EhtNr2.Top + LblEht1Tab0EhtNr2.Height + HH3
            LblEht1Tab0Lage.Height = LblEht1Tab0EhtNr1.Height : LblEht1Tab0Lage.Width = LblEht1Tab0EhtNr1.Width
            LblEht1Tab0Lage.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab0Lage.Left = TxtEht1Tab0EhtNr1.Left : TxtEht1Tab0Lage.Top = LblEht1Tab0Lage.Top
            TxtEht1Tab0Lage.Height = LblEht1Tab0EhtNr1.Height : TxtEht1Tab0Lage.Width = HW150
            LblEht1Tab0EhtArt.Left = TxtEht1Tab0Lage.Left + TxtEht1Tab0Lage.Width + HW24 : LblEht1Tab0EhtArt.Top = LblEht1Tab0Lage.Top
            LblEht1Tab0EhtArt.Height = LblEht1Tab0EhtNr1.Height : LblEht1Tab0EhtArt.Width = HW90
            LblEht1Tab0EhtArt.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' No height is set for the combo box, so its own height stands, and the help label
            ' beside it copies that height.
            CboEht1Tab0EhtArt.Left = LblEht1Tab0EhtArt.Left + LblEht1Tab0EhtArt.Width : CboEht1Tab0EhtArt.Top = TxtEht1Tab0Lage.Top
            CboEht1Tab0EhtArt.Width = HW111
            LblEht1Tab0EhtArtHilfe.Left = CboEht1Tab0EhtArt.Left + CboEht1Tab0EhtArt.Width : LblEht1Tab0EhtArtHilfe.Top = CboEht1Tab0EhtArt.Top
            LblEht1Tab0EhtArtHilfe.Height = CboEht1Tab0EhtArt.Height : LblEht1Tab0EhtArtHilfe.Width = HW18
            ' The vacancy caption begins HW3 to the right of the unit-type help label, and HW3 is
            ' taken off its width so the row does not grow.
            LblEht1Tab0LeerJN.Left = LblEht1Tab0EhtArtHilfe.Left + LblEht1Tab0EhtArtHilfe.Width + HW3 : LblEht1Tab0LeerJN.Top = LblEht1Tab0Lage.Top
            LblEht1Tab0LeerJN.Height = LblEht1Tab0EhtNr1.Height : LblEht1Tab0LeerJN.Width = HW90 - HW3
            LblEht1Tab0LeerJN.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' The panel holds the yes/no vacancy choice. Its width, HW90 + HW6, is the space the
            ' two radio buttons set below must fit into.
            PanelEht1Tab0LeerJN.Left = LblEht1Tab0LeerJN.Left + LblEht1Tab0LeerJN.Width : PanelEht1Tab0LeerJN.Top = LblEht1Tab0LeerJN.Top
            PanelEht1Tab0LeerJN.Height = HH24 : PanelEht1Tab0LeerJN.Width = HW90 + HW6
            ' These coordinates are relative to the radio buttons' parent container. Top 0 and a
            ' left inset of HW3 place them at the top left of the panel rather than on the tab
            ' page itself.
            RadioEht1Tab0LeerJ.Left = HW3 : RadioEht1Tab0LeerJ.Top = 0
            RadioEht1Tab0LeerJ.Height = LblEht1Tab0EhtNr1.Height : RadioEht1Tab0LeerJ.Width = HW45 - HW3
            ' The second radio button starts exactly where the first ends, so the two sit side by
            ' side with no overlap.
            RadioEht1Tab0LeerN.Left = RadioEht1Tab0LeerJ.Left + RadioEht1Tab0LeerJ.Width : RadioEht1Tab0LeerN.Top = 0
            RadioEht1Tab0LeerN.Height = LblEht1Tab0EhtNr1.Height : RadioEht1Tab0LeerN.Width = HW57 + HW18
            ' The help label follows the panel, so widening the panel pushes the help label right.
            LblEht1Tab0LeerJNHilfe.Left = PanelEht1Tab0LeerJN.Left + PanelEht1Tab0LeerJN.Width : LblEht1Tab0LeerJNHilfe.Top = PanelEht1Tab0LeerJN.Top
            LblEht1Tab0LeerJNHilfe.Height = PanelEht1Tab0LeerJN.Height : LblEht1Tab0LeerJNHilfe.Width = HW18

            ' The name block starts after another HH3 gap. Its two name fields share one width,
            ' set from HW360 + HW33 on the first.
            LblEht1Tab0Name1.Left = 0 : LblEht1Tab0Name1.Top = LblEht1Tab0Lage.Top + LblEht1Tab0Lage.Height + HH3
            LblEht1Tab0Name1.Height = HH24 : LblEht1Tab0Name1.Width = LblEht1Tab0EhtNr1.Width
            LblEht1Tab0Name1.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab0Name1.Left = TxtEht1Tab0EhtNr2.Left : TxtEht1Tab0Name1.Top = LblEht1Tab0Name1.Top
            TxtEht1Tab0Name1.Height = LblEht1Tab0Name1.Height : TxtEht1Tab0Name1.Width = HW360 + HW33
            LblEht1Tab0Name2.Left = 0 : LblEht1Tab0Name2.Top = LblEht1Tab0Name1.Top + LblEht1Tab0Name1.Height
            LblEht1Tab0Name2.Height = HH24 : LblEht1Tab0Name2.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Name2.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab0Name2.Left = TxtEht1Tab0EhtNr1.Left : TxtEht1Tab0Name2.Top = LblEht1Tab0Name2.Top
            TxtEht1Tab0Name2.Height = HH24 : TxtEht1Tab0Name2.Width = TxtEht1Tab0Name1.Width

            LblEht1Tab0Str.Left = 0 : LblEht1Tab0Str.Top = LblEht1Tab0Name2.Top + LblEht1Tab0Name2.Height
            LblEht1Tab0Str.Height = HH24 : LblEht1Tab0Str.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Str.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab0Str.Left = TxtEht1Tab0Name1.Left : TxtEht1Tab0Str.Top = LblEht1Tab0Str.Top
            TxtEht1Tab0Str.Height = HH24 : TxtEht1Tab0Str.Width = TxtEht1Tab0Name1.Width
            LblEht1Tab0Land.Left = 0 : LblEht1Tab0Land.Top = LblEht1Tab0Str.Top + LblEht1Tab0Str.Height
            LblEht1Tab0Land.Height = HH24 : LblEht1Tab0Land.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Land.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab0Land.Left = TxtEht1Tab0EhtNr1.Left : TxtEht1Tab0Land.Top = LblEht1Tab0Land.Top
            TxtEht1Tab0Land.Height = HH24 : TxtEht1Tab0Land.Width = HW45
            ' Country, postcode and town share one row. Each caption starts after the previous
            ' field plus a gap of two HW6, and the town field closes the row.
            LblEht1Tab0PLZ.Left = TxtEht1Tab0Land.Left + TxtEht1Tab0Land.Width + HW6 + HW6 : LblEht1Tab0PLZ.Top = LblEht1Tab0Land.Top
            LblEht1Tab0PLZ.Height = HH24 : LblEht1Tab0PLZ.Width = HW45
            LblEht1Tab0PLZ.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab0PLZ.Left = LblEht1Tab0PLZ.Left + LblEht1Tab0PLZ.Width : TxtEht1Tab0PLZ.Top = TxtEht1Tab0Land.Top
            TxtEht1Tab0PLZ.Height = HH24 : TxtEht1Tab0PLZ.Width = HW57
            LblEht1Tab0Ort.Left = TxtEht1Tab0PLZ.Left + TxtEht1Tab0PLZ.Width + HW6 + HW6 : LblEht1Tab0Ort.Top = LblEht1Tab0Land.Top
            LblEht1Tab0Ort.Height = LblEht1Tab0PLZ.Height : LblEht1Tab0Ort.Width = HW33
            LblEht1Tab0Ort.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab0Ort.Left = LblEht1Tab0Ort.Left + LblEht1Tab0Ort.Width : TxtEht1Tab0Ort.Top = TxtEht1Tab0PLZ.Top
            TxtEht1Tab0Ort.Height = HH24 : TxtEht1Tab0Ort.Width = HW360 + HW33 + HW3
            LblEht1Tab0Anrede1.Left = 0 : LblEht1Tab0Anrede1.Top = LblEht1Tab0Land.Top + LblEht1Tab0Land.Height + HH3
            LblEht1Tab0Anrede1.Height = HH24 : LblEht1Tab0Anrede1.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Anrede1.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab0Anrede1.Left = TxtEht1Tab0EhtNr2.Left : TxtEht1Tab0Anrede1.Top = LblEht1Tab0Anrede1.Top
            TxtEht1Tab0Anrede1.Height = HH24 : TxtEht1Tab0Anrede1.Width = HW600
            ' The first salutation line is limited to 45 characters, and the second line copies
            ' this limit, so changing it here changes both.
            TxtEht1Tab0Anrede1.MaxLength = 45
            LblEht1Tab0Anrede2.Left = 0 : LblEht1Tab0Anrede2.Top = LblEht1Tab0Anrede1.Top + LblEht1Tab0Anrede1.Height
            LblEht1Tab0Anrede2.Height = HH24 : LblEht1Tab0Anrede2.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Anrede2.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab0Anrede2.Left = TxtEht1Tab0EhtNr2.Left : TxtEht1Tab0Anrede2.Top = LblEht1Tab0Anrede2.Top
            TxtEht1Tab0Anrede2.Height = HH24 : TxtEht1Tab0Anrede2.Width = TxtEht1Tab0Anrede1.Width
            TxtEht1Tab0Anrede2.MaxLength = TxtEht1Tab0Anrede1.MaxLength
            LblEht1Tab0Tele12.Left = 0 : LblEht1Tab0Tele12.Top = LblEht1Tab0Anrede2.Top + LblEht1Tab0Anrede2.Height
            LblEht1Tab0Tele12.Height = HH24 : LblEht1Tab0Tele12.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Tele12.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab0Tele1.Left = TxtEht1Tab0EhtNr2.Left : TxtEht1Tab0Tele1.Top = LblEht1Tab0Tele12.Top
            ' Half of the salutation width is a Double, and assigning it to the Integer Width
            ' rounds it: 600 gives 300, 601 gives 300.5, which rounds to the even 300. Tele2
            ' starts where Tele1 ends with the same width, so the pair spans about one salutation
            ' width.
            TxtEht1Tab0Tele1.Height = HH24 : TxtEht1Tab0Tele1.Width = TxtEht1Tab0Anrede1.Width / 2
            TxtEht1Tab0Tele2.Left = TxtEht1Tab0Tele1.Left + TxtEht1Tab0Tele1.Width : TxtEht1Tab0Tele2.Top = TxtEht1Tab0Tele1.Top
            TxtEht1Tab0Tele2.Height = HH24 : TxtEht1Tab0Tele2.Width = TxtEht1Tab0Tele1.Width

            LblEht1Tab0Handy12.Left = 0 : LblEht1Tab0Handy12.Top = LblEht1Tab0Tele12.Top + LblEht1Tab0Tele12.Height
            LblEht1Tab0Handy12.Height = HH24 : LblEht1Tab0Handy12.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Handy12.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' Mobile fields reuse the phone fields' lefts and widths, so the two rows line up
            ' column for column.
            TxtEht1Tab0Handy1.Left = TxtEht1Tab0EhtNr1.Left : TxtEht1Tab0Handy1.Top = LblEht1Tab0Handy12.Top
            TxtEht1Tab0Handy1.Height = HH24 : TxtEht1Tab0Handy1.Width = TxtEht1Tab0Tele1.Width
            TxtEht1Tab0Handy2.Left = TxtEht1Tab0Tele2.Left : TxtEht1Tab0Handy2.Top = TxtEht1Tab0Handy1.Top
            TxtEht1Tab0Handy2.Height = HH24 : TxtEht1Tab0Handy2.Width = TxtEht1Tab0Tele2.Width

            LblEht1Tab0EMail1.Left = 0 : LblEht1Tab0EMail1.Top = LblEht1Tab0Handy12.Top + LblEht1Tab0Handy12.Height
            LblEht1Tab0EMail1.Height = HH24 : LblEht1Tab0EMail1.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0EMail1.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' Both e-mail fields take the full salutation width, so all wide inputs on the tab
            ' share one right edge.
            TxtEht1Tab0EMail1.Left = TxtEht1Tab0EhtNr1.Left : TxtEht1Tab0EMail1.Top = LblEht1Tab0EMail1.Top
            TxtEht1Tab0EMail1.Height = HH24 : TxtEht1Tab0EMail1.Width = TxtEht1Tab0Anrede1.Width
            LblEht1Tab0EMail2.Left = 0 : LblEht1Tab0EMail2.Top = LblEht1Tab0EMail1.Top + LblEht1Tab0EMail1.Height
            LblEht1Tab0EMail2.Height = HH24 : LblEht1Tab0EMail2.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0EMail2.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab0EMail2.Left = TxtEht1Tab0EhtNr1.Left : TxtEht1Tab0EMail2.Top = LblEht1Tab0EMail2.Top
            TxtEht1Tab0EMail2.Height = HH24 : TxtEht1Tab0EMail2.Width = TxtEht1Tab0Anrede1.Width

            LblEht1Tab0Code.Left = 0 : LblEht1Tab0Code.Top = LblEht1Tab0EMail2.Top + LblEht1Tab0EMail2.Height
            LblEht1Tab0Code.Height = HH24 : LblEht1Tab0Code.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Code.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            ' The code field has a fixed HW126 width and a help label right after it, like the
            ' other fields that carry a help marker.
            TxtEht1Tab0Code.Left = TxtEht1Tab0EhtNr2.Left : TxtEht1Tab0Code.Top = LblEht1Tab0Code.Top
            TxtEht1Tab0Code.Height = HH24 : TxtEht1Tab0Code.Width = HW126
            LblEht1Tab0CodeHilfe.Left = TxtEht1Tab0Code.Left + TxtEht1Tab0Code.Width : LblEht1Tab0CodeHilfe.Top = TxtEht1Tab0Code.Top
            LblEht1Tab0CodeHilfe.Height = TxtEht1Tab0Code.Height : LblEht1Tab0CodeHilfe.Width = HW18

            LblEht1Tab0VBeg.Left = 0 : LblEht1Tab0VBeg.Top = LblEht1Tab0Code.Top + LblEht1Tab0Code.Height
            LblEht1Tab0VBeg.Height = HH24 : LblEht1Tab0VBeg.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0VBeg.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            DTPEht1Tab0VBeg.Left = TxtEht1Tab0EhtNr1.Left : DTPEht1Tab0VBeg.Top = LblEht1Tab0VBeg.Top
            DTPEht1Tab0VBeg.Height = HH24 : DTPEht1Tab0VBeg.Width = HW126
            ' ShowCheckBox lets the user leave the contract start date unset, because an unchecked
            ' box marks the date as empty. The dd.MM.yyyy pattern is used when the picker's Format
            ' is Custom, and this method does not set Format.
            DTPEht1Tab0VBeg.ShowCheckBox = True : DTPEht1Tab0VBeg.CustomFormat = "dd.MM.yyyy"
            LblEht1Tab0VBegHilfe.Left = DTPEht1Tab0VBeg.Left + DTPEht1Tab0VBeg.Width : LblEht1Tab0VBegHilfe.Top = DTPEht1Tab0VBeg.Top
            LblEht1Tab0VBegHilfe.Height = DTPEht1Tab0VBeg.Height : LblEht1Tab0VBegHilfe.Width = HW18

            ' The contract end caption shares the start date's row, beginning right after the
            ' start date's help label.
            LblEht1Tab0VEnd.Left = LblEht1Tab0VBegHilfe.Left + LblEht1Tab0VBegHilfe.Width : LblEht1Tab0VEnd.Top = LblEht1Tab0VBeg.Top
            LblEht1Tab0VEnd.Height = HH24 : LblEht1Tab0VEnd.Width = HW126
            LblEht1Tab0VEnd.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            DTPEht1Tab0VEnd.Left = LblEht1Tab0VEnd.Left + LblEht1Tab0VEnd.Width : DTPEht1Tab0VEnd.Top = LblEht1Tab0VBeg.Top
            DTPEht1Tab0VEnd.Height = HH24 : DTPEht1Tab0VEnd.Width = HW126
            DTPEht1Tab0VEnd.ShowCheckBox = True : DTPEht1Tab0VEnd.CustomFormat = "dd.MM.yyyy"
            LblEht1Tab0VEndHilfe.Left = DTPEht1Tab0VEnd.Left + DTPEht1Tab0VEnd.Width : LblEht1Tab0VEndHilfe.Top = DTPEht1Tab0VEnd.Top
            LblEht1Tab0VEndHilfe.Height = DTPEht1Tab0VEnd.Height : LblEht1Tab0VEndHilfe.Width = HW18

            LblEht1Tab0Bem1.Left = 0 : LblEht1Tab0Bem1.Top = LblEht1Tab0VBeg.Top + LblEht1Tab0VBeg.Height + HH3
            LblEht1Tab0Bem1.Height = HH24 : LblEht1Tab0Bem1.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Bem1.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab0Bem1.Left = TxtEht1Tab0EhtNr1.Left : TxtEht1Tab0Bem1.Top = LblEht1Tab0Bem1.Top
            ' Remark width is the salutation width minus HW140. The date picker beside it gets
            ' HW140 - HW18 and its help label HW18, so the three together end exactly at the
            ' salutation field's right edge: (A - 140) + (140 - 18) + 18 = A.
            TxtEht1Tab0Bem1.Height = LblEht1Tab0Bem1.Height : TxtEht1Tab0Bem1.Width = TxtEht1Tab0Anrede1.Width - HW140
            DTPEht1Tab0Termi1.Left = TxtEht1Tab0Bem1.Left + TxtEht1Tab0Bem1.Width : DTPEht1Tab0Termi1.Top = LblEht1Tab0Bem1.Top
            DTPEht1Tab0Termi1.Height = LblEht1Tab0Bem1.Height : DTPEht1Tab0Termi1.Width = HW140 - HW18
            DTPEht1Tab0Termi1.ShowCheckBox = True : DTPEht1Tab0Termi1.CustomFormat = "dd.MM.yyyy"
            LblEht1Tab0Termi1Hilfe.Left = DTPEht1Tab0Termi1.Left + DTPEht1Tab0Termi1.Width : LblEht1Tab0Termi1Hilfe.Top = DTPEht1Tab0Termi1.Top
            ' This help label is made HH3 shorter than its date picker, unlike the help labels
            ' elsewhere, which match the height of their field.
            LblEht1Tab0Termi1Hilfe.Height = DTPEht1Tab0Termi1.Height - HH3 : LblEht1Tab0Termi1Hilfe.Width = HW18

            LblEht1Tab0Bem2.Left = 0 : LblEht1Tab0Bem2.Top = LblEht1Tab0Bem1.Top + LblEht1Tab0Bem1.Height
            LblEht1Tab0Bem2.Height = LblEht1Tab0Bem1.Height : LblEht1Tab0Bem2.Width = LblEht1Tab0Name1.Width
            LblEht1Tab0Bem2.BackColor = HausMStart.LblFarbeGainsboro.BackColor
            TxtEht1Tab0Bem2.Left = TxtEht1Tab0EhtNr1.Left : TxtEht1Tab0Bem2.Top = LblEht1Tab0Bem2.Top
            TxtEht1Tab0Bem2.Height = LblEht1Tab0Bem1.Height : TxtEht1Tab0Bem2.Width = TxtEht1Tab0Bem1.Width
            ' The second remark date reuses the first one's left and width, so both reminder dates
            ' stay in one aligned column.
            DTPEht1Tab0Termi2.Left = DTPEht1Tab0Termi1.Left : DTPEht1Tab0Termi2.Top = LblEht1Tab0Bem2.Top
            DTPEht1Tab0Termi2.Height = LblEht1Tab0Bem1.Height : DTPEht1Tab0Termi2.Width = DTPEht1Tab0Termi1.Width
            DTPEht1Tab0Termi2.ShowCheckBox = True : DTPEht1Tab0Termi2.CustomFormat = "dd.MM.yyyy"
            LblEht1Tab0Termi2Hilfe.Left = DTPEht1Tab0Termi2.Left + DTPEht1Tab0Termi2.Width : LblEht1Tab0Termi2Hilfe.Top = DTPEht1Tab0Termi2.Top
            LblEht1Tab0Termi2Hilfe.Height = DTPEht1Tab0Termi2.Height - HH3
            LblEht1Tab0Termi2Hilfe.Width = HW18

        Catch ex As Exception
            ' The message names this form and this routine and appends the value of Err.Erl, which
            ' comes from the numeric label.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1Tab0Aufbau !" & vbNewLine _
                                & "Fehlerzeile = " & Err.Erl
            ' After the message is shown, FileClose with no arguments closes every file opened
            ' through the VB file functions, and End then stops the whole application rather than
            ' only this form.
            Call SubFehlerMeldung()
            FileClose()
            End
        End Try

    End Sub
End Class
