''' <summary>
''' Starts the program on a prepared data folder and checks the main window through values read on
''' the UI thread with Hole. An empty folder must give no messages, two empty lists and three new
''' files of fixed lengths. A stored management and houses must appear sorted and marked. Colour and
''' font written to the system record beforehand must be applied when the window loads.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub LeererDatenordnerZeigtHauptfensterMitLeerenListen()
        Dim meldungen = Starten()
        Assert.Empty(meldungen)
        Assert.True(Hole(Function() F.HausMStart.Visible))
        Assert.Equal(0, Hole(Function() F.HausMStart.ListViewAnwNr.Items.Count))
        Assert.Equal(0, Hole(Function() F.HausMStart.ListViewObjNr.Items.Count))
        Assert.Equal(14, Hole(Function() F.HausMStart.ListViewObjNr.Columns.Count))
        ' The start creates these files in the empty folder; the test expects 99 × 500 = 49500
        ' bytes, 500 bytes and 4096 bytes.
        Assert.Equal(99 * 500, New FileInfo(Ordner & "H6DKTOM").Length)
        Assert.Equal(500, New FileInfo(Ordner & "H6DZALM").Length)
        Assert.Equal(4096, New FileInfo(Ordner & "H6DSYSM").Length)
    End Sub

    <Fact>
    Public Sub HausverwaltungUndHaeuserStehenInDenListen()
        Dim meldungen = Starten(Sub()
                                    NeueHausverwaltung(3, "Muster")
                                    NeuesHaus(12, "Gartenweg 5")
                                    NeuesHaus(7, "Lindenstr. 1", "31.12.2024")
                                End Sub)
        Assert.Empty(meldungen)
        Dim anw = Hole(Function() F.HausMStart.ListViewAnwNr.Items(0))
        ' The management is marked on start, and its number is right-aligned to three places, so 3
        ' gives "  3".
        Assert.Equal("  3", Hole(Function() anw.SubItems(1).Text))
        Assert.StartsWith("Muster", Hole(Function() anw.SubItems(2).Text))
        Assert.True(Hole(Function() anw.Selected))
        Dim haeuser = Hole(Function() F.HausMStart.ListViewObjNr.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text & " " & i.SubItems(2).Text & " " & i.SubItems(7).Text).ToList())
        ' Houses come sorted by number, not by order of writing, so 7 precedes 12; house 12,
        ' written without a date, shows 31.12.2025.
        Assert.Equal({"  7 Lindenstr. 1 31.12.2024", " 12 Gartenweg 5 31.12.2025"}, haeuser)
        Assert.True(Hole(Function() F.HausMStart.ListViewObjNr.Items(0).Selected))
        Assert.Equal(14, Hole(Function() F.HausMStart.ListViewObjNr.Items(1).SubItems.Count))
    End Sub

    <Fact>
    Public Sub FarbeUndSchriftAusH6DSYSMWerdenAngewendet()
        Starten(Sub()
                    SubSys6Open()
                    SubSys6Form()
                    ' The values are written with SubSys6PutH before the start, so the main window
                    ' has to take them from the stored record.
                    H5PKonst.HSysBsBackColorR = 10 : H5PKonst.HSysBsBackColorG = 20 : H5PKonst.HSysBsBackColorB = 30
                    H5PKonst.HSysBsFontSizeFelder = 12
                    SubSys6PutH()
                    DateienSchliessen()
                End Sub)
        Assert.Equal(System.Drawing.Color.FromArgb(10, 20, 30).ToArgb(), Hole(Function() F.HausMStart.BackColor.ToArgb()))
        Assert.Equal(12.0F, Hole(Function() F.HausMStart.ListViewObjNr.Font.Size))
    End Sub
End Class
