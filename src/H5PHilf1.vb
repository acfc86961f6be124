Option Strict Off
Option Explicit On

''' <summary>
''' Help window of the main window: the texts of its "?" labels, read-only.
''' </summary>
Partial Friend Class H5PHilf1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Everything is read from the main window HausMStart at load time, so the help shows the
    ''' colours, fonts and captions that window has at the moment this one opens.
    ''' </summary>
    Private Sub H5PHilf1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
10:
        Try
            Me.ForeColor = HausMStart.ForeColor
            Me.BackColor = HausMStart.BackColor
            ' The width is the main window's width divided by 1.2, and CInt rounds the quotient,
            ' so a main window 1200 wide gives a help window 1000 wide.
            Me.SetBounds(HW140, HH60, CInt(HausMStart.Width / 1.2), HausMStart.Height - HH120)
            Me.Icon = HausMStart.Icon
            ' HProgBez is set first, then SubMeTextProgBezAnw runs, and only after that is
            ' HMeTextProgBezAnw taken as the window title.
            HProgBez = HProgVer & HausMStart.MnuHilf1.Text
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw

            MenuStrip1.Font = HausMStart.LblBsFontMenus.Font
            MenuStrip1.BackColor = HausMStart.MenuStrip1.BackColor
            LblHilf1Ueb1.Font = HausMStart.LblBsFontFelder.Font
            TxtHilf1.Font = HausMStart.LblBsFontFelder.Font

            ' The heading sits HH6 below the menu strip and the text box fills all the client area
            ' under the heading, so both follow the strip's height.
            LblHilf1Ueb1.SetBounds(0, MenuStrip1.Top + MenuStrip1.Height + HH6, Me.ClientSize.Width, HH24)
            LblHilf1Ueb1.BackColor = HausMStart.LblUeb1.BackColor
            LblHilf1Ueb1.ForeColor = HausMStart.LblUeb1.ForeColor
            LblHilf1Ueb1.Text = "Hilfe"
            TxtHilf1.SetBounds(0, LblHilf1Ueb1.Top + LblHilf1Ueb1.Height, Me.ClientSize.Width, Me.ClientSize.Height - LblHilf1Ueb1.Top - LblHilf1Ueb1.Height)
20:
            'die Hilfetexte des Hauptfensters
            HText1 = HausMStart.LblAnwNr.Text & vbNewLine
            ' The help quotes the main window's current label and menu texts, so it names the
            ' entries just as the user sees them there.
            HText1 = HText1 & "Ihre Hausverwalterdaten bearbeiten Sie über das Programm " & vbNewLine _
                & ">Stammdaten ...    " & HausMStart.MnuStAnw.Text & "    Hausverwaltung erfassen.<"
            HText1 = HText1 & vbNewLine & vbNewLine & HausMStart.LblObjNr.Text & vbNewLine
            HText1 = HText1 & "Hier sehen Sie die bereits gespeicherten Häuser." & vbNewLine _
                & "Sollte noch kein Haus erfasst sein, beginnen Sie mit dem Aufruf " & vbNewLine _
                & ">Stammdaten ...   " & HausMStart.MnuStObj.Text & "   Haus erfassen<"
            TxtHilf1.Text = HText1
            TxtHilf1.SelectionStart = 0
        Catch ex As Exception
            ' Err.Erl is the last numbered label passed; after the message all files are closed
            ' and End stops the whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" & vbNewLine & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuHilf1Ende_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuHilf1Ende.Click
        Me.Close()
    End Sub

End Class
