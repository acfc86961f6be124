' Handles the start window's menus, its embedded web browser and the ListViewAnwNr list. Most menu
' items first check that ListViewObjNr holds at least one house and open their form only then;
' otherwise they show a critical message. A few menu items open their form without that check. Two
' items show WebBrowser1 and its close button and load a web page, and ButtonWebBrowser1Ende hides
' both again. In ListViewAnwNr, a header click toggles an arrow suffix and re-sorts the rows, and
' a row selection loads data for that number through SubAnwOpen and SubAnwGetH and renames the
' settlement menu items; fatal errors go through HSubFehlerText1 and SubFehlerMeldung, then all
' files are closed and the program ends.
Partial Friend Class HausMStart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens H5PEinz only when ListViewObjNr has at least one entry. With an empty list, a critical
    ''' message box titled with HProgBez says that no house is stored yet and that only house entry
    ''' in the master data is allowed. The menu handlers that follow repeat this same guard before
    ''' showing their own form.
    ''' </summary>
    Private Sub MnuAusEinz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinz.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PEinz.Show()
        End If
    End Sub

    Private Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PEinUeb.Show()
        End If
    End Sub

    Private Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PObjAu.Show()
        End If
    End Sub

    Private Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMwSt.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PMwSt.Show()
        End If
    End Sub

    Private Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PVorSt.Show()
        End If
    End Sub

    Private Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PBuLoe.Show()
        End If
    End Sub

    Private Sub MnuAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbr.Click
12:
        ' Only the empty-list guard runs inside the Try, so the Catch can only be reached from the
        ' count check or the message box.
        Try
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
        Catch ex As Exception
            ' Err.Erl gives the last numeric label passed before the error, so the report names
            ' the point that failed. After SubFehlerMeldung, FileClose with no argument closes
            ' every open file, and End stops the whole process, not just this form.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".MnuAbr !" & vbNewLine &
                                  "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileSystem.FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAbrManA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrManA.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PManA.Show()
        End If
    End Sub

    Private Sub MnuAbrAbr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAbrAbr.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PAbr1.Show()
        End If
    End Sub

    Private Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else

        End If
    End Sub

    Private Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PZahl.Show()
        End If
    End Sub

    Private Sub MnuSich_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSich.Click
    End Sub

    Private Sub MnuSichSich1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich1.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PSich1.Show()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the handlers above, H5PSich2 is shown even when ListViewObjNr is empty.
    ''' </summary>
    Private Sub MnuSichSich2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSichSich2.Click
        H5PSich2.Show()
    End Sub

    Private Sub MnuBuch_Click(sender As Object, e As EventArgs) Handles MnuBuch.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else

        End If
    End Sub

    ''' <summary>
    ''' H5PAnw opens without the house check, as do H5PObj1, H5PVKto1 and H5PHilf1 further down.
    ''' </summary>
    Private Sub MnuStAnw_Click(sender As Object, e As EventArgs) Handles MnuStAnw.Click
        H5PAnw.Show()
    End Sub

    Private Sub MnuStAnz_Click(sender As Object, e As EventArgs) Handles MnuStAnz.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PAnzSt.Show()
        End If
    End Sub

    Private Sub MnuStEht_Click(sender As Object, e As EventArgs) Handles MnuStEht.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PEht1.Show()
        End If
    End Sub

    Private Sub MnuStObj_Click(sender As Object, e As EventArgs) Handles MnuStObj.Click
        H5PObj1.Show()
    End Sub

    Private Sub MnuStTermigO_Click(sender As Object, e As EventArgs) Handles MnuStTermigO.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PTermigO.Show()
        End If
    End Sub

    Private Sub MnuStVKto_Click(sender As Object, e As EventArgs) Handles MnuStVKto.Click
        H5PVKto1.Show()
    End Sub

    Private Sub MnuStWordgO_Click(sender As Object, e As EventArgs) Handles MnuStWordgO.Click
        If ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " & vbNewLine & " Häuser bearbeiten / Haus erfassen<  zugelassen !", MsgBoxStyle.Critical, HProgBez)
        Else
            H5PWordgO.Show()
        End If
    End Sub

    Private Sub MnuEnde_Click(sender As Object, e As EventArgs) Handles MnuEnde.Click
