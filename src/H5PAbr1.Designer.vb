<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PAbr1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuJourAlle = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuJourHaus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAusEinz = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAusMwSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr1Start = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr1Ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblAbr1Ueb1 = New System.Windows.Forms.Label()
        Me.LblListViewObjNr = New System.Windows.Forms.Label()
        Me.LblListViewObjNrHilfe = New System.Windows.Forms.Label()
        Me.LblAbr1Datum = New System.Windows.Forms.Label()
        Me.LblAbr1AbMo = New System.Windows.Forms.Label()
        Me.LblAbr1DatumHilfe = New System.Windows.Forms.Label()
        Me.LblAbr1Bis1 = New System.Windows.Forms.Label()
        Me.LblAbr1Bis2 = New System.Windows.Forms.Label()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.DTPAbr1DatumVon = New System.Windows.Forms.DateTimePicker()
        Me.DTPAbr1DatumBis = New System.Windows.Forms.DateTimePicker()
        Me.DTPAbr1AbMoVon = New System.Windows.Forms.DateTimePicker()
        Me.DTPAbr1AbMoBis = New System.Windows.Forms.DateTimePicker()
        Me.ButtonAbr1Start = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.MnuStVKto, Me.MnuStEht, Me.MnuStAnw, Me.MnuStAnz, Me.MnuStTermigO, Me.MnuStWordgO})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Text = "Stammdaten"
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Text = "MnuStObj"
        Me.MnuStVKto.Name = "MnuStVKto"
        Me.MnuStVKto.Text = "MnuStVKto"
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Text = "MnuStEht"
        Me.MnuStAnw.Name = "MnuStAnw"
        Me.MnuStAnw.Text = "MnuStAnw"
        Me.MnuStAnz.Name = "MnuStAnz"
        Me.MnuStAnz.Text = "MnuStAnz"
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Text = "MnuStTermigO"
        Me.MnuStWordgO.Name = "MnuStWordgO"
        Me.MnuStWordgO.Text = "MnuStWordgO"
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchZahl, Me.MnuBuchLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Text = "Zahlungen"
        Me.MnuBuchZahl.Name = "MnuBuchZahl"
        Me.MnuBuchZahl.Text = "MnuBuchZahl"
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Text = "MnuBuchLoe"
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJourAlle, Me.MnuJourHaus, Me.MnuAusEinz, Me.MnuAusObjAu, Me.MnuAusEinUeb, Me.MnuAusVorSt, Me.MnuAusMwSt})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Text = "Auswertung"
        Me.MnuJourAlle.Name = "MnuJourAlle"
        Me.MnuJourAlle.Text = "MnuJourAlle"
        Me.MnuJourHaus.Name = "MnuJourHaus"
        Me.MnuJourHaus.Text = "MnuJourHaus"
        Me.MnuAusEinz.Name = "MnuAusEinz"
        Me.MnuAusEinz.Text = "MnuAusEinz"
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Text = "MnuAusObjAu"
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        Me.MnuAusMwSt.Name = "MnuAusMwSt"
        Me.MnuAusMwSt.Text = "MnuAusMwSt"
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.MnuAbrAbr})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Text = "Abrechnung"
        Me.MnuAbrManA.Name = "MnuAbrManA"
        Me.MnuAbrManA.Text = "MnuAbrManA"
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Text = "MnuAbrAbr"
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.MnuSichSich2})
        Me.MnuSich.Name = "MnuSich"
        Me.MnuSich.Text = "Sicherung"
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Text = "MnuSichSich1"
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Text = "MnuSichSich2"
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.MnuAnsichtBsFontFelder, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Text = "Ansicht"
        Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsBackColor.Text = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Text = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Text = "MnuAnsichtBsFontMenus"
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbr1Start, Me.MnuAnzStObj, Me.MnuAbr1Ende})
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MnuAbr1Start.Name = "MnuAbr1Start"
        Me.MnuAbr1Start.Text = "Abrechnung starten"
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        Me.MnuAbr1Ende.Name = "MnuAbr1Ende"
        Me.MnuAbr1Ende.Text = "Ende"
        Me.LblAbr1Ueb1.Name = "LblAbr1Ueb1"
        Me.LblAbr1Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr1Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblListViewObjNr.Name = "LblListViewObjNr"
        Me.LblListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewObjNr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblListViewObjNrHilfe.Name = "LblListViewObjNrHilfe"
        Me.LblListViewObjNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewObjNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblAbr1Datum.Name = "LblAbr1Datum"
        Me.LblAbr1Datum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr1Datum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblAbr1AbMo.Name = "LblAbr1AbMo"
        Me.LblAbr1AbMo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr1AbMo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblAbr1DatumHilfe.Name = "LblAbr1DatumHilfe"
        Me.LblAbr1DatumHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr1DatumHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblAbr1Bis1.Name = "LblAbr1Bis1"
        Me.LblAbr1Bis1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr1Bis1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblAbr1Bis2.Name = "LblAbr1Bis2"
        Me.LblAbr1Bis2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr1Bis2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblListViewObjNrHilfe.Text = "?"
        Me.LblAbr1DatumHilfe.Text = "?"
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        Me.DTPAbr1DatumVon.Name = "DTPAbr1DatumVon"
        Me.DTPAbr1DatumVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPAbr1DatumBis.Name = "DTPAbr1DatumBis"
        Me.DTPAbr1DatumBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPAbr1AbMoVon.Name = "DTPAbr1AbMoVon"
        Me.DTPAbr1AbMoVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPAbr1AbMoBis.Name = "DTPAbr1AbMoBis"
        Me.DTPAbr1AbMoBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ButtonAbr1Start.Name = "ButtonAbr1Start"
        Me.ButtonAbr1Start.Text = "Abrechnung starten"
        Me.ButtonAbr1Start.UseVisualStyleBackColor = False
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.ButtonAbr1Start)
        Me.Controls.Add(Me.DTPAbr1AbMoBis)
        Me.Controls.Add(Me.DTPAbr1AbMoVon)
        Me.Controls.Add(Me.DTPAbr1DatumBis)
        Me.Controls.Add(Me.DTPAbr1DatumVon)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.LblAbr1Bis2)
        Me.Controls.Add(Me.LblAbr1Bis1)
        Me.Controls.Add(Me.LblAbr1DatumHilfe)
        Me.Controls.Add(Me.LblAbr1AbMo)
        Me.Controls.Add(Me.LblAbr1Datum)
        Me.Controls.Add(Me.LblListViewObjNrHilfe)
        Me.Controls.Add(Me.LblListViewObjNr)
        Me.Controls.Add(Me.LblAbr1Ueb1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.KeyPreview = True
        Me.Name = "H5PAbr1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PAbr1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStVKto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStEht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStAnw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStAnz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStTermigO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStWordgO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchZahl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJourAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJourHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusObjAu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinUeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusVorSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusMwSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr1Start As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr1Ende As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblAbr1Ueb1 As System.Windows.Forms.Label
    Friend WithEvents LblListViewObjNr As System.Windows.Forms.Label
    Friend WithEvents LblListViewObjNrHilfe As System.Windows.Forms.Label
    Friend WithEvents LblAbr1Datum As System.Windows.Forms.Label
    Friend WithEvents LblAbr1AbMo As System.Windows.Forms.Label
    Friend WithEvents LblAbr1DatumHilfe As System.Windows.Forms.Label
    Friend WithEvents LblAbr1Bis1 As System.Windows.Forms.Label
    Friend WithEvents LblAbr1Bis2 As System.Windows.Forms.Label
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents DTPAbr1DatumVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPAbr1DatumBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPAbr1AbMoVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPAbr1AbMoBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents ButtonAbr1Start As System.Windows.Forms.Button
End Class
