' Opens the EHT random-access file for object number H6ObjNr and keeps its handle in DNr6Eht.
Imports System.Math
Imports System.Windows.Forms

Partial Module H5PALLG2

    Public Sub SubEhtOpen()
130:
        Try
            ' Out-of-range numbers return without opening anything, leaving DNr6Eht unchanged.
            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                MsgBox("Haus Nr. von 1 - 999 !" & vbCrLf &
                       "Fehler in der Routine SubEhtOpen !", vbCritical, HProgBez)
                Exit Sub
            End If

            HDatei1 = H6ObjNr
            HDatei36 = FunDatei6Name(HDatei1)
            DNr6Eht = FreeFile()
            ' Each record is 10000 bytes.
            FileOpen(DNr6Eht, HausMDatenLw & HDatei36 & "EHT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Default, 10000)

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine SubEhtOpen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            ' Any failure closes all open files and ends the program.
            FileClose()
            End
        End Try
    End Sub

End Module
