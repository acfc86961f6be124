' Handlers of the form's report menu and print buttons. Most menu handlers only set the shared
' field HAnzeigeZusZaehler or fill the evaluation table, then call a report routine. The print
' handlers hand a PrintDocument to a print or preview dialog and print only when the dialog
' returns OK. The preview handler first checks the invoice number, and any runtime error in it
' ends the program.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Class H5PAbr4
    Inherits System.Windows.Forms.Form


#Region "Zusatzberichte"

    ''' <summary>
    ''' The dialog is bound to PrintDocumentZus, so the printer the user picks applies to that
    ''' document. Selection and page ranges are turned off, so the whole document is printed.
    ''' </summary>
    Private Sub DruckenZus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DruckenZus.Click

        PrintDialog1.Document = PrintDocumentZus

        'Display the dialog
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSomePages = False

        ' If the user cancels, nothing is printed.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocumentZus.Print()
        End If
    End Sub


    Private Sub MnuAbr4ZusKontrolleWoh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr4ZusKontrolleWoh.Click

        SubAbr4InternAlle() 'Auswertetabelle füllen

        SubAbr4ZusKontrolleWohnungen()
    End Sub


    Private Sub MnuAbr4ZusListeAbrErgebnisse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr4ZusListeAbrErgebnisse.Click

        SubAbr4InternAlle() 'Auswertetabelle füllen

        SubAbr4ZusListeAbrErgebnisse()

    End Sub


    ''' <summary>
    ''' Unlike the two handlers above, this one does not call SubAbr4InternAlle first.
    ''' </summary>
    Private Sub MnuAbr4ZusPersTage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr4ZusPersTage.Click
        SubAbr4ZusPersTage()
    End Sub


    Private Sub MnuAbr4ZusZ123_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                        Handles MnuAbr4ZusZ123.Click
        ' HAnzeigeZusZaehler is set before each call. The group codes 123, 234 and 345 go to
        ' SubAbr4ZusZaehlerGruppen, and the single values 1 to 5 go to SubAbr4ZusZaehler15.
        HAnzeigeZusZaehler = 123
        SubAbr4ZusZaehlerGruppen()
    End Sub


    Private Sub MnuAbr4ZusZ1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr4ZusZ1.Click
        HAnzeigeZusZaehler = 1
        SubAbr4ZusZaehler15()
    End Sub


    Private Sub MnuAbr4ZusZ234_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                        Handles MnuAbr4ZusZ234.Click
        HAnzeigeZusZaehler = 234
        SubAbr4ZusZaehlerGruppen()
    End Sub


    Private Sub MnuAbr4ZusZ2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr4ZusZ2.Click
        HAnzeigeZusZaehler = 2
        SubAbr4ZusZaehler15()
    End Sub


    Private Sub MnuAbr4ZusZ345_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                         Handles MnuAbr4ZusZ345.Click
        HAnzeigeZusZaehler = 345
        SubAbr4ZusZaehlerGruppen()
    End Sub


    Private Sub MnuAbr4ZusZ3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr4ZusZ3.Click
        HAnzeigeZusZaehler = 3
        SubAbr4ZusZaehler15()
    End Sub


    Private Sub MnuAbr4ZusZ4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbr4ZusZ4.Click
        HAnzeigeZusZaehler = 4
        SubAbr4ZusZaehler15()
    End Sub


    Private Sub MnuAbr4ZusZ5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                                        Handles MnuAbr4ZusZ5.Click
        HAnzeigeZusZaehler = 5
        SubAbr4ZusZaehler15()

    End Sub
#End Region


    Private Sub DruckvorschauAbr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DruckvorschauAbr.Click
        Const errlabel As String = "DruckvorschauAbr.Click" 'Name dieser Prozedur
133:    On Error GoTo Fehler

        ' The number is checked only when RadioAbr4RechNrJ is selected. Text such as "12a" fails
        ' IsNumeric, shows a message and leaves before the preview opens.
        If RadioAbr4RechNrJ.Checked Then
            If IsNumeric(TxtAbr4RechNr.Text) Then
                ' Option Strict Off lets the text be assigned to HRechNr with an implicit
                ' conversion.
                HRechNr = TxtAbr4RechNr.Text
            Else
                MsgBox("Rechnungs-Nr. falsch !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
        End If

        PrintPreviewDialog1.Document = PrintDocumentAbr
        ' The preview window is placed at 10,10 and sized by HW900 and HH540.
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)

        If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocumentAbr.Print()
        End If
        Exit Sub
' The message holds the form name, the procedure name and the Err.Erl value. Afterwards all open
' files are closed and End stops the whole program.
Fehler:
        HSubFehlerText1 = "Fehler in der Routine " _
                             & Name & "." & errlabel _
                             & "!" & vbCrLf _
                             & "Fehlerzeile = " & Err.Erl
        SubFehlerMeldung()
        FileClose()
        End
    End Sub


End Class
