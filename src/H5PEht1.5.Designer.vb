Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuJourAlle = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuJourHaus = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusMWSt = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem
        Me.ButtonEht1Sp = New System.Windows.Forms.Button
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.TabPage0 = New System.Windows.Forms.TabPage
        Me.PanelEht1Tab0LeerJN = New System.Windows.Forms.Panel
        Me.RadioEht1Tab0LeerJ = New System.Windows.Forms.RadioButton
        Me.RadioEht1Tab0LeerN = New System.Windows.Forms.RadioButton
        Me.LblEht1Tab0Termi2Hilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0Termi1Hilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0CodeHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0VEndHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0VBegHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0LeerJNHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtArtHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtNr2Hilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtNr1Hilfe = New System.Windows.Forms.Label
        Me.TxtEht1Tab0Handy2 = New System.Windows.Forms.TextBox
        Me.LblEht1Tab0EMail1 = New System.Windows.Forms.Label
        Me.TxtEht1Tab0EMail2 = New System.Windows.Forms.TextBox
        Me.LblEht1Tab0EMail2 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Ort = New System.Windows.Forms.Label
        Me.LblEht1Tab0PLZ = New System.Windows.Forms.Label
        Me.DTPEht1Tab0Termi2 = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab0Termi1 = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab0VEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab0VBeg = New System.Windows.Forms.DateTimePicker
        Me.LblEht1Tab0Name1 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Name2 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Str = New System.Windows.Forms.Label
        Me.LblEht1Tab0Land = New System.Windows.Forms.Label
        Me.LblEht1Tab0Anrede1 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Anrede2 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Tele12 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Handy12 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Code = New System.Windows.Forms.Label
        Me.LblEht1Tab0VBeg = New System.Windows.Forms.Label
        Me.LblEht1Tab0VEnd = New System.Windows.Forms.Label
        Me.LblEht1Tab0Bem1 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Bem2 = New System.Windows.Forms.Label
        Me.LblEht1Tab0LeerJN = New System.Windows.Forms.Label
        Me.LblEht1Tab0Lage = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtArt = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtNr2 = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtNr2b = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtNr1 = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtNr1b = New System.Windows.Forms.Label
        Me.LblEht1Tab0Ueb1 = New System.Windows.Forms.Label
        Me.TxtEht1Tab0Name1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Name2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Str = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Land = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0PLZ = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Ort = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Anrede1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Anrede2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Tele1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Tele2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Handy1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0EMail1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Code = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Bem1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Bem2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Lage = New System.Windows.Forms.TextBox
        Me.CboEht1Tab0EhtArt = New System.Windows.Forms.ComboBox
        Me.TxtEht1Tab0EhtNr2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0EhtNr1 = New System.Windows.Forms.TextBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TxtEht1Tab1VNK = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1VNK = New System.Windows.Forms.Label
        Me.LblEht1Tab1SummeBetr = New System.Windows.Forms.Label
        Me.LblEht1Tab1Summe = New System.Windows.Forms.Label
        Me.TxtEht1Tab1LNK = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1LNK = New System.Windows.Forms.Label
        Me.TxtEht1Tab1LGSMiete = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1LGSMiete = New System.Windows.Forms.Label
        Me.TxtEht1Tab1LKMiete = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1LKMiete = New System.Windows.Forms.Label
        Me.PanelEht1Tab1GewerbeMwStJN = New System.Windows.Forms.Panel
        Me.RadioEht1Tab1GewerbeMwStJ = New System.Windows.Forms.RadioButton
        Me.RadioEht1Tab1GewerbeMwStN = New System.Windows.Forms.RadioButton
        Me.PanelEht1Tab1LastAbrJN = New System.Windows.Forms.Panel
        Me.RadioEht1Tab1LastAbrN = New System.Windows.Forms.RadioButton
        Me.RadioEht1Tab1LastAbrJ = New System.Windows.Forms.RadioButton
        Me.TxtEht1Tab1LastBkInh = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1LastBkInh = New System.Windows.Forms.Label
        Me.TxtEht1Tab1LastBkBIC = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1LastBkBIC = New System.Windows.Forms.Label
        Me.TxtEht1Tab1LastBkIBAN = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1LastBkIBAN = New System.Windows.Forms.Label
        Me.TxtEht1Tab1LastBkBez = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1LastBkBez = New System.Windows.Forms.Label
        Me.LblEht1Tab1LastAbrJNHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab1LastAbrJN = New System.Windows.Forms.Label
        Me.LblEht1Tab1GewerbeMwStJNHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab1Ueb1 = New System.Windows.Forms.Label
        Me.LblEht1Tab1GewerbeMwStJN = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.LblEht1Tab2UebVerteiler = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebZ15BezHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebZ15VerbrauchHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebEhtLinksHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebObjSuLinksHilfe = New System.Windows.Forms.Label
        Me.TxtEht1Tab2Z5End = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z4End = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z3End = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z2End = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z1End = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z5Anf = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z4Anf = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z3Anf = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z2Anf = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z1Anf = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z5Nr = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z4Nr = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z3Nr = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z2Nr = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z1Nr = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Proz2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Proz1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2StpAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2GarAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2NFl = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2QM = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2EhtAnz = New System.Windows.Forms.TextBox
        Me.LblEht1Tab2ObjSuProz2 = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuProz1 = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuStpAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuGarAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuNFl = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuQM = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuEhtAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebObjSumme = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebEhtAnteil = New System.Windows.Forms.Label
        Me.LblEHt1Tab2Ueb1 = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z5Verbrauch = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z4Verbrauch = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z3Verbrauch = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z2Verbrauch = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z1Verbrauch = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebZ15Verbrauch = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z5Bez = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z4Bez = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z3Bez = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z2Bez = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z1Bez = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebZ15End = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebZ15Anf = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebZ15Nr = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebZ15Bez = New System.Windows.Forms.Label
        Me.LblEht1Tab2Proz2 = New System.Windows.Forms.Label
        Me.LblEht1Tab2Proz1 = New System.Windows.Forms.Label
        Me.LblEht1Tab2StpAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab2GarAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab2NFl = New System.Windows.Forms.Label
        Me.LblEht1Tab2QM = New System.Windows.Forms.Label
        Me.LblEht1Tab2EhtAnz = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.LblEht1Tab3UebPers3SchlHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers2SchlHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab3Ueb1Hilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers1BisHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers1SchlHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers3Bis = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers3Von = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers3Anz = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers3Schl = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers2Bis = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers2Von = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers2Anz = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers2Schl = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers1Bis = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers1Von = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers1Anz = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers1Schl = New System.Windows.Forms.Label
        Me.DTPEht1Tab3Pers3cEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers3bEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers3aEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers3cBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers3bBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers3aBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers2cEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers2bEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers2aEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers2cBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers2bBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers2aBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers1cEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers1bEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers1aEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers1cBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers1bBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers1aBeg = New System.Windows.Forms.DateTimePicker
        Me.TxtEht1Tab3Pers3cAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers3bAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers3aAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers2cAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers2bAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers2aAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers1cAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers1bAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers1aAnz = New System.Windows.Forms.TextBox
        Me.LblEht1Tab3Ueb1 = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers3cAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers3bAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers3aAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers2cAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers2bAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers2aAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers1cAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers1bAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers1aAnz = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.LblEht1Tab4Ueb2ObjSuHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab4Ueb2EhtHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab4Ueb2ObjBezHilfe = New System.Windows.Forms.Label
        Me.TxtEht1Tab4Zus7 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab4Zus6 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab4Zus5 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab4Zus4 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab4Zus3 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab4Zus2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab4Zus1 = New System.Windows.Forms.TextBox
        Me.LblEht1Tab4Ueb2ObjBez = New System.Windows.Forms.Label
        Me.LblEht1Tab4ObjSuZus7 = New System.Windows.Forms.Label
        Me.LblEht1Tab4ObjSuZus4 = New System.Windows.Forms.Label
        Me.LblEht1Tab4ObjSuZus6 = New System.Windows.Forms.Label
        Me.LblEht1Tab4ObjSuZus5 = New System.Windows.Forms.Label
        Me.LblEht1Tab4ObjSuZus3 = New System.Windows.Forms.Label
        Me.LblEht1Tab4ObjSuZus2 = New System.Windows.Forms.Label
        Me.LblEht1Tab4ObjSuZus1 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Zus7 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Zus6 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Zus5 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Zus4 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Zus3 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Zus2 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Zus1 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Ueb2ObjSu = New System.Windows.Forms.Label
        Me.LblEht1Tab4Ueb2Eht = New System.Windows.Forms.Label
        Me.LblEht1Tab4Ueb1 = New System.Windows.Forms.Label
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.LblEht1SpEnde = New System.Windows.Forms.Label
        Me.ButtonEht1Abbruch = New System.Windows.Forms.Button
        Me.ListViewEhtNr = New System.Windows.Forms.ListView
        Me.ListViewObjNr = New System.Windows.Forms.ListView
        Me.LblListViewObjNrHilfe = New System.Windows.Forms.Label
        Me.LblListViewEhtNrHilfe = New System.Windows.Forms.Label
        Me.MnuEht1Erf = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEht1Loe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEht1DruStart = New System.Windows.Forms.ToolStripMenuItem
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.DruckerSchrift = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEht1Ende = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuAnzEhtSuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.TabPage0.SuspendLayout()
        Me.PanelEht1Tab0LeerJN.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.PanelEht1Tab1GewerbeMwStJN.SuspendLayout()
        Me.PanelEht1Tab1LastAbrJN.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(881, 28)
        Me.MenuStrip1.TabIndex = 287
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator7, Me.MnuStEht, Me.ToolStripSeparator8, Me.MnuStVKto, Me.ToolStripSeparator37, Me.MnuStAnw, Me.ToolStripSeparator10, Me.MnuStAnz, Me.ToolStripSeparator11, Me.MnuStTermigO, Me.ToolStripSeparator13, Me.MnuStWordgO, Me.ToolStripSeparator14})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(63, 24)
        Me.MnuSt.Text = "MnuSt"
        '
        'MnuStObj
        '
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Size = New System.Drawing.Size(183, 26)
        Me.MnuStObj.Text = "MnuStObj"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStEht
        '
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Size = New System.Drawing.Size(183, 26)
        Me.MnuStEht.Text = "MnuStEht"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStVKto
        '
        Me.MnuStVKto.Name = "MnuStVKto"
        Me.MnuStVKto.Size = New System.Drawing.Size(183, 26)
        Me.MnuStVKto.Text = "MnuStVKto"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnw
        '
        Me.MnuStAnw.Name = "MnuStAnw"
        Me.MnuStAnw.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnw.Text = "MnuStAnw"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnz
        '
        Me.MnuStAnz.Name = "MnuStAnz"
        Me.MnuStAnz.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnz.Text = "MnuStAnz"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStTermigO
        '
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStTermigO.Text = "MnuStTermigO"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStWordgO
        '
        Me.MnuStWordgO.Name = "MnuStWordgO"
        Me.MnuStWordgO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStWordgO.Text = "MnuStWordgO"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(180, 6)
        '
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchZahl, Me.ToolStripSeparator18, Me.MnuBuchLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(82, 24)
        Me.MnuBuch.Text = "MnuBuch"
        '
        'MnuBuchZahl
        '
        Me.MnuBuchZahl.Name = "MnuBuchZahl"
        Me.MnuBuchZahl.Size = New System.Drawing.Size(174, 26)
        Me.MnuBuchZahl.Text = "MnuBuchZahl"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(171, 6)
        '
        'MnuBuchLoe
        '
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Size = New System.Drawing.Size(174, 26)
        Me.MnuBuchLoe.Text = "MnuBuchLoe"
        '
        'MnuAus
        '
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJourAlle, Me.ToolStripSeparator2, Me.MnuJourHaus, Me.ToolStripSeparator1, Me.MnuAusEinz, Me.ToolStripSeparator23, Me.MnuAusObjAu, Me.ToolStripSeparator26, Me.MnuAusEinUeb, Me.ToolStripSeparator27, Me.MnuAusVorSt, Me.ToolStripSeparator28, Me.MnuAusMWSt})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 24)
        Me.MnuAus.Text = "MnuAus"
        '
        'MnuJourAlle
        '
        Me.MnuJourAlle.Name = "MnuJourAlle"
        Me.MnuJourAlle.Size = New System.Drawing.Size(184, 26)
        Me.MnuJourAlle.Text = "MnuJourAlle"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(181, 6)
        '
        'MnuJourHaus
        '
        Me.MnuJourHaus.Name = "MnuJourHaus"
        Me.MnuJourHaus.Size = New System.Drawing.Size(184, 26)
        Me.MnuJourHaus.Text = "MnuJourHaus"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusEinz
        '
        Me.MnuAusEinz.Name = "MnuAusEinz"
        Me.MnuAusEinz.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusEinz.Text = "MnuAusEinz"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusObjAu.Text = "MnuAusObjAu"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(181, 6)
        '
        'MnuAusMWSt
        '
        Me.MnuAusMWSt.Name = "MnuAusMWSt"
        Me.MnuAusMWSt.Size = New System.Drawing.Size(184, 26)
        Me.MnuAusMWSt.Text = "MnuAusMWSt"
        '
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator33, Me.MnuAbrAbr})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Size = New System.Drawing.Size(74, 24)
        Me.MnuAbr.Text = "MnuAbr"
        '
        'MnuAbrManA
        '
        Me.MnuAbrManA.Name = "MnuAbrManA"
        Me.MnuAbrManA.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrManA.Text = "MnuAbrManA"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrAbr
        '
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrAbr.Text = "MnuAbrAbr"
        '
        'MnuSich
        '
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator4, Me.MnuSichSich2})
        Me.MnuSich.Name = "MnuSich"
        Me.MnuSich.Size = New System.Drawing.Size(77, 24)
        Me.MnuSich.Text = "MnuSich"
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich1.Text = "MnuSichSich1"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(172, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich2.Text = "MnuSichSich2"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator3, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator9, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(69, 24)
        Me.MnuAnsicht.Text = "Ansicht"
        Me.MnuAnsicht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuAnsichtBsBackColor
        '
        Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsBackColor.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsBackColor.Text = "Hintergrundfarbe für alle Bildschirme"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'ButtonEht1Sp
        '
        Me.ButtonEht1Sp.BackColor = System.Drawing.Color.White
        Me.ButtonEht1Sp.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonEht1Sp.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEht1Sp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonEht1Sp.Location = New System.Drawing.Point(395, 623)
        Me.ButtonEht1Sp.Name = "ButtonEht1Sp"
        Me.ButtonEht1Sp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonEht1Sp.Size = New System.Drawing.Size(89, 29)
        Me.ButtonEht1Sp.TabIndex = 237
        Me.ButtonEht1Sp.Text = "&speichern"
        Me.ButtonEht1Sp.UseVisualStyleBackColor = False
        '
        'TabControl
        '
        Me.TabControl.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl.Controls.Add(Me.TabPage0)
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabControl.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.ItemSize = New System.Drawing.Size(42, 27)
        Me.TabControl.Location = New System.Drawing.Point(16, 90)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(865, 520)
        Me.TabControl.TabIndex = 7
        '
        'TabPage0
        '
        Me.TabPage0.AutoScroll = True
        Me.TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage0.Controls.Add(Me.PanelEht1Tab0LeerJN)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Termi2Hilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Termi1Hilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0CodeHilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0VEndHilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0VBegHilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0LeerJNHilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EhtArtHilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EhtNr2Hilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EhtNr1Hilfe)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Handy2)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EMail1)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0EMail2)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EMail2)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Ort)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0PLZ)
        Me.TabPage0.Controls.Add(Me.DTPEht1Tab0Termi2)
        Me.TabPage0.Controls.Add(Me.DTPEht1Tab0Termi1)
        Me.TabPage0.Controls.Add(Me.DTPEht1Tab0VEnd)
        Me.TabPage0.Controls.Add(Me.DTPEht1Tab0VBeg)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Name1)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Name2)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Str)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Land)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Anrede1)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Anrede2)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Tele12)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Handy12)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Code)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0VBeg)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0VEnd)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Bem1)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Bem2)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0LeerJN)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Lage)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EhtArt)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EhtNr2)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EhtNr2b)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EhtNr1)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EhtNr1b)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Ueb1)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Name1)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Name2)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Str)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Land)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0PLZ)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Ort)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Anrede1)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Anrede2)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Tele1)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Tele2)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Handy1)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0EMail1)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Code)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Bem1)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Bem2)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Lage)
        Me.TabPage0.Controls.Add(Me.CboEht1Tab0EhtArt)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0EhtNr2)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0EhtNr1)
        Me.TabPage0.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage0.Location = New System.Drawing.Point(4, 31)
        Me.TabPage0.Name = "TabPage0"
        Me.TabPage0.Size = New System.Drawing.Size(857, 485)
        Me.TabPage0.TabIndex = 0
        Me.TabPage0.Text = "Allgemein "
        Me.TabPage0.UseVisualStyleBackColor = True
        '
        'PanelEht1Tab0LeerJN
        '
        Me.PanelEht1Tab0LeerJN.BackColor = System.Drawing.Color.White
        Me.PanelEht1Tab0LeerJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEht1Tab0LeerJN.Controls.Add(Me.RadioEht1Tab0LeerJ)
        Me.PanelEht1Tab0LeerJN.Controls.Add(Me.RadioEht1Tab0LeerN)
        Me.PanelEht1Tab0LeerJN.ForeColor = System.Drawing.Color.Black
        Me.PanelEht1Tab0LeerJN.Location = New System.Drawing.Point(585, 83)
        Me.PanelEht1Tab0LeerJN.Name = "PanelEht1Tab0LeerJN"
        Me.PanelEht1Tab0LeerJN.Size = New System.Drawing.Size(141, 23)
        Me.PanelEht1Tab0LeerJN.TabIndex = 10
        '
        'RadioEht1Tab0LeerJ
        '
        Me.RadioEht1Tab0LeerJ.BackColor = System.Drawing.SystemColors.Window
        Me.RadioEht1Tab0LeerJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioEht1Tab0LeerJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioEht1Tab0LeerJ.Location = New System.Drawing.Point(3, -2)
        Me.RadioEht1Tab0LeerJ.Name = "RadioEht1Tab0LeerJ"
        Me.RadioEht1Tab0LeerJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioEht1Tab0LeerJ.Size = New System.Drawing.Size(60, 23)
        Me.RadioEht1Tab0LeerJ.TabIndex = 0
        Me.RadioEht1Tab0LeerJ.TabStop = True
        Me.RadioEht1Tab0LeerJ.Text = "Ja"
        Me.RadioEht1Tab0LeerJ.UseVisualStyleBackColor = False
        '
        'RadioEht1Tab0LeerN
        '
        Me.RadioEht1Tab0LeerN.BackColor = System.Drawing.SystemColors.Window
        Me.RadioEht1Tab0LeerN.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioEht1Tab0LeerN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioEht1Tab0LeerN.Location = New System.Drawing.Point(69, -1)
        Me.RadioEht1Tab0LeerN.Name = "RadioEht1Tab0LeerN"
        Me.RadioEht1Tab0LeerN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioEht1Tab0LeerN.Size = New System.Drawing.Size(67, 22)
        Me.RadioEht1Tab0LeerN.TabIndex = 1
        Me.RadioEht1Tab0LeerN.TabStop = True
        Me.RadioEht1Tab0LeerN.Text = "Nein"
        Me.RadioEht1Tab0LeerN.UseVisualStyleBackColor = False
        '
        'LblEht1Tab0Termi2Hilfe
        '
        Me.LblEht1Tab0Termi2Hilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0Termi2Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Termi2Hilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0Termi2Hilfe.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab0Termi2Hilfe.Location = New System.Drawing.Point(732, 441)
        Me.LblEht1Tab0Termi2Hilfe.Name = "LblEht1Tab0Termi2Hilfe"
        Me.LblEht1Tab0Termi2Hilfe.Size = New System.Drawing.Size(45, 19)
        Me.LblEht1Tab0Termi2Hilfe.TabIndex = 262
        Me.LblEht1Tab0Termi2Hilfe.Text = "?"
        Me.LblEht1Tab0Termi2Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0Termi1Hilfe
        '
        Me.LblEht1Tab0Termi1Hilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0Termi1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Termi1Hilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0Termi1Hilfe.Location = New System.Drawing.Point(719, 414)
        Me.LblEht1Tab0Termi1Hilfe.Name = "LblEht1Tab0Termi1Hilfe"
        Me.LblEht1Tab0Termi1Hilfe.Size = New System.Drawing.Size(39, 23)
        Me.LblEht1Tab0Termi1Hilfe.TabIndex = 260
        Me.LblEht1Tab0Termi1Hilfe.Text = "?"
        Me.LblEht1Tab0Termi1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0CodeHilfe
        '
        Me.LblEht1Tab0CodeHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0CodeHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0CodeHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0CodeHilfe.Location = New System.Drawing.Point(274, 368)
        Me.LblEht1Tab0CodeHilfe.Name = "LblEht1Tab0CodeHilfe"
        Me.LblEht1Tab0CodeHilfe.Size = New System.Drawing.Size(26, 19)
        Me.LblEht1Tab0CodeHilfe.TabIndex = 259
        Me.LblEht1Tab0CodeHilfe.Text = "?"
        Me.LblEht1Tab0CodeHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0VEndHilfe
        '
        Me.LblEht1Tab0VEndHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0VEndHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0VEndHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0VEndHilfe.Location = New System.Drawing.Point(646, 394)
        Me.LblEht1Tab0VEndHilfe.Name = "LblEht1Tab0VEndHilfe"
        Me.LblEht1Tab0VEndHilfe.Size = New System.Drawing.Size(28, 16)
        Me.LblEht1Tab0VEndHilfe.TabIndex = 255
        Me.LblEht1Tab0VEndHilfe.Text = "?"
        Me.LblEht1Tab0VEndHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0VBegHilfe
        '
        Me.LblEht1Tab0VBegHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0VBegHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0VBegHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0VBegHilfe.Location = New System.Drawing.Point(320, 393)
        Me.LblEht1Tab0VBegHilfe.Name = "LblEht1Tab0VBegHilfe"
        Me.LblEht1Tab0VBegHilfe.Size = New System.Drawing.Size(26, 19)
        Me.LblEht1Tab0VBegHilfe.TabIndex = 254
        Me.LblEht1Tab0VBegHilfe.Text = "?"
        Me.LblEht1Tab0VBegHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0LeerJNHilfe
        '
        Me.LblEht1Tab0LeerJNHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0LeerJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0LeerJNHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0LeerJNHilfe.Location = New System.Drawing.Point(732, 83)
        Me.LblEht1Tab0LeerJNHilfe.Name = "LblEht1Tab0LeerJNHilfe"
        Me.LblEht1Tab0LeerJNHilfe.Size = New System.Drawing.Size(26, 23)
        Me.LblEht1Tab0LeerJNHilfe.TabIndex = 11
        Me.LblEht1Tab0LeerJNHilfe.Text = "?"
        Me.LblEht1Tab0LeerJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0EhtArtHilfe
        '
        Me.LblEht1Tab0EhtArtHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0EhtArtHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtArtHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0EhtArtHilfe.Location = New System.Drawing.Point(464, 79)
        Me.LblEht1Tab0EhtArtHilfe.Name = "LblEht1Tab0EhtArtHilfe"
        Me.LblEht1Tab0EhtArtHilfe.Size = New System.Drawing.Size(23, 19)
        Me.LblEht1Tab0EhtArtHilfe.TabIndex = 252
        Me.LblEht1Tab0EhtArtHilfe.Text = "?"
        Me.LblEht1Tab0EhtArtHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0EhtNr2Hilfe
        '
        Me.LblEht1Tab0EhtNr2Hilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0EhtNr2Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtNr2Hilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0EhtNr2Hilfe.Location = New System.Drawing.Point(208, 54)
        Me.LblEht1Tab0EhtNr2Hilfe.Name = "LblEht1Tab0EhtNr2Hilfe"
        Me.LblEht1Tab0EhtNr2Hilfe.Size = New System.Drawing.Size(18, 18)
        Me.LblEht1Tab0EhtNr2Hilfe.TabIndex = 251
        Me.LblEht1Tab0EhtNr2Hilfe.Text = "?"
        Me.LblEht1Tab0EhtNr2Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0EhtNr1Hilfe
        '
        Me.LblEht1Tab0EhtNr1Hilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0EhtNr1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtNr1Hilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0EhtNr1Hilfe.Location = New System.Drawing.Point(208, 33)
        Me.LblEht1Tab0EhtNr1Hilfe.Name = "LblEht1Tab0EhtNr1Hilfe"
        Me.LblEht1Tab0EhtNr1Hilfe.Size = New System.Drawing.Size(18, 18)
        Me.LblEht1Tab0EhtNr1Hilfe.TabIndex = 250
        Me.LblEht1Tab0EhtNr1Hilfe.Text = "?"
        Me.LblEht1Tab0EhtNr1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtEht1Tab0Handy2
        '
        Me.TxtEht1Tab0Handy2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Handy2.Location = New System.Drawing.Point(352, 292)
        Me.TxtEht1Tab0Handy2.MaxLength = 25
        Me.TxtEht1Tab0Handy2.Name = "TxtEht1Tab0Handy2"
        Me.TxtEht1Tab0Handy2.Size = New System.Drawing.Size(206, 27)
        Me.TxtEht1Tab0Handy2.TabIndex = 23
        '
        'LblEht1Tab0EMail1
        '
        Me.LblEht1Tab0EMail1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0EMail1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EMail1.Location = New System.Drawing.Point(81, 320)
        Me.LblEht1Tab0EMail1.Name = "LblEht1Tab0EMail1"
        Me.LblEht1Tab0EMail1.Size = New System.Drawing.Size(67, 16)
        Me.LblEht1Tab0EMail1.TabIndex = 249
        Me.LblEht1Tab0EMail1.Text = "E-Mail 1"
        Me.LblEht1Tab0EMail1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEht1Tab0EMail2
        '
        Me.TxtEht1Tab0EMail2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0EMail2.Location = New System.Drawing.Point(149, 344)
        Me.TxtEht1Tab0EMail2.MaxLength = 50
        Me.TxtEht1Tab0EMail2.Name = "TxtEht1Tab0EMail2"
        Me.TxtEht1Tab0EMail2.Size = New System.Drawing.Size(404, 27)
        Me.TxtEht1Tab0EMail2.TabIndex = 25
        '
        'LblEht1Tab0EMail2
        '
        Me.LblEht1Tab0EMail2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0EMail2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EMail2.Location = New System.Drawing.Point(52, 347)
        Me.LblEht1Tab0EMail2.Name = "LblEht1Tab0EMail2"
        Me.LblEht1Tab0EMail2.Size = New System.Drawing.Size(97, 22)
        Me.LblEht1Tab0EMail2.TabIndex = 248
        Me.LblEht1Tab0EMail2.Text = "E-Mail 2"
        Me.LblEht1Tab0EMail2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Ort
        '
        Me.LblEht1Tab0Ort.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Ort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Ort.Location = New System.Drawing.Point(372, 204)
        Me.LblEht1Tab0Ort.Name = "LblEht1Tab0Ort"
        Me.LblEht1Tab0Ort.Size = New System.Drawing.Size(35, 19)
        Me.LblEht1Tab0Ort.TabIndex = 247
        Me.LblEht1Tab0Ort.Text = "Ort"
        Me.LblEht1Tab0Ort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0PLZ
        '
        Me.LblEht1Tab0PLZ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0PLZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0PLZ.Location = New System.Drawing.Point(224, 204)
        Me.LblEht1Tab0PLZ.Name = "LblEht1Tab0PLZ"
        Me.LblEht1Tab0PLZ.Size = New System.Drawing.Size(40, 19)
        Me.LblEht1Tab0PLZ.TabIndex = 246
        Me.LblEht1Tab0PLZ.Text = "PLZ"
        Me.LblEht1Tab0PLZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DTPEht1Tab0Termi2
        '
        Me.DTPEht1Tab0Termi2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab0Termi2.Location = New System.Drawing.Point(561, 438)
        Me.DTPEht1Tab0Termi2.Name = "DTPEht1Tab0Termi2"
        Me.DTPEht1Tab0Termi2.ShowCheckBox = True
        Me.DTPEht1Tab0Termi2.Size = New System.Drawing.Size(152, 27)
        Me.DTPEht1Tab0Termi2.TabIndex = 36
        '
        'DTPEht1Tab0Termi1
        '
        Me.DTPEht1Tab0Termi1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab0Termi1.Location = New System.Drawing.Point(560, 413)
        Me.DTPEht1Tab0Termi1.Name = "DTPEht1Tab0Termi1"
        Me.DTPEht1Tab0Termi1.ShowCheckBox = True
        Me.DTPEht1Tab0Termi1.Size = New System.Drawing.Size(153, 27)
        Me.DTPEht1Tab0Termi1.TabIndex = 34
        '
        'DTPEht1Tab0VEnd
        '
        Me.DTPEht1Tab0VEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab0VEnd.Location = New System.Drawing.Point(447, 387)
        Me.DTPEht1Tab0VEnd.Name = "DTPEht1Tab0VEnd"
        Me.DTPEht1Tab0VEnd.ShowCheckBox = True
        Me.DTPEht1Tab0VEnd.Size = New System.Drawing.Size(167, 27)
        Me.DTPEht1Tab0VEnd.TabIndex = 28
        '
        'DTPEht1Tab0VBeg
        '
        Me.DTPEht1Tab0VBeg.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab0VBeg.Location = New System.Drawing.Point(150, 387)
        Me.DTPEht1Tab0VBeg.Name = "DTPEht1Tab0VBeg"
        Me.DTPEht1Tab0VBeg.ShowCheckBox = True
        Me.DTPEht1Tab0VBeg.Size = New System.Drawing.Size(164, 27)
        Me.DTPEht1Tab0VBeg.TabIndex = 27
        '
        'LblEht1Tab0Name1
        '
        Me.LblEht1Tab0Name1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Name1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Name1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Name1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Name1.Location = New System.Drawing.Point(27, 131)
        Me.LblEht1Tab0Name1.Name = "LblEht1Tab0Name1"
        Me.LblEht1Tab0Name1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Name1.Size = New System.Drawing.Size(119, 19)
        Me.LblEht1Tab0Name1.TabIndex = 127
        Me.LblEht1Tab0Name1.Text = "Name 1. Zeile "
        Me.LblEht1Tab0Name1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Name2
        '
        Me.LblEht1Tab0Name2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
