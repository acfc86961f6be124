''' <summary>
''' Backup (H5PSich1), restore (H5PSich2) and taking over the test data (H5PTestdatenCopy), each
''' started from the main window's menu. Under Mono the program's drive list holds the mount point
''' "/", the root of the test's data folder in /tmp, so the backups go into that folder.
''' </summary>
Public Class SicherungTests
    ''' <summary>
    ''' Kept as text in the same dd.MM.yyyy form that the backup lists show in their date column, so
    ''' expected rows can be built by joining strings.
    ''' </summary>
    Private ReadOnly Heute As String = Format(Today, "dd.MM.yyyy")

    ''' <summary>The rows of a list without the first (marker) column, sub-items joined by "|".</summary>
    Private Shared Function Zeilen(liste As Func(Of ListView)) As List(Of String)
        ' Skip(1) drops sub-item 0, which is the item's own text (the marker column). An item with
        ' the texts "►", "7", "Lindenstr. 1" and ten spaces becomes "7|Lindenstr. 1|" plus ten
        ' spaces. The ListView is passed as a delegate, so it is only fetched when Hole runs the
        ' lambda.
        Return Hole(Function() liste().Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) s.Text))).ToList())
    End Function

    Private Shared Function Dateien(ordner As String) As String()
        Return Directory.GetFiles(ordner.Replace("\", "/")).Select(Function(d) Path.GetFileName(d)).OrderBy(Function(d) d, StringComparer.Ordinal).ToArray()
    End Function

    ''' <summary>Writes a house file into another folder through the program's routines.</summary>
    Private Shared Sub HausIn(ordner As String, nr As Short, strasse As String)
        ' CreateDirectory also creates missing parents, such as HausMSicherung for a nested backup
        ' folder, before any file is written there.
        Directory.CreateDirectory(ordner)
        ' NeuesHaus writes where HausMDatenLw points, so the path is switched for the write and
        ' then restored. Without the restore, the main window would start on the other folder.
        Dim daten = H5PKonst.HausMDatenLw
        H5PKonst.HausMDatenLw = ordner
        NeuesHaus(nr, strasse)
        H5PKonst.HausMDatenLw = daten
    End Sub

    ''' <summary>
    ''' Backs up two houses and checks the copied files, the date stamps in both lists, and that
    ''' closing afterwards asks nothing.
    ''' </summary>
    <Fact>
    Public Sub SicherungKopiertAlleHaeuserUndStempeltDasDatum()
        Starten(Sub()
                    NeuesHaus(7, "Lindenstr. 1")
                    NeuesHaus(12, "Gartenweg 5")
                End Sub)
        Tu(Sub() F.HausMStart.MnuSichSich1.PerformClick())
        ' Every house is followed by two fixed rows for payments and accounts. The last column
        ' holds ten spaces, the width of a dd.MM.yyyy date, while no backup has been made yet.
        Assert.Equal({"7|Lindenstr. 1|          ", "12|Gartenweg 5|          ", "|alle Zahlungen   |          ", "|alle HausM-Konten|          "}, Zeilen(Function() F.H5PSich1.ListViewEchtObjNr))
        ' the first drive is chosen at once and gets the dated backup folder below the data path
        Assert.Equal("►/", Hole(Function() F.H5PSich1.ListViewSichLw.Items(0).Text & F.H5PSich1.ListViewSichLw.Items(0).SubItems(1).Text))
        Dim ziel = Hole(Function() F.H5PSich1.LblSich1SichObj2.Text)
        ' The dated folder name starts with yyyy-MM-dd- followed by more characters, so only the
        ' prefix is compared.
        Assert.StartsWith(Ordner & "HausMSicherung\HausMSich-" & Format(Today, "yyyy-MM-dd-"), ziel)
        ' The folder already exists when the form opens, since GetFiles would throw otherwise, but
        ' nothing has been copied into it yet.
        Assert.Empty(Dateien(ziel))

        ' The start is confirmed with Yes; the completion notice must be the last message.
        Dim meldungen = Tu(Sub() F.H5PSich1.ButtonSich1Start.PerformClick(), DialogResult.Yes)
        Assert.Equal("Sicherung aller Daten beendet !", meldungen.Last())
        ' The account and payment files are copied too, although the test itself wrote only the
        ' two house files.
        Assert.Equal({"H6D007.OBT", "H6D012.OBT", "H6DKTOM", "H6DZALM"}, Dateien(ziel))
        Assert.Equal({"7|Lindenstr. 1|" & Heute, "12|Gartenweg 5|" & Heute, "|alle Zahlungen   |" & Heute, "|alle HausM-Konten|" & Heute}, Zeilen(Function() F.H5PSich1.ListViewSichObjNr))
        ' the main list carries the date and its sort keys as the start builds them from the files
        Dim haupt = Zeilen(Function() F.HausMStart.ListViewObjNr)
        ' Item 1 is house 12; sub-item 6 of the main list must show the new backup date.
        Assert.Equal(Heute, Hole(Function() F.HausMStart.ListViewObjNr.Items(1).SubItems(6).Text))
        Tu(Sub() F.HausMStart.SubListViewObjNrFuellen())
        ' Refilling the main list from the files must give exactly the rows that were updated
        ' after the backup, so the in-place update and a fresh fill agree.
        Assert.Equal(Zeilen(Function() F.HausMStart.ListViewObjNr), haupt)
        ' closing after the backup asks nothing
        Assert.Empty(Tu(Sub() F.H5PSich1.MnuSich1Ende.PerformClick()))
    End Sub

    <Fact>
    Public Sub SchliessenOhneSicherungFragtNachEinerSicherung()
        Starten(Sub() NeuesHaus(3, "Am Markt 2"))
        Tu(Sub() F.HausMStart.MnuSichSich1.PerformClick())
        Dim ziel = Hole(Function() F.H5PSich1.LblSich1SichObj2.Text)
        Dim meldungen = Tu(Sub() F.H5PSich1.MnuSich1Ende.PerformClick(), DialogResult.No)
        Assert.Equal({"Die Sicherung wurde noch nicht gestartet !" & vbCrLf & "Wollen Sie noch eine Sicherung vornehmen ?"}, meldungen)
        Assert.False(Hole(Function() F.H5PSich1.Visible))
        Assert.Empty(Dateien(ziel))

        Tu(Sub() F.HausMStart.MnuSichSich1.PerformClick())
        ' The target is read again because reopening the form sets a new backup folder.
        ziel = Hole(Function() F.H5PSich1.LblSich1SichObj2.Text)
        ' The first Yes answers the reminder and the second answers the same start confirmation as
        ' in the first test. That gives three messages: reminder, confirmation and completion
        ' notice.
        meldungen = Tu(Sub() F.H5PSich1.MnuSich1Ende.PerformClick(), DialogResult.Yes, DialogResult.Yes)
        Assert.Equal(3, meldungen.Count)
        Assert.Equal("Sicherung aller Daten beendet !", meldungen.Last())
        Assert.Equal({"H6D003.OBT", "H6DKTOM", "H6DZALM"}, Dateien(ziel))
    End Sub

    <Fact>
    Public Sub RuecksicherungKopiertDenSicherungsordnerInDenDatenordner()
        Dim sich As String = Nothing
        Starten(Sub()
                    NeuesHaus(12, "Gartenweg 5")
                    NeuesHaus(20, "Bleibt 1")
                    ' The folder sits under the data folder's HausMSicherung, where the restore
                    ' form looks for backups. It holds house 7 and a changed house 12, while the
                    ' live data holds 12 and 20.
                    sich = Ordner & "HausMSicherung/HausMSich-2024-05-06-07-08/"
                    HausIn(sich, 7, "Lindenstr. 1")
                    HausIn(sich, 12, "Gartenweg 5a")
                End Sub)
        Tu(Sub() F.HausMStart.MnuSichSich2.PerformClick())
        Assert.Equal({sich.TrimEnd("/"c)}, Zeilen(Function() F.H5PSich2.ListViewSichDir))
        ' No backup folder is selected yet, so the house list of the backup stays empty.
        Assert.Empty(Zeilen(Function() F.H5PSich2.ListViewSichObjNr))
        Tu(Sub() F.H5PSich2.ListViewSichDir.Items(0).Selected = True)
        Assert.Equal({"7|Lindenstr. 1|          ", "12|Gartenweg 5a|          "}, Zeilen(Function() F.H5PSich2.ListViewSichObjNr))

        Dim meldungen = Tu(Sub() F.H5PSich2.ButtonSich2Start.PerformClick(), DialogResult.Yes)
        Assert.Equal("alle Daten rückgesichert !", meldungen.Last())
        ' Restoring adds 7, replaces 12 and keeps 20, which is in the live data only.
        Assert.Equal({"H6D007.OBT", "H6D012.OBT", "H6D020.OBT"}, Dateien(Ordner).Where(Function(d) d.EndsWith(".OBT")))
        Assert.Equal({"7|Lindenstr. 1|          ", "12|Gartenweg 5a|          ", "20|Bleibt 1|          ", "|alle Zahlungen   |          ", "|alle HausM-Konten|          "}, Zeilen(Function() F.H5PSich2.ListViewEchtObjNr))
        Dim haupt = Hole(Function() F.HausMStart.ListViewObjNr.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text & "/" & i.SubItems.Count).ToList())
        ' Each main-list row has 14 sub-items; sub-item 2 is the street, so the restored
        ' "Gartenweg 5a" must appear.
        Assert.Equal({"Lindenstr. 1/14", "Gartenweg 5a/14", "Bleibt 1/14"}, haupt)
        ' sorted by Nr. (▼, then ▲) the numbers keep their order: 7 before 12
        For n = 1 To 2
            ' The column click is raised through the protected OnColumnClick, as a header click
            ' would raise it. Sorted as text, the numbers would come out as 12, 20, 7.
            Tu(Sub() GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(F.HausMStart.ListViewObjNr, {New ColumnClickEventArgs(1)}))
        Next
        Assert.Equal({"7", "12", "20"}, Hole(Function() F.HausMStart.ListViewObjNr.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text.Trim()).ToArray()))
    End Sub

    <Fact>
    Public Sub RuecksicherungOhneSicherungsordnerMeldetDas()
        Starten(Sub() NeuesHaus(12, "Gartenweg 5"))
        Dim meldungen = Tu(Sub() F.HausMStart.MnuSichSich2.PerformClick())
        ' The message names the backup folder with "\" and the drive "/" that the program chose.
        Assert.Equal({"Ordner " & Ordner & "HausMSicherung\ nicht im gewählten Laufwerk / gefunden." & vbCrLf & "Keine Rücksicherung möglich !"}, meldungen)
        Assert.True(Hole(Function() F.H5PSich2.LblListViewSichDirLeer.Visible))
        meldungen = Tu(Sub() F.H5PSich2.ButtonSich2Start.PerformClick())
        ' With no folder found, the start button only reports that the list holds no house.
        Assert.StartsWith("Kein Haus in der Liste", meldungen.Single())
    End Sub

    <Fact>
    Public Sub SicherungsordnerWerdenNachDerFrageGeloescht()
        ' alt and neu are set inside the preparation, because Starten chooses the new Ordner just
        ' before running it; the first value of alt is overwritten there.
        Dim alt As String = Ordner, neu As String = Nothing
        Starten(Sub()
                    NeuesHaus(12, "Gartenweg 5")
                    alt = Ordner & "HausMSicherung/HausMSich-2024-01-01-10-00/"
                    neu = Ordner & "HausMSicherung/HausMSich-2024-02-01-10-00/"
                    HausIn(alt, 12, "Gartenweg 5")
                    HausIn(neu, 12, "Gartenweg 5")
                End Sub)
        Tu(Sub() F.HausMStart.MnuSichSich2.PerformClick())
        ' The row is found by its path rather than by position, since the order of the two folders
        ' is not checked here.
        Tu(Sub() F.H5PSich2.ListViewSichDir.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = alt.TrimEnd("/"c)).Selected = True)
        ' menu item, answered No: the folder stays
        Dim meldungen = Tu(Sub() F.H5PSich2.MnuSich2SichOrdnerLoe.PerformClick(), DialogResult.No)
        Assert.Equal("Ordner " & vbCrLf & alt.TrimEnd("/"c) & " löschen ?", meldungen.Single())
        Assert.True(Directory.Exists(alt))
        ' Del key, answered Yes
        Tu(Sub() GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(F.H5PSich2.ListViewSichDir, {New KeyEventArgs(Keys.Delete)}), DialogResult.Yes)
        Assert.False(Directory.Exists(alt))
        Assert.Equal({neu.TrimEnd("/"c)}, Zeilen(Function() F.H5PSich2.ListViewSichDir))
        ' Deleting the selected folder also clears its house list.
        Assert.Empty(Zeilen(Function() F.H5PSich2.ListViewSichObjNr))
        ' menu item, answered Yes
        Tu(Sub() F.H5PSich2.ListViewSichDir.Items(0).Selected = True)
        Tu(Sub() F.H5PSich2.MnuSich2SichOrdnerLoe.PerformClick(), DialogResult.Yes)
        Assert.False(Directory.Exists(neu))
        Assert.Empty(Zeilen(Function() F.H5PSich2.ListViewSichDir))
    End Sub

    <Fact>
    Public Sub TestdatenWerdenInDieEchteVersionUebernommen()
        Dim test As String = Nothing
        Starten(Sub()
                    test = Ordner & "HausMDatenTest/"
                    HausIn(test, 3, "Testweg 1")
                    H5PKonst.HausMDatenLw = Ordner & "HausMDaten/"
                    HausIn(H5PKonst.HausMDatenLw, 5, "Echtweg 2")
                End Sub)
        Tu(Sub() F.HausMStart.MnuStTestDatenCopy.PerformClick())
        Assert.Equal(" " & test, Hole(Function() F.H5PTestdatenCopy.LblTestdatenCopyTestLw2.Text))
        Assert.Equal({"3|Testweg 1"}, Zeilen(Function() F.H5PTestdatenCopy.ListViewTestdatenObjNr))
        ' The live list of this form has no date column, so each row has only two parts.
        Assert.Equal({"5|Echtweg 2", "|alle Zahlungen   ", "|alle HausM-Konten"}, Zeilen(Function() F.H5PTestdatenCopy.ListViewEchtObjNr))

        Dim meldungen = Tu(Sub() F.H5PTestdatenCopy.ButtonTestdatenCopyStart.PerformClick(), DialogResult.Yes)
        Assert.Equal("alle Daten übernommen !", meldungen.Last())
        ' The copied house 3 is listed before 5, and the two fixed rows stay last.
        Assert.Equal({"3|Testweg 1", "5|Echtweg 2", "|alle Zahlungen   ", "|alle HausM-Konten"}, Zeilen(Function() F.H5PTestdatenCopy.ListViewEchtObjNr))
        ' the main list is rebuilt in the start's 14 columns, with the live houses kept
        Dim haupt = Zeilen(Function() F.HausMStart.ListViewObjNr)
        ' The main list holds the live houses 3 and 5, and a fresh fill from the files must give
        ' the same rows.
        Assert.Equal(2, haupt.Count)
        Tu(Sub() F.HausMStart.SubListViewObjNrFuellen())
        Assert.Equal(Zeilen(Function() F.HausMStart.ListViewObjNr), haupt)
    End Sub

    <Fact>
    Public Sub OhneTestdatenWirdNichtsUebernommen()
        Starten(Sub() NeuesHaus(5, "Echtweg 2"))
        Tu(Sub() F.HausMStart.MnuStTestDatenCopy.PerformClick())
        Assert.Empty(Zeilen(Function() F.H5PTestdatenCopy.ListViewTestdatenObjNr))
        Dim meldungen = Tu(Sub() F.H5PTestdatenCopy.ButtonTestdatenCopyStart.PerformClick())
        ' Without a test folder there is only this message, and the main list keeps its single
        ' house.
        Assert.Equal({"Kein Haus in den Testdaten vorhanden !"}, meldungen)
        Assert.Equal(1, Hole(Function() F.HausMStart.ListViewObjNr.Items.Count))
    End Sub

    <Fact>
    Public Sub NurKontenOhneHausWerdenUebernommenUndDieHauptlisteBleibtLeer()
        Starten(Sub()
                    H5PKonst.HausMDatenLw = Ordner & "HausMDaten/"
                    Directory.CreateDirectory(H5PKonst.HausMDatenLw)
                End Sub)
        Directory.CreateDirectory(Ordner & "HausMDatenTest/")
        ' File.Copy throws if H6DKTOM is absent, so this line also requires that starting on the
        ' empty data folder has left an account file there.
        File.Copy(H5PKonst.HausMDatenLw & "H6DKTOM", Ordner & "HausMDatenTest/H6DKTOM")
        Tu(Sub() F.HausMStart.MnuStTestDatenCopy.PerformClick())
        Assert.Equal({"|alle HausM-Konten"}, Zeilen(Function() F.H5PTestdatenCopy.ListViewTestdatenObjNr))
        Dim meldungen = Tu(Sub() F.H5PTestdatenCopy.ButtonTestdatenCopyStart.PerformClick(), DialogResult.Yes)
        Assert.Equal("alle Daten übernommen !", meldungen.Last())
        ' The accounts are taken over, but with no house file the main list stays empty.
        Assert.Equal(0, Hole(Function() F.HausMStart.ListViewObjNr.Items.Count))
    End Sub

    ''' <summary>Answers the colour or font dialog of H5PComDia1 with the given value and OK.</summary>
    <Fact>
    Public Sub AnsichtSetztFarbeUndSchriftenFuerAlleBildschirme()
        Starten(Sub() NeuesHaus(12, "Gartenweg 5"))
        ' The colours are compared through ToArgb because Color equality also compares names, not
        ' only the values.
        Dim farbe = System.Drawing.Color.FromArgb(200, 210, 220)
        Tu(Sub() F.HausMStart.MnuSichSich1.PerformClick())
        TuMit(Sub() F.H5PSich1.MnuAnsichtBsBackColor.PerformClick(), Waehle(farbe))
        Assert.Equal(farbe.ToArgb(), Hole(Function() F.H5PSich1.BackColor.ToArgb()))
        TuMit(Sub() F.H5PSich1.MnuAnsichtBsFontFelder.PerformClick(), Waehle(New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)))
        Assert.Equal(10.0F, Hole(Function() F.H5PSich1.ListViewSichObjNr.Font.Size))
        ' Closing without a backup brings the reminder; No closes the form.
        Tu(Sub() F.H5PSich1.MnuSich1Ende.PerformClick(), DialogResult.No)

        Tu(Sub() F.HausMStart.MnuSichSich2.PerformClick(), DialogResult.OK)
        ' The colour chosen in the backup form must already apply when the restore form opens.
        Assert.Equal(farbe.ToArgb(), Hole(Function() F.H5PSich2.BackColor.ToArgb()))
        TuMit(Sub() F.H5PSich2.MnuAnsichtBsFontMenus.PerformClick(), Waehle(New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 8, System.Drawing.FontStyle.Bold)))
        Assert.True(Hole(Function() F.H5PSich2.MenuStrip2.Font.Bold AndAlso F.H5PSich2.MenuStrip2.Font.Size = 8.0F))
        ' The field font of size 10 chosen in the backup form also reaches the restore form's
        ' folder list.
        Assert.Equal(10.0F, Hole(Function() F.H5PSich2.ListViewSichDir.Font.Size))
        TuMit(Sub() F.H5PSich2.MnuAnsichtBsBackColor.PerformClick(), Waehle(System.Drawing.Color.FromArgb(1, 2, 3)))
        Assert.Equal(System.Drawing.Color.FromArgb(1, 2, 3).ToArgb(), Hole(Function() F.H5PSich2.BackColor.ToArgb()))
        TuMit(Sub() F.H5PSich2.MnuAnsichtBsFontFelder.PerformClick(), Waehle(New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 8)))
        Assert.Equal(8.0F, Hole(Function() F.H5PSich2.ListViewSichObjNr.Font.Size))
        ' The colour chosen last also reaches the main window, so the setting holds for every
        ' form.
        Assert.Equal(System.Drawing.Color.FromArgb(1, 2, 3).ToArgb(), Hole(Function() F.HausMStart.BackColor.ToArgb()))
    End Sub

    <Fact>
    Public Sub HilfefelderUndEnde()
        Starten(Sub() NeuesHaus(12, "Gartenweg 5"))
        ' Labels have no PerformClick, so the protected OnClick is raised through reflection.
        Dim klick = Sub(c As Control) GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
        Dim hilfe = Function(c As Func(Of Control)) As String
                        ' Hilfe is cleared before each click, so the value read afterwards comes
                        ' from this click. If a label set no text, Split on Nothing would throw
                        ' and fail the test.
                        H5PKonst.Hilfe = Nothing
                        Tu(Sub() klick(c()))
                        ' Only the text up to the first carriage return is compared.
                        Return H5PKonst.Hilfe.Split(ChrW(13))(0)
                    End Function
        Tu(Sub() F.HausMStart.MnuSichSich1.PerformClick())
        Assert.Equal("Hier stehen Ihre aktuellen Daten mit dem Datum der letzten Sicherung.", hilfe(Function() F.H5PSich1.LblListViewEchtObjNrHilfe))
        Assert.Equal("Bei jeder Sicherung wird ein neuer Ordner gebildet.", hilfe(Function() F.H5PSich1.LblSich1SichLw1Hilfe))
        Assert.Equal("Bei jeder Sicherung wird ein neuer Ordner gebildet.", hilfe(Function() F.H5PSich1.LblSich1SichObj1Hilfe))
        ' OK again answers the missing-backup-folder message.
        Tu(Sub() F.HausMStart.MnuSichSich2.PerformClick(), DialogResult.OK)
        Assert.Equal("Laufwerk für die Daten,", hilfe(Function() F.H5PSich2.LblSich2SichLwHilfe))
        Assert.Equal("Hier wählen Sie den Ordner mit den Daten zur Rücksicherung.", hilfe(Function() F.H5PSich2.LblListViewSichDirHilfe))
        Assert.Equal("Hier stehen Ihre aktuellen Daten,", hilfe(Function() F.H5PSich2.LblSich2EchtLw3Hilfe))
        ' Esc closes the restore form
        Tu(Sub() GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(F.H5PSich2, {New KeyPressEventArgs(ChrW(27))}))
        Assert.False(Hole(Function() F.H5PSich2.Visible))
        Tu(Sub() F.HausMStart.MnuStTestDatenCopy.PerformClick())
        Assert.Equal("Kopieren von links nach rechts", hilfe(Function() F.H5PTestdatenCopy.LblTestdatenCopyPfeilHilfe))
        Assert.Equal("Hier stehen Ihre Daten der echten Version.", hilfe(Function() F.H5PTestdatenCopy.LblTestdatenCopyEchtLw3Hilfe))
        Assert.Equal("Ordner der Testdaten:", hilfe(Function() F.H5PTestdatenCopy.LblTestdatenCopyTestLwHilfe))
        Tu(Sub() F.H5PTestdatenCopy.MnuTestdatenCopyEnde.PerformClick())
        Assert.False(Hole(Function() F.H5PTestdatenCopy.Visible))
    End Sub
End Class
