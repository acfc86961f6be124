' Lays out one tab of the entry mask in code. It builds a full-width intro banner, then three
' identical blocks, each made of a coloured header row and three input rows. An input row holds a
' grey label, a count text box and a from/to pair of date pickers with check boxes. Each control's
' Left, Top and Width come from controls placed before it, mostly from the first block's header
' row, so the statements depend on their order and all three blocks share the same columns. Header
' colours are copied from labels on HausMStart, and any exception produces an error message,
' closes open files and ends the program.
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

#Region "Aufbau"
    '=================================================================
    Private Sub SubEht1Tab3Aufbau()
        '-------------------------------------------------------
        '--- Aufbau der Erfassungsmaske
        '-------------------------------------------------------

120:    Try

            '-------------------------------------------------------
            '--- Eingabemöglichkeit der Personenanzahl
            '-------------------------------------------------------
            LblEht1Tab3Ueb1.Left = 0
            ' The banner starts at the container's top-left corner, and every other Top in this
            ' method is chained from it.
            LblEht1Tab3Ueb1.Top = 0
            LblEht1Tab3Ueb1.Height = HH24
            ' The banner's width follows TabControl.Width at the moment this runs, less HW9. If
            ' the tab control changes width afterwards, the banner keeps its old width unless this
            ' method runs again.
            LblEht1Tab3Ueb1.Width = TabControl.Width - HW9
            ' Header colours are read from the BackColor of labels on HausMStart, so every header
            ' row here changes with those labels. HausMStart must therefore be reachable whenever
            ' this method runs.
            LblEht1Tab3Ueb1.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab3Ueb1.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor
            ' The text speaks of at most three person keys, which matches the three blocks laid
            ' out below.
            LblEht1Tab3Ueb1.Text = "Hier erfassen Sie die Personenanzahl des Mieters " &
                                   "für max. 3 Personenschlüssel, sofern ein Personenschlüssel " &
                                   "benutzt wird."

            ' The help label is placed inside the banner's right end: Left is the banner's Left +
            ' Width − HW18, and its Width is HW18. With the banner at Left 0 and Width W, the help
            ' label spans W − HW18 to W, so it overlaps the banner's last HW18 and shares its
            ' right edge.
            LblEht1Tab3Ueb1Hilfe.Left = LblEht1Tab3Ueb1.Left + LblEht1Tab3Ueb1.Width - HW18
            LblEht1Tab3Ueb1Hilfe.Top = LblEht1Tab3Ueb1.Top
            LblEht1Tab3Ueb1Hilfe.Height = HH24
            LblEht1Tab3Ueb1Hilfe.Width = HW18

            LblEht1Tab3UebPers1Schl.Left = 0
            ' The first key header sits below the banner with a gap of HH6. With the banner at Top
            ' 0 and Height HH24, its Top works out to HH24 + HH6.
            LblEht1Tab3UebPers1Schl.Top = LblEht1Tab3Ueb1.Top + LblEht1Tab3Ueb1.Height + HH6
            LblEht1Tab3UebPers1Schl.Height = HH24
            LblEht1Tab3UebPers1Schl.Width = HW280
            LblEht1Tab3UebPers1Schl.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab3UebPers1Schl.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor

            ' This uses the same right-edge pattern as the banner's help label: it occupies the
            ' last HW18 of the key header column.
            LblEht1Tab3UebPers1SchlHilfe.Left = LblEht1Tab3UebPers1Schl.Left + LblEht1Tab3UebPers1Schl.Width - HW18
            LblEht1Tab3UebPers1SchlHilfe.Top = LblEht1Tab3UebPers1Schl.Top
            LblEht1Tab3UebPers1SchlHilfe.Height = HH24
            LblEht1Tab3UebPers1SchlHilfe.Width = HW18

            ' The header columns run left to right, each starting HW3 after the previous one ends.
            ' Trace: the key column spans 0 to HW280, count starts at HW280 + HW3, and "from"
            ' starts at HW280 + HW3 + HW105 + HW3.
            LblEht1Tab3UebPers1Anz.Left = LblEht1Tab3UebPers1Schl.Left + LblEht1Tab3UebPers1Schl.Width + HW3
            LblEht1Tab3UebPers1Anz.Top = LblEht1Tab3UebPers1Schl.Top
            LblEht1Tab3UebPers1Anz.Height = HH24
            LblEht1Tab3UebPers1Anz.Width = HW105
            LblEht1Tab3UebPers1Anz.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab3UebPers1Anz.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor

            LblEht1Tab3UebPers1Von.Left = LblEht1Tab3UebPers1Anz.Left + LblEht1Tab3UebPers1Anz.Width + HW3
            LblEht1Tab3UebPers1Von.Top = LblEht1Tab3UebPers1Schl.Top
            LblEht1Tab3UebPers1Von.Height = HH24
            ' The "from" column is HW126 + HW18 wide. The "to" column copies this width on the
            ' next header, so every date picker on the tab ends up the same width.
            LblEht1Tab3UebPers1Von.Width = HW126 + HW18
            LblEht1Tab3UebPers1Von.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab3UebPers1Von.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor

            LblEht1Tab3UebPers1Bis.Left = LblEht1Tab3UebPers1Von.Left + LblEht1Tab3UebPers1Von.Width + HW3
            LblEht1Tab3UebPers1Bis.Top = LblEht1Tab3UebPers1Schl.Top
            LblEht1Tab3UebPers1Bis.Height = HH24
            LblEht1Tab3UebPers1Bis.Width = LblEht1Tab3UebPers1Von.Width
            LblEht1Tab3UebPers1Bis.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab3UebPers1Bis.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor

            ' This help label sits in the last HW18 of the "to" header, so its right edge is the
            ' right edge of the whole header row.
            LblEht1Tab3UebPers1BisHilfe.Left = LblEht1Tab3UebPers1Bis.Left + LblEht1Tab3UebPers1Bis.Width - HW18
            LblEht1Tab3UebPers1BisHilfe.Top = LblEht1Tab3UebPers1Schl.Top
            LblEht1Tab3UebPers1BisHilfe.Height = HH24
            LblEht1Tab3UebPers1BisHilfe.Width = HW18
            '-------------------------------------------------------

            '-------------------------------------------------------
            LblEht1Tab3Pers1aAnz.Left = 0
            ' Row a starts directly under the key header with no gap. Rows b and c each start at
            ' the previous row's Top + Height, giving three rows at header Top + HH24, + 2·HH24
            ' and + 3·HH24 while heights stay HH24.
            LblEht1Tab3Pers1aAnz.Top = LblEht1Tab3UebPers1Schl.Top + LblEht1Tab3UebPers1Schl.Height
            LblEht1Tab3Pers1aAnz.Height = HH24
            LblEht1Tab3Pers1aAnz.Width = LblEht1Tab3UebPers1Schl.Width
            ' Row labels get the grey background instead of the header colours, and their width
            ' equals the key header column.
            LblEht1Tab3Pers1aAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            ' The count box takes its column from the count header label. Every later count box
            ' copies its Left from this one, directly or through a chain, so moving it moves the
            ' whole column.
            TxtEht1Tab3Pers1aAnz.Left = LblEht1Tab3UebPers1Anz.Left
            TxtEht1Tab3Pers1aAnz.Top = LblEht1Tab3Pers1aAnz.Top
            TxtEht1Tab3Pers1aAnz.Height = HH24
            TxtEht1Tab3Pers1aAnz.Width = LblEht1Tab3UebPers1Anz.Width

            DTPEht1Tab3Pers1aBeg.Left = LblEht1Tab3UebPers1Von.Left
            DTPEht1Tab3Pers1aBeg.Top = LblEht1Tab3Pers1aAnz.Top
            DTPEht1Tab3Pers1aBeg.Height = HH24
            DTPEht1Tab3Pers1aBeg.Width = LblEht1Tab3UebPers1Von.Width
            ' With the check box shown, the user can leave the date unchecked. The picker's
            ' Checked property then distinguishes "no date" from a chosen date.
            DTPEht1Tab3Pers1aBeg.ShowCheckBox = True
            ' The pattern shows day, month and four-digit year separated by dots. The picker
            ' applies a CustomFormat only while its Format property is Custom.
            DTPEht1Tab3Pers1aBeg.CustomFormat = "dd.MM.yyyy"

            ' The end date picker takes the "to" header's Left and Width, so it lines up under
            ' that header on every row.
            DTPEht1Tab3Pers1aEnd.Left = LblEht1Tab3UebPers1Bis.Left
            DTPEht1Tab3Pers1aEnd.Top = LblEht1Tab3Pers1aAnz.Top
            DTPEht1Tab3Pers1aEnd.Height = HH24
            DTPEht1Tab3Pers1aEnd.Width = LblEht1Tab3UebPers1Bis.Width
            DTPEht1Tab3Pers1aEnd.ShowCheckBox = True
            DTPEht1Tab3Pers1aEnd.CustomFormat = "dd.MM.yyyy"

            LblEht1Tab3Pers1bAnz.Left = 0
            ' Row b is stacked directly beneath row a. Its Top is row a's Top + Height, with no
            ' spacing constant added.
            LblEht1Tab3Pers1bAnz.Top = LblEht1Tab3Pers1aAnz.Top + LblEht1Tab3Pers1aAnz.Height
            LblEht1Tab3Pers1bAnz.Height = HH24
            LblEht1Tab3Pers1bAnz.Width = LblEht1Tab3UebPers1Schl.Width
            LblEht1Tab3Pers1bAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            ' Rows b and c copy Left and Width from row a's controls, not from the headers. A
            ' column change therefore only needs to happen on the header and row a.
            TxtEht1Tab3Pers1bAnz.Left = TxtEht1Tab3Pers1aAnz.Left
            TxtEht1Tab3Pers1bAnz.Top = LblEht1Tab3Pers1bAnz.Top
            TxtEht1Tab3Pers1bAnz.Height = HH24
            TxtEht1Tab3Pers1bAnz.Width = TxtEht1Tab3Pers1aAnz.Width

            DTPEht1Tab3Pers1bBeg.Left = DTPEht1Tab3Pers1aBeg.Left
            DTPEht1Tab3Pers1bBeg.Top = LblEht1Tab3Pers1bAnz.Top
            DTPEht1Tab3Pers1bBeg.Height = HH24
            DTPEht1Tab3Pers1bBeg.Width = LblEht1Tab3UebPers1Von.Width
            DTPEht1Tab3Pers1bBeg.ShowCheckBox = True
            DTPEht1Tab3Pers1bBeg.CustomFormat = "dd.MM.yyyy"

            DTPEht1Tab3Pers1bEnd.Left = DTPEht1Tab3Pers1aEnd.Left
            DTPEht1Tab3Pers1bEnd.Top = LblEht1Tab3Pers1bAnz.Top
            DTPEht1Tab3Pers1bEnd.Height = HH24
            DTPEht1Tab3Pers1bEnd.Width = LblEht1Tab3UebPers1Bis.Width
            DTPEht1Tab3Pers1bEnd.ShowCheckBox = True
            DTPEht1Tab3Pers1bEnd.CustomFormat = "dd.MM.yyyy"

            LblEht1Tab3Pers1cAnz.Left = 0
            LblEht1Tab3Pers1cAnz.Top = LblEht1Tab3Pers1bAnz.Top + LblEht1Tab3Pers1bAnz.Height
            LblEht1Tab3Pers1cAnz.Height = HH24
            LblEht1Tab3Pers1cAnz.Width = LblEht1Tab3UebPers1Schl.Width
            LblEht1Tab3Pers1cAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            TxtEht1Tab3Pers1cAnz.Left = TxtEht1Tab3Pers1aAnz.Left
            TxtEht1Tab3Pers1cAnz.Top = LblEht1Tab3Pers1cAnz.Top
            TxtEht1Tab3Pers1cAnz.Height = HH24
            TxtEht1Tab3Pers1cAnz.Width = TxtEht1Tab3Pers1bAnz.Width

            DTPEht1Tab3Pers1cBeg.Left = DTPEht1Tab3Pers1aBeg.Left
            DTPEht1Tab3Pers1cBeg.Top = LblEht1Tab3Pers1cAnz.Top
            DTPEht1Tab3Pers1cBeg.Height = HH24
            DTPEht1Tab3Pers1cBeg.Width = LblEht1Tab3UebPers1Von.Width
            DTPEht1Tab3Pers1cBeg.ShowCheckBox = True
            DTPEht1Tab3Pers1cBeg.CustomFormat = "dd.MM.yyyy"

            DTPEht1Tab3Pers1cEnd.Left = DTPEht1Tab3Pers1aEnd.Left
            DTPEht1Tab3Pers1cEnd.Top = LblEht1Tab3Pers1cAnz.Top
            DTPEht1Tab3Pers1cEnd.Height = HH24
            DTPEht1Tab3Pers1cEnd.Width = LblEht1Tab3UebPers1Bis.Width
            DTPEht1Tab3Pers1cEnd.ShowCheckBox = True
            DTPEht1Tab3Pers1cEnd.CustomFormat = "dd.MM.yyyy"
            '-------------------------------------------------------

            '-------------------------------------------------------
            LblEht1Tab3UebPers2Schl.Left = 0
            ' Block 2 starts below row 1c with an extra HH24 added, which leaves one empty row's
            ' height between blocks. Trace: 1c's Top + HH24 (its height) + HH24 gap.
            LblEht1Tab3UebPers2Schl.Top = LblEht1Tab3Pers1cAnz.Top + LblEht1Tab3Pers1cAnz.Height + HH24
            LblEht1Tab3UebPers2Schl.Height = HH24
            LblEht1Tab3UebPers2Schl.Width = LblEht1Tab3UebPers1Schl.Width
            LblEht1Tab3UebPers2Schl.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab3UebPers2Schl.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor

            ' This uses the same right-edge help label pattern as block 1's key header.
            LblEht1Tab3UebPers2SchlHilfe.Left = LblEht1Tab3UebPers2Schl.Left + LblEht1Tab3UebPers2Schl.Width - HW18
            LblEht1Tab3UebPers2SchlHilfe.Top = LblEht1Tab3UebPers2Schl.Top
            LblEht1Tab3UebPers2SchlHilfe.Height = HH24
            LblEht1Tab3UebPers2SchlHilfe.Width = HW18

            ' Block 2's headers copy Left and Width from block 1's headers. This keeps the blocks'
            ' columns aligned, but it means block 1 must be laid out first.
            LblEht1Tab3UebPers2Anz.Left = LblEht1Tab3UebPers1Anz.Left
            LblEht1Tab3UebPers2Anz.Top = LblEht1Tab3UebPers2Schl.Top
            LblEht1Tab3UebPers2Anz.Height = HH24
            LblEht1Tab3UebPers2Anz.Width = LblEht1Tab3UebPers1Anz.Width
            LblEht1Tab3UebPers2Anz.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab3UebPers2Anz.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor

            LblEht1Tab3UebPers2Von.Left = LblEht1Tab3UebPers1Von.Left
            LblEht1Tab3UebPers2Von.Top = LblEht1Tab3UebPers2Schl.Top
            LblEht1Tab3UebPers2Von.Height = HH24
            LblEht1Tab3UebPers2Von.Width = LblEht1Tab3UebPers1Von.Width
            LblEht1Tab3UebPers2Von.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab3UebPers2Von.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor

            LblEht1Tab3UebPers2Bis.Left = LblEht1Tab3UebPers1Bis.Left
            LblEht1Tab3UebPers2Bis.Top = LblEht1Tab3UebPers2Schl.Top
            LblEht1Tab3UebPers2Bis.Height = HH24
            LblEht1Tab3UebPers2Bis.Width = LblEht1Tab3UebPers1Bis.Width
            LblEht1Tab3UebPers2Bis.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab3UebPers2Bis.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor

            LblEht1Tab3Pers2aAnz.Left = 0
            ' Block 2's rows stack under its own header exactly as block 1's rows do.
            LblEht1Tab3Pers2aAnz.Top = LblEht1Tab3UebPers2Schl.Top + LblEht1Tab3UebPers2Schl.Height
            LblEht1Tab3Pers2aAnz.Height = HH24
            LblEht1Tab3Pers2aAnz.Width = LblEht1Tab3UebPers2Schl.Width
            LblEht1Tab3Pers2aAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            TxtEht1Tab3Pers2aAnz.Left = TxtEht1Tab3Pers1aAnz.Left
            TxtEht1Tab3Pers2aAnz.Top = LblEht1Tab3Pers2aAnz.Top
            TxtEht1Tab3Pers2aAnz.Height = HH24
            TxtEht1Tab3Pers2aAnz.Width = TxtEht1Tab3Pers1aAnz.Width

            ' The date pickers in all blocks take their Left from block 1's row a pickers, keeping
            ' every date column vertically aligned.
            DTPEht1Tab3Pers2aBeg.Left = DTPEht1Tab3Pers1aBeg.Left
            DTPEht1Tab3Pers2aBeg.Top = LblEht1Tab3Pers2aAnz.Top
            DTPEht1Tab3Pers2aBeg.Height = HH24
            DTPEht1Tab3Pers2aBeg.Width = LblEht1Tab3UebPers1Von.Width
            DTPEht1Tab3Pers2aBeg.ShowCheckBox = True
            DTPEht1Tab3Pers2aBeg.CustomFormat = "dd.MM.yyyy"

            DTPEht1Tab3Pers2aEnd.Left = DTPEht1Tab3Pers1aEnd.Left
            DTPEht1Tab3Pers2aEnd.Top = LblEht1Tab3Pers2aAnz.Top
            DTPEht1Tab3Pers2aEnd.Height = HH24
            DTPEht1Tab3Pers2aEnd.Width = LblEht1Tab3UebPers1Bis.Width
            DTPEht1Tab3Pers2aEnd.ShowCheckBox = True
            DTPEht1Tab3Pers2aEnd.CustomFormat = "dd.MM.yyyy"

            LblEht1Tab3Pers2bAnz.Left = 0
            LblEht1Tab3Pers2bAnz.Top = LblEht1Tab3Pers2aAnz.Top + LblEht1Tab3Pers2aAnz.Height
            LblEht1Tab3Pers2bAnz.Height = HH24
            LblEht1Tab3Pers2bAnz.Width = LblEht1Tab3Pers2aAnz.Width
            LblEht1Tab3Pers2bAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            TxtEht1Tab3Pers2bAnz.Left = TxtEht1Tab3Pers1aAnz.Left
            TxtEht1Tab3Pers2bAnz.Top = LblEht1Tab3Pers2bAnz.Top
            TxtEht1Tab3Pers2bAnz.Height = HH24
            TxtEht1Tab3Pers2bAnz.Width = TxtEht1Tab3Pers2aAnz.Width

            DTPEht1Tab3Pers2bBeg.Left = DTPEht1Tab3Pers1aBeg.Left
            DTPEht1Tab3Pers2bBeg.Top = LblEht1Tab3Pers2bAnz.Top
            DTPEht1Tab3Pers2bBeg.Height = HH24
            DTPEht1Tab3Pers2bBeg.Width = LblEht1Tab3UebPers1Von.Width
            DTPEht1Tab3Pers2bBeg.ShowCheckBox = True
            DTPEht1Tab3Pers2bBeg.CustomFormat = "dd.MM.yyyy"

            DTPEht1Tab3Pers2bEnd.Left = DTPEht1Tab3Pers1aEnd.Left
            DTPEht1Tab3Pers2bEnd.Top = LblEht1Tab3Pers2bAnz.Top
            DTPEht1Tab3Pers2bEnd.Height = HH24
            DTPEht1Tab3Pers2bEnd.Width = LblEht1Tab3UebPers1Bis.Width
            DTPEht1Tab3Pers2bEnd.ShowCheckBox = True
            DTPEht1Tab3Pers2bEnd.CustomFormat = "dd.MM.yyyy"

            LblEht1Tab3Pers2cAnz.Left = 0
            LblEht1Tab3Pers2cAnz.Top = LblEht1Tab3Pers2bAnz.Top + LblEht1Tab3Pers2bAnz.Height
            LblEht1Tab3Pers2cAnz.Height = HH24
            LblEht1Tab3Pers2cAnz.Width = LblEht1Tab3Pers2aAnz.Width
            LblEht1Tab3Pers2cAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            TxtEht1Tab3Pers2cAnz.Left = TxtEht1Tab3Pers2bAnz.Left
            TxtEht1Tab3Pers2cAnz.Top = LblEht1Tab3Pers2cAnz.Top
            TxtEht1Tab3Pers2cAnz.Height = HH24
            TxtEht1Tab3Pers2cAnz.Width = TxtEht1Tab3Pers2bAnz.Width

            DTPEht1Tab3Pers2cBeg.Left = DTPEht1Tab3Pers1aBeg.Left
            DTPEht1Tab3Pers2cBeg.Top = LblEht1Tab3Pers2cAnz.Top
            ' This width comes from the "to" header rather than the "from" header. The result is
            ' the same, because the "to" header copies the "from" header's width.
            DTPEht1Tab3Pers2cBeg.Height = HH24
            DTPEht1Tab3Pers2cBeg.Width = LblEht1Tab3UebPers1Bis.Width
            DTPEht1Tab3Pers2cBeg.ShowCheckBox = True
            DTPEht1Tab3Pers2cBeg.CustomFormat = "dd.MM.yyyy"

            DTPEht1Tab3Pers2cEnd.Left = DTPEht1Tab3Pers1aEnd.Left
            DTPEht1Tab3Pers2cEnd.Top = LblEht1Tab3Pers2cAnz.Top
            DTPEht1Tab3Pers2cEnd.Height = HH24
            DTPEht1Tab3Pers2cEnd.Width = LblEht1Tab3UebPers1Bis.Width
            DTPEht1Tab3Pers2cEnd.ShowCheckBox = True
            DTPEht1Tab3Pers2cEnd.CustomFormat = "dd.MM.yyyy"
            '-------------------------------------------------------

            '-------------------------------------------------------
            LblEht1Tab3UebPers3Schl.Left = 0
            ' Block 3 repeats the block 2 spacing, starting one row-height gap below row 2c.
            LblEht1Tab3UebPers3Schl.Top = LblEht1Tab3Pers2cAnz.Top + LblEht1Tab3Pers2cAnz.Height + HH24
            LblEht1Tab3UebPers3Schl.Height = HH24
            LblEht1Tab3UebPers3Schl.Width = LblEht1Tab3UebPers1Schl.Width
            LblEht1Tab3UebPers3Schl.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab3UebPers3Schl.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor

            LblEht1Tab3UebPers3SchlHilfe.Left = LblEht1Tab3UebPers3Schl.Left + LblEht1Tab3UebPers3Schl.Width - HW18
            LblEht1Tab3UebPers3SchlHilfe.Top = LblEht1Tab3UebPers3Schl.Top
            LblEht1Tab3UebPers3SchlHilfe.Height = HH24
            LblEht1Tab3UebPers3SchlHilfe.Width = HW18

            ' Block 3's count and "from" headers take Left from block 2, which took it from block
            ' 1. A change in block 1 therefore moves all three blocks.
            LblEht1Tab3UebPers3Anz.Left = LblEht1Tab3UebPers2Anz.Left
            LblEht1Tab3UebPers3Anz.Top = LblEht1Tab3UebPers3Schl.Top
            LblEht1Tab3UebPers3Anz.Height = HH24
            LblEht1Tab3UebPers3Anz.Width = LblEht1Tab3UebPers2Anz.Width
            LblEht1Tab3UebPers3Anz.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab3UebPers3Anz.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor

            LblEht1Tab3UebPers3Von.Left = LblEht1Tab3UebPers2Von.Left
            LblEht1Tab3UebPers3Von.Top = LblEht1Tab3UebPers3Schl.Top
            LblEht1Tab3UebPers3Von.Height = HH24
            LblEht1Tab3UebPers3Von.Width = LblEht1Tab3UebPers1Von.Width
            LblEht1Tab3UebPers3Von.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab3UebPers3Von.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor

            LblEht1Tab3UebPers3Bis.Left = LblEht1Tab3UebPers1Bis.Left
            LblEht1Tab3UebPers3Bis.Top = LblEht1Tab3UebPers3Schl.Top
            LblEht1Tab3UebPers3Bis.Height = HH24
            LblEht1Tab3UebPers3Bis.Width = LblEht1Tab3UebPers1Bis.Width
            LblEht1Tab3UebPers3Bis.ForeColor = HausMStart.LblFarbeGruenHMLogo.BackColor
            LblEht1Tab3UebPers3Bis.BackColor = HausMStart.LblFarbeGelbHMLogo.BackColor

            LblEht1Tab3Pers3aAnz.Left = 0
            ' Rows 3a to 3c stack beneath block 3's header with no gaps, like the earlier blocks.
            LblEht1Tab3Pers3aAnz.Top = LblEht1Tab3UebPers3Schl.Top + LblEht1Tab3UebPers3Schl.Height
            LblEht1Tab3Pers3aAnz.Height = HH24
            LblEht1Tab3Pers3aAnz.Width = LblEht1Tab3Pers2aAnz.Width
            LblEht1Tab3Pers3aAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            TxtEht1Tab3Pers3aAnz.Left = TxtEht1Tab3Pers1aAnz.Left
            TxtEht1Tab3Pers3aAnz.Top = LblEht1Tab3Pers3aAnz.Top
            TxtEht1Tab3Pers3aAnz.Height = HH24
            ' This width comes from the chain 2c to 2b to 2a to 1a, so it ultimately equals the
            ' count header width.
            TxtEht1Tab3Pers3aAnz.Width = TxtEht1Tab3Pers2cAnz.Width

            DTPEht1Tab3Pers3aBeg.Left = DTPEht1Tab3Pers1aBeg.Left
            DTPEht1Tab3Pers3aBeg.Top = LblEht1Tab3Pers3aAnz.Top
            DTPEht1Tab3Pers3aBeg.Height = HH24
            DTPEht1Tab3Pers3aBeg.Width = LblEht1Tab3UebPers1Von.Width
            DTPEht1Tab3Pers3aBeg.ShowCheckBox = True
            DTPEht1Tab3Pers3aBeg.CustomFormat = "dd.MM.yyyy"

            DTPEht1Tab3Pers3aEnd.Left = DTPEht1Tab3Pers1aEnd.Left
            DTPEht1Tab3Pers3aEnd.Top = LblEht1Tab3Pers3aAnz.Top
            DTPEht1Tab3Pers3aEnd.Height = HH24
            DTPEht1Tab3Pers3aEnd.Width = LblEht1Tab3UebPers1Bis.Width
            DTPEht1Tab3Pers3aEnd.ShowCheckBox = True
            DTPEht1Tab3Pers3aEnd.CustomFormat = "dd.MM.yyyy"

            LblEht1Tab3Pers3bAnz.Left = 0
            LblEht1Tab3Pers3bAnz.Top = LblEht1Tab3Pers3aAnz.Top + LblEht1Tab3Pers3aAnz.Height
            LblEht1Tab3Pers3bAnz.Height = HH24
            LblEht1Tab3Pers3bAnz.Width = LblEht1Tab3Pers3aAnz.Width
            LblEht1Tab3Pers3bAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            TxtEht1Tab3Pers3bAnz.Left = TxtEht1Tab3Pers1aAnz.Left
            TxtEht1Tab3Pers3bAnz.Top = LblEht1Tab3Pers3bAnz.Top
            TxtEht1Tab3Pers3bAnz.Height = HH24
            TxtEht1Tab3Pers3bAnz.Width = TxtEht1Tab3Pers3aAnz.Width

            DTPEht1Tab3Pers3bBeg.Left = DTPEht1Tab3Pers1aBeg.Left
            DTPEht1Tab3Pers3bBeg.Top = LblEht1Tab3Pers3bAnz.Top
            DTPEht1Tab3Pers3bBeg.Height = HH24
            DTPEht1Tab3Pers3bBeg.Width = LblEht1Tab3UebPers1Von.Width
            DTPEht1Tab3Pers3bBeg.ShowCheckBox = True
            DTPEht1Tab3Pers3bBeg.CustomFormat = "dd.MM.yyyy"

            DTPEht1Tab3Pers3bEnd.Left = DTPEht1Tab3Pers1aEnd.Left
            DTPEht1Tab3Pers3bEnd.Top = LblEht1Tab3Pers3bAnz.Top
            DTPEht1Tab3Pers3bEnd.Height = HH24
            DTPEht1Tab3Pers3bEnd.Width = LblEht1Tab3UebPers1Bis.Width
            DTPEht1Tab3Pers3bEnd.ShowCheckBox = True
            DTPEht1Tab3Pers3bEnd.CustomFormat = "dd.MM.yyyy"

            LblEht1Tab3Pers3cAnz.Left = 0
            LblEht1Tab3Pers3cAnz.Top = LblEht1Tab3Pers3bAnz.Top + LblEht1Tab3Pers3bAnz.Height
            LblEht1Tab3Pers3cAnz.Height = HH24
            LblEht1Tab3Pers3cAnz.Width = LblEht1Tab3Pers3bAnz.Width
            LblEht1Tab3Pers3cAnz.BackColor = HausMStart.LblFarbeGainsboro.BackColor

            TxtEht1Tab3Pers3cAnz.Left = TxtEht1Tab3Pers1aAnz.Left
            TxtEht1Tab3Pers3cAnz.Top = LblEht1Tab3Pers3cAnz.Top
            TxtEht1Tab3Pers3cAnz.Height = HH24
            TxtEht1Tab3Pers3cAnz.Width = TxtEht1Tab3Pers3bAnz.Width

            DTPEht1Tab3Pers3cBeg.Left = DTPEht1Tab3Pers1aBeg.Left
            DTPEht1Tab3Pers3cBeg.Top = LblEht1Tab3Pers3cAnz.Top
            DTPEht1Tab3Pers3cBeg.Height = HH24
            DTPEht1Tab3Pers3cBeg.Width = LblEht1Tab3UebPers1Von.Width
            DTPEht1Tab3Pers3cBeg.ShowCheckBox = True
            DTPEht1Tab3Pers3cBeg.CustomFormat = "dd.MM.yyyy"

            DTPEht1Tab3Pers3cEnd.Left = DTPEht1Tab3Pers1aEnd.Left
            DTPEht1Tab3Pers3cEnd.Top = LblEht1Tab3Pers3cAnz.Top
            DTPEht1Tab3Pers3cEnd.Height = HH24
            DTPEht1Tab3Pers3cEnd.Width = LblEht1Tab3UebPers1Bis.Width
            DTPEht1Tab3Pers3cEnd.ShowCheckBox = True
            DTPEht1Tab3Pers3cEnd.CustomFormat = "dd.MM.yyyy"

        Catch ex As Exception

            ' The message holds the form's Name and Err.Erl. Erl reports the last numbered line
            ' label reached, and the only label in this method precedes the Try, so every failure
            ' here reports that label's number. The text is stored in the shared field
            ' HSubFehlerText1, which is filled before SubFehlerMeldung is called.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".SubEht1Tab3Aufbau !" &
                             ControlChars.NewLine & "Fehlerzeile = " & CStr(Err.Erl)

            SubFehlerMeldung()
            ' FileClose with no arguments closes every file opened through FileOpen. The End
            ' statement after it then terminates the application at once, so an exception during
            ' layout is never recovered from and no caller code runs afterwards.
            FileClose()
            End
        End Try
    End Sub
#End Region

End Class
