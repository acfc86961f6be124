''' <summary>
''' Starts the main window as the program does, on a new data folder of the test's own.
''' </summary>
Friend Module Programm
    Public Ordner As String

    ''' <summary>The program's default form instances (My.Forms).</summary>
    Friend ReadOnly Property F As H30Test.My.MyProject.MyForms
        Get
            Return H30Test.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Closes every form of the test before (without its closing events), points the
    ''' data folder at a new empty folder, lets the test put data there through the program's
    ''' own routines, then shows the main window. Returns the messages shown.</summary>
    Public Function Starten(Optional vorbereiten As Action = Nothing, Optional antwort() As DialogResult = Nothing) As List(Of String)
        Ordner = Path.Combine(Path.GetTempPath(), "hm" & Guid.NewGuid().ToString("N")) & "/"
        Directory.CreateDirectory(Ordner)
        Return Tu(Sub()
                      For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                          f.Dispose()
                      Next
                      DateienSchliessen()
                      H5PKonst.HausMDatenLw = Ordner
                      If vorbereiten IsNot Nothing Then vorbereiten()
                      F.HausMStart.Show()
                  End Sub, If(antwort, New DialogResult() {}))
    End Function

    ''' <summary>FileClose() for the program: the VB runtime keeps the open files per calling
    ''' assembly, so a FileClose in the tests would not reach the program's files.</summary>
    Public Sub DateienSchliessen()
        GetType(FileSystem).GetMethod("CloseAllFiles", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static, Nothing,
                                      {GetType(Reflection.Assembly)}, Nothing).Invoke(Nothing, {GetType(H5PKonst).Assembly})
    End Sub

    ''' <summary>Writes an administrator file H6DANWM.nnn through SubAnwForm/SubAnwPutH.</summary>
    Public Sub NeueHausverwaltung(nr As Short, name1 As String, Optional bkNk As String = "Neben   ")
        H5PKonst.H6AnwNr = nr
        SubAnwForm()
        H5PKonst.HAnwName1 = name1
        H5PKonst.HAnwBkNk = bkNk
        SubAnwOpen()
        SubAnwPutH()
        DateienSchliessen()
    End Sub

    ''' <summary>Writes a house file H6Dnnn.OBT through SubObjForm/SubObjPutH.</summary>
    Public Sub NeuesHaus(nr As Short, strasse As String, Optional lNKAbr As String = "31.12.2025")
        H5PKonst.H6ObjNr = nr
        SubObjForm()
        H5PKonst.HObjStr = strasse
        H5PKonst.HObjlNKAbr = lNKAbr
        SubObjOpen()
        SubObjPutH()
        DateienSchliessen()
    End Sub

    ''' <summary>Writes account nr of H6DKTOM through SubVKtoMForm/SubVKtoMPutH and loads the
    ''' account table (payments are checked against it).</summary>
    Public Sub NeuesKonto(nr As Short, kurz As String, ver As Short, Optional mwst As Decimal = 0)
        If Not File.Exists(Ordner & "H6DKTOM") Then
            SubVKtoMOpen()
            For H5PKonst.HVKtoSatzNr = 1 To 99
                SubVKtoMForm()
                SubVKtoMPutH()
            Next
            DateienSchliessen()
        End If
        SubVKtoMForm()
        H5PKonst.HVKtoSKZ = "KTO61"
        H5PKonst.HVKtoKurz = kurz
        H5PKonst.HVKtoVer = ver
        H5PKonst.HVKtoMwStProz = mwst
        H5PKonst.HVKtoSatzNr = nr
        SubVKtoMOpen()
        SubVKtoMPutH()
        DateienSchliessen()
        SubVKtoTLaden()
    End Sub

    ''' <summary>A handler for TuMit: puts the value into the colour, font or save dialog and
    ''' confirms it (Mono shows these dialogs as forms whose field "owner" is the dialog).</summary>
    Public Function Waehle(wert As Object) As Func(Of Form, Boolean)
        Dim geklickt As Form = Nothing
        Return Function(f)
                   Dim an = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                   Dim dialog = f.GetType().GetField("owner", an)?.GetValue(f)
                   If TypeOf dialog Is SaveFileDialog Then
                       If f Is geklickt Then Return True
                       geklickt = f
                       CType(GetType(FileDialog).GetField("fileNameComboBox", an).GetValue(dialog), ComboBox).Text = CStr(wert)
                       f.BeginInvoke(New Action(AddressOf CType(GetType(FileDialog).GetField("openSaveButton", an).GetValue(dialog), Button).PerformClick))
                       Return True
                   End If
                   If TypeOf dialog Is ColorDialog Then CType(dialog, ColorDialog).Color = CType(wert, System.Drawing.Color)
                   If TypeOf dialog Is FontDialog Then CType(dialog, FontDialog).Font = CType(wert, System.Drawing.Font)
                   f.DialogResult = DialogResult.OK
                   Return True
               End Function
    End Function


    ''' <summary>Draws the pages of a print job through the document's own BeginPrint and PrintPage on bitmaps of 1 pixel per mm.</summary>
    Public Function Seiten(doc As Drawing.Printing.PrintDocument) As List(Of Drawing.Bitmap)
        Dim liste As New List(Of Drawing.Bitmap)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        GetType(Drawing.Printing.PrintDocument).GetMethod("OnBeginPrint", flags).Invoke(doc, {New Drawing.Printing.PrintEventArgs()})
        Do
            Dim bild As New Drawing.Bitmap(210, 297)
            bild.SetResolution(25.4F, 25.4F)
            liste.Add(bild)
            Using g = Drawing.Graphics.FromImage(bild)
                g.Clear(Drawing.Color.White)
                Dim e As New Drawing.Printing.PrintPageEventArgs(g, New Drawing.Rectangle(15, 10, 185, 272), New Drawing.Rectangle(0, 0, 210, 297), New Drawing.Printing.PageSettings())
                GetType(Drawing.Printing.PrintDocument).GetMethod("OnPrintPage", flags).Invoke(doc, {e})
                If Not e.HasMorePages Then Exit Do
            End Using
        Loop While liste.Count < 10
        Return liste
    End Function

    ''' <summary>The document of the last print preview that Vorschau closed.</summary>
    Public VorschauDokument As Drawing.Printing.PrintDocument

    ''' <summary>Runs the action, which opens a print preview; closes the preview and draws its
    ''' document's pages through Seiten. Returns the pages and, in meldungen, the messages of the pages.</summary>
    Public Function Vorschau(aktion As Action, Optional meldungen As List(Of String) = Nothing) As List(Of Drawing.Bitmap)
        Dim doc As Drawing.Printing.PrintDocument = Nothing
        Dim liste As List(Of Drawing.Bitmap) = Nothing
        TuMit(aktion, Function(f)
                          Dim d = TryCast(f, PrintPreviewDialog)
                          If d Is Nothing Then Return False
                          doc = d.Document
                          d.PrintPreviewControl.Document = Nothing
                          d.DialogResult = DialogResult.Cancel
                          Return True
                      End Function)
        Assert.NotNull(doc)
        VorschauDokument = doc
        Dim m = Tu(Sub() liste = Seiten(doc))
        If meldungen IsNot Nothing Then meldungen.AddRange(m)
        Return liste
    End Function
End Module