12:
        Try
            ' All files are closed before the form and the process end, so nothing stays open when
            ' End runs.
            FileSystem.FileClose()
            Me.Close()
            End
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".MnuEnde !" & vbNewLine &
                                  "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileSystem.FileClose()
            End
        End Try
    End Sub

    Private Sub MnuHilf1_Click(sender As Object, e As EventArgs) Handles MnuHilf1.Click
        H5PHilf1.Show()
    End Sub

    ''' <summary>
    ''' Hides the browser panel and its close button together, undoing what the two browser handlers
    ''' below show.
    ''' </summary>
    Private Sub ButtonWebBrowser1Ende_Click(sender As Object, e As EventArgs) Handles ButtonWebBrowser1Ende.Click
        WebBrowser1.Visible = False  ' WebBrowser1-panel
        ButtonWebBrowser1Ende.Visible = False  ' Ende-Button
    End Sub

    Private Sub LblTestBestellungINet_Click(sender As Object, e As EventArgs) Handles LblTestBestellungINet.Click
34:
        Try
            ' Any failure here is only shown as the exception text; unlike the other handlers,
            ' this one does not end the program.
            SubTestFalse()

            ' The browser comes to the front first and the close button after it, so the button
            ' lies above the panel and can still be clicked.
            WebBrowser1.Visible = True
            WebBrowser1.BringToFront()

            ButtonWebBrowser1Ende.Visible = True
            ButtonWebBrowser1Ende.BringToFront()

            WebBrowser1.Navigate("https://www.software-vendor.example/software-nebenkostenabrechnung-bestellung.php")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub MnuHandbuchDownload_Click(sender As Object, e As EventArgs) Handles MnuHandbuchDownload.Click
45:
        Try
            ' Same steps as the order label above, but the browser loads the handbook document
            ' instead.
            SubTestFalse()

            WebBrowser1.Visible = True
            WebBrowser1.BringToFront()

            ButtonWebBrowser1Ende.Visible = True
            ButtonWebBrowser1Ende.BringToFront()

            WebBrowser1.Navigate("https://www.software-vendor.example/hausmhandbuch.pdf")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ListViewAnwNr_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListViewAnwNr.ColumnClick
        Try
            ' Column 0 holds only the ► selection marker written on selection, so clicks on it are
            ' ignored.
            If e.Column = 0 Then Exit Sub
6:
            HColTextGes = ListViewAnwNr.Columns(e.Column).Text
7:
            ' Drops the last character of the header, which is the arrow if one is present. The
            ' header must not be empty, because Left with a length of -1 throws and the Catch then
            ' ends the program.
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:
            HColZeichenRechts = Strings.Right(HColTextGes, 1)
10:
            ' Example: clicking column 1 with the header "Name▲" sets HSortSpalte to 3 and the
            ' header to "Name▼". A second click sets 1 and "Name▲" again. With no arrow yet, it
            ' sets 1 and appends "▲" to the full text. Column 2 works the same way with 4 and 2.
            Select Case e.Column
                Case 1
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 3
                            ' Assigning ListViewItemSorter makes the ListView sort at once, so
                            ' HSortSpalte is set before the assignment for that sort to see the
                            ' new value.
                            Me.ListViewAnwNr.ListViewItemSorter = (New CompareByColumnA())
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 1
                            Me.ListViewAnwNr.ListViewItemSorter = (New CompareByColumnA())
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 1
                            Me.ListViewAnwNr.ListViewItemSorter = (New CompareByColumnA())
                            HColTextGes = HColTextGes & "▲"
                    End Select
