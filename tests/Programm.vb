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
End Module
