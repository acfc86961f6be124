Imports System.Reflection

''' <summary>Seite einrichten of every form with a print job (the printer is the CUPS PDF stand-in).</summary>
Public Class DruckenTests

    <Fact>
    Public Sub SeiteEinrichtenSpeichertDieRaenderInH6DSYSM()
        ' Each form in the dictionary is opened from the main menu and its Seite einrichten item
        ' is clicked. The left margin is then read back from H6DSYSM.
        Starten(AddressOf HauptfensterTests.Daten)
        Dim formen As New Dictionary(Of String, String) From {
            {"MnuBuchLoe", "H5PBuLoe"}, {"MnuStObj", "H5PObj1"}, {"MnuStVKto", "H5PVKto1"}, {"MnuStEht", "H5PEht1"},
            {"MnuStAnz", "H5PAnzSt"}, {"MnuStTermigO", "H5PTermigO"}, {"MnuJourAlle", "H5PJourAlle"},
            {"MnuJourHaus", "H5PJourHaus"}, {"MnuAusEinz", "H5PEinz"}, {"MnuAusObjAu", "H5PObjAu"},
            {"MnuAusEinUeb", "H5PEinUeb"}, {"MnuAusVorSt", "H5PVorSt"}, {"MnuAusMwSt", "H5PMwSt"}, {"MnuAbrManA", "H5PManA"}}
        ' The margin grows by 1 mm per form, from 21 to 34 mm over the 14 forms, so each check
        ' sees a value only that form's save could have written.
        Dim rand = 20
        For Each ziel In formen
            rand += 1
            ' A fixed copy of this round's value for the lambdas.
            Dim mm = rand
            ' Up to two questions on opening are answered No.
            Tu(Sub() HauptfensterTests.Menue(ziel.Key).PerformClick(), DialogResult.No, DialogResult.No)
            Dim meldungen = TuMit(Sub()
                                      Dim form = Application.OpenForms.Cast(Of Form).First(Function(fo) fo.Name = ziel.Value)
                                      CType(form.GetType().GetProperty("SeiteEinrichten", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), ToolStripMenuItem).PerformClick()
                                  End Sub,
                                  Function(dlg)
                                      Dim psd = TryCast(dlg.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(dlg), PageSetupDialog)
                                      If psd Is Nothing Then Return False
                                      ' PageSettings margins are in hundredths of an inch, so 21
                                      ' mm becomes CInt(82.68) = 83.
                                      psd.PageSettings.Margins.Left = CInt(mm / 0.254)
                                      dlg.DialogResult = DialogResult.OK
                                      Return True
                                  End Function)
            Assert.Empty(meldungen)
            Tu(Sub()
                   SubSys6Open()
                   SubSys6GetH()
                   DateienSchliessen()
               End Sub)
            ' Read back, 83 hundredths are 21.08 mm, which rounds to the 21 set.
            Assert.True(mm = Math.Round(H5PKonst.HSysDruRandLinks), ziel.Value & " " & H5PKonst.HSysDruRandLinks)
            HauptfensterTests.NurHauptfenster()
        Next
    End Sub
End Class