12:
                Case 2
                    Select Case HColZeichenRechts
                        Case "▲"
                            HSortSpalte = 4
                            Me.ListViewAnwNr.ListViewItemSorter = (New CompareByColumnA())
                            HColTextGes = HColTextOhneSortPfeil & "▼"
                        Case "▼"
                            HSortSpalte = 2
                            Me.ListViewAnwNr.ListViewItemSorter = (New CompareByColumnA())
                            HColTextGes = HColTextOhneSortPfeil & "▲"
                        Case Else
                            HSortSpalte = 2
                            Me.ListViewAnwNr.ListViewItemSorter = (New CompareByColumnA())
                            HColTextGes = HColTextGes & "▲"
                    End Select
                ' Only columns 1 and 2 are sortable; other columns return here before any header
                ' is changed.
                Case Else
                    Exit Sub
            End Select
20:
            ' Strips a trailing ▲ or ▼ from every header so that at most one column shows an arrow
            ' afterwards.
            For Z1 = 0 To Me.ListViewAnwNr.Columns.Count - 1
                HSortSpalte1 = Me.ListViewAnwNr.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                If HSortSpalte2 = "▲" Or HSortSpalte2 = "▼" Then
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    Me.ListViewAnwNr.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

            ' The clicked header is written after the loop; if it were written earlier, the loop
            ' would strip its new arrow again.
            Me.ListViewAnwNr.Columns(e.Column).Text = HColTextGes
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewAnwNrColumnClick !" & vbNewLine &
                                  "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileSystem.FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewAnwNr_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewAnwNr.SelectedIndexChanged
        Try
100:
            If ListViewAnwNr.Items.Count = 0 Then Exit Sub
            ' sonstige markierte Items rücksetzen
            For Each LVItemAnwNr In ListViewAnwNr.Items
                ' Rewrites column 0 of every row, so only selected rows keep the ► marker and all
                ' others are cleared.
                If LVItemAnwNr.Selected = False Then
                    LVItemAnwNr.SubItems(0).Text = Nothing
                Else
                    LVItemAnwNr.SubItems(0).Text = "►"
                End If
            Next
            ' Selektiertes Item verarbeiten
            For Each LVItemAnwNr In ListViewAnwNr.SelectedItems
200:
                ' With several rows selected, each one is loaded in turn, and the values from the
                ' last one stay in effect.
                HText1 = LVItemAnwNr.SubItems(1).Text
210:
                ' IsNumeric also accepts forms such as decimals. CShort then rounds them, and
                ' values beyond the Short range throw, which reaches the Catch and ends the
                ' program.
                If IsNumeric(HText1) = False Then
                    MsgBox("Hausverwalter-Nummer falsch !" & vbNewLine & "HausM beenden und neu starten !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                H6AnwNr = CShort(HText1)
300:
                ' Only numbers 1 to 99 are accepted. A rejected row leaves the markers already set
                ' but loads nothing and keeps the previous menu texts.
                If H6AnwNr < 1 Or H6AnwNr > 99 Then
                    MsgBox("Hausverwaltung Nr. falsch !" & vbNewLine & "HausM beenden und neu starten !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                ' Opens and reads the data for H6AnwNr in this order, and file DNr6Anw is closed
                ' straight afterwards.
                SubAnwOpen()
                SubAnwGetH()
                FileSystem.FileClose(DNr6Anw)
                ' Both captions are rebuilt from whatever HTextBkOderNKvoll holds after the calls
                ' above, so they change with the selected number.
                MnuAbr.Text = HTextBkOderNKvoll & "abrechnung"
                MnuAbrAbr.Text = HTextBkOderNKvoll & "abrechnung erstellen"
            Next LVItemAnwNr
        Catch ex As Exception
            ' As in the other fatal handlers, the report names this routine and the last label
            ' passed, then all files are closed and the program ends.
            HSubFehlerText1 = "Fehler in der Routine  " & Me.Name & ".ListViewAnwNr_SelectedIndexChanged !" & vbNewLine &
                                  "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileSystem.FileClose()
            End
        End Try
    End Sub

End Class
