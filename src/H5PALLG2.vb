Imports System
Imports System.Object
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic
Imports System.Math

Partial Module H5PALLG2
#Region "Function Strings Nummer"
  Function FunAnz2N(ByRef HFunAnz1 As Short) As String
    ' Datum:   14.02.15
    'Bei Code-?
    ' Übergabe Zahl, Rückgabe 2 stellige Zahl mit führendem Leerzeichen
    ' FunKennung     : F1006
    ' Programmgruppe : Allgemein

77:
    Try
      FunAnz2N = Nothing
      Select Case HFunAnz1
        Case 0 To 9
          ' Str puts a blank before non-negative numbers, so 5 already gives " 5". For 42, Str
          ' gives " 42" and Right keeps "42".
          FunAnz2N = Str(HFunAnz1)
        Case 10 To 99
          FunAnz2N = Right(Str(HFunAnz1), 2)
        Case Else
          ' Anfassen 2 von 2
          FunAnz2N = New String("?"c, 2)
      End Select

      Exit Function
    Catch ex As Exception
      ' On any error the message is shown, FileClose without arguments closes every file opened
      ' with FileOpen, and End stops the program. Every routine in this module handles errors this
      ' way.
      HSubFehlerText1 = "Fehler in der Routine FunAnz2N !" & vbCrLf &
      "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
    ' von F1006   ' Rückgabe 2 stellige Zahl mit führendem Leerzeichen  ' FunAnz2N
  End Function

  Function FunAnz3N(ByRef HFunAnz1 As Short) As String
    ' Datum:   07.02.15
    'Bei Code-?
    ' Übergabe Zahl, Rückgabe 3 stellige Zahl mit führenden Leerzeichen
    ' FunKennung     : F1021
    ' Programmgruppe : Allgemein

77:
    Try
      FunAnz3N = Nothing
      Select Case HFunAnz1
        Case 0 To 9
          ' Str(5) is " 5", so one more blank makes "  5". Str(42) is already " 42", and Right
          ' trims Str(123) to "123".
          FunAnz3N = Space(1) & Str(HFunAnz1)
        Case 10 To 99
          FunAnz3N = Str(HFunAnz1)
        Case 100 To 999
          FunAnz3N = Right(Str(HFunAnz1), 3)
        Case Else
          ' Anfassen 3 von 3
          FunAnz3N = New String("?"c, 3)
      End Select

      Exit Function
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine FunAnz3N !" & vbCrLf &
                        "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
    ' von F1032  ' Rückgabe 3 stellige Zahl mit führenden Leerzeichen  ' FunAnz3N
  End Function

  Function FunAnzEhtNr12(ByRef HFunAnz1 As Short, ByRef HFunAnz2 As Short) As String
    ' Datum:   10.02.15
    ' Bei Code-CD
    ' Übergabe zwei Zahlen, Rückgabe 6 Zeichen mit ED-Nummer
    ' FunKennung     : F1130
    ' Programmgruppe : Allgemein

700:
    Try
      FunAnzEhtNr12 = Nothing
      Select Case HFunAnz1
        Case 0 To 9
          FunAnzEhtNr12 = Space(1) & Str(HFunAnz1)
        Case 10 To 99
          FunAnzEhtNr12 = Str(HFunAnz1)
        Case 100 To 999
          FunAnzEhtNr12 = Right(Str(HFunAnz1), 3)
        Case Else
      End Select
      ' For inputs in range the result is six characters, e.g. 12 and 3 give " 12/ 3".
      FunAnzEhtNr12 += "/"
      Select Case HFunAnz2
        Case 0 To 9
          ' Anfassen 2 von 2
          FunAnzEhtNr12 += Right(Str(HFunAnz2), 2)
        Case 10 To 99
          FunAnzEhtNr12 += Right(Str(HFunAnz2), 2)
        Case 100 To 999
        Case Else

      End Select
      Exit Function
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine FunAnzEhtNr12 !" & vbCrLf &
                        "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
    'von F1302  'Rückgabe 6 Zeichen mit ED-Nummer
  End Function

  Function FunDatei6Name(ByRef HDatei1 As Short) As String
    '  Datum:   25.11.08
    'Bei Code-?
    ' Übergabe Zahl, Rückgabe Wohnung-Datei-Name-6."Name"
    ' FunKennung     : F1391
    ' Programmgruppe : Allgemein
400:
    Try
      ' Mid from position 2 skips the blank Str puts in front, so 7 becomes "007".
      Dim HDateiStr As String = Str(HDatei1)
      Select Case HDatei1
        Case 1 To 9
          HDatei36 = "00" & Mid(HDateiStr, 2, 1)
        Case 10 To 99
          HDatei36 = "0" & Mid(HDateiStr, 2, 2)
        Case 100 To 999
          HDatei36 = Mid(HDateiStr, 2, 3)
      End Select

450:
      HDatei36 = "H6D" & HDatei36 & "."
      FunDatei6Name = HDatei36
      Exit Function
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine FunDatei6Name !" & vbCrLf &
                        "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
  End Function

  Function FunNumDru22(ByRef HNumD As Decimal) As String
    ' Datum:   19.05.12
    ' Bei Code-?
    ' Übergabe zwei stellige Zahl, Rückgabe 5 Zeichen
    '  mit führendem Leerzeichen, wenn Zahl positiv
    ' FunKennung     : F1394
    ' Programmgruppe : Allgemein

320:
    Try
      If HNumD < -99.99D Or HNumD > 99.99D Then
        FunNumDru22 = New String("?"c, 5)
        ' Exit Try jumps past End Try, so the function returns the filler set here.
        Exit Try
      End If
330:
      FunNumDru22 = Format(HNumD, "#0.00 ;-#0.00 ")
      ' Positive values carry a trailing blank in place of a sign. 5.5 gives "5.50 " and gets one
      ' leading blank to reach six; two-digit and negative values already have six or more.
      If Len(FunNumDru22) < 6 Then FunNumDru22 = Space(1) & FunNumDru22
      Exit Function
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine FunNumDru22 !" & vbCrLf &
                        "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
  End Function

  Function FunNumDru72(ByRef HNumD As Decimal) As String
    ' Datum:   09.03.14
    ' Bei Code-?
    ' Übergabe Zahl, Rückgabe 13 Zeichen
    '  mit führenden Leerzeichen
    ' FunKennung     : F1771
    ' Programmgruppe : Allgemein
    Try
230:
      If HNumD < -9999999.99D Or HNumD > 9999999.99D Then
        FunNumDru72 = New String("?"c, 13)
        Exit Try
      End If
      If HNumD <> 0 Then
        FunNumDru72 = Format(HNumD, "#,###,##0.00 ;-#,###,##0.00 ")
      Else
        FunNumDru72 = Format(HNumD, "#,###,##0.00 ;")
      End If


      ' Padding only lengthens. 0 gives "0.00 " plus eight leading blanks, while -1,000,000.00
      ' formats to fourteen characters and is left as is.
      If Len(FunNumDru72) < 13 Then
        FunNumDru72 = Space(13 - Len(FunNumDru72)) & FunNumDru72
      End If

      Exit Function
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine FunNumDru72 !" & vbCrLf &
                        "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
  End Function
#End Region

#Region " Function / Sub Nummer"
  Sub SubSortBetrAb(ByVal HSortBetrAb)
    '  Datum:   27.11.08
    ' Bei Code-?
    ' Vorgabe negatives Betrag aufrunden,
    '  wird abs. größer
    ' Funktion hinzufügen :HMaxBetrAb nicht übersteigen,
    '  da sonst Sortierung nicht funktioniert
    ' SubKennung     : S1391
    'Programmgruppe Text
60:
    Try
      Dim HBasis As Decimal = 0
      Dim HSortBetrAbDru As Decimal = 0
      ' The parameter has no type, so Math.Round is bound at run time. It rounds halves to even,
      ' so 0.125 becomes 0.12.
      HSortBetrAb = Math.Round(HSortBetrAb, 2)
70:
      ' Positive amounts map to 30,000,000 minus the amount and negatives to 40,000,000 plus the
      ' absolute value. For example, 150.25 gives 29999849.75 and -150.25 gives 40000150.25.
      ' Ascending keys therefore list amounts in descending order, positives first.
      If HSortBetrAb >= 0 Then
        HBasis = 30000000
        HSortBetrAbDru = HBasis - HSortBetrAb
        ' The key is not returned; it is left in H5PKonst.HSortBetrAusgabeStr for the caller to
        ' read before the next call.
        H5PKonst.HSortBetrAusgabeStr = HSortBetrAbDru.ToString
      End If

80:
      ' Keys sort as text in numeric order only while each has eight integer digits. That holds
      ' for positive amounts up to 20,000,000 and negative ones above -60,000,000.
      If HSortBetrAb < 0 Then
        HBasis = 40000000
        HSortBetrAbDru = HBasis - HSortBetrAb
        H5PKonst.HSortBetrAusgabeStr = HSortBetrAbDru.ToString
      End If
      Exit Sub
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine SubSortBetrAb !" & vbCrLf &
                          "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
    ' von S1391    ' SubSortBetrAb
  End Sub

  Sub SubSortBetrAuf(ByVal HSortBetrAuf)
    ' Datum:   27.11.08
    ' Bei Code-?
    ' Vorgabe positives Betrag aufrunden,
    '  wird abs. größer
    ' Funktion hinzufügen :HMaxBetrAuf nicht übersteigen,
    '  da sonst Sortierung nicht funktioniert
    ' SubKennung     : S
    'Programmgruppe Text
60:
    Try
      Dim HBasis As Decimal = 0
      Dim HSortBetrAufDru As Decimal = 0
      HSortBetrAuf = Math.Round(HSortBetrAuf, 2)
70:
      ' Positives map to 30,000,000 plus the amount and negatives to 20,000,000 minus the absolute
      ' value. For example, 150.25 gives 30000150.25 and -150.25 gives 19999849.75. Ascending keys
      ' therefore list amounts in ascending order, negatives first.
      If HSortBetrAuf >= 0 Then

        HBasis = 30000000
        HSortBetrAufDru = HBasis + HSortBetrAuf
        H5PKonst.HSortBetrAusgabeStr = HSortBetrAufDru.ToString
      End If

80:
      ' Keys keep eight integer digits, and so sort as text in numeric order, only for negative
      ' amounts down to -10,000,000 and positive ones below 70,000,000.
      If HSortBetrAuf < 0 Then
        HBasis = 20000000

        HSortBetrAufDru = HBasis + HSortBetrAuf

        H5PKonst.HSortBetrAusgabeStr = HSortBetrAufDru.ToString
      End If
      Exit Sub
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine SubSortBetrAuf !" & vbCrLf &
                          "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
    ' von S    ' SubSortBetrAuf
  End Sub

  Function FunNumDru60(ByRef HNumI As Integer) As String
    ' Datum:   24.02.11
    ' Bei Code-?
    ' Übergabe Zahl, Rückgabe 8 Zeichen
    '  mit führenden Leerzeichen,
    '  wenn > 999999 Strich ?
    ' FunKennung     : F1870´Programmgruppe : Allgemein
23:
30:
    Try
      If HNumI < -999999 Or HNumI > 999999 Then
        ' This filler is eight characters, the same width as in-range results, e.g. 42 gives
        ' "     42 ".
        FunNumDru60 = New String("?"c, 8)
        Exit Try
      End If
      FunNumDru60 = Format(HNumI, "#####0 ;-#####0 ")

      FunNumDru60 = Space(8 - Len(FunNumDru60)) & FunNumDru60
      ' => +999999 => _+999999
      ' => -999999 => _-999999
      Exit Function
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine FunNumDru60 !" & vbCrLf &
        "Fehlerzeile = " & Err.Erl

      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
  End Function

  Function FunNumDru73(ByRef HNumD As Decimal) As String
    ' Datum:   09.03.14
    'Bei Code-?
    ' Übergabe Zahl, Rückgabe 13 Zeichen
    '  mit führenden Leerzeichen
    ' FunKennung     : F1852
    ' Programmgruppe : Allgemein
210:
    Try
      If HNumD < -9999999.999D Or HNumD > 9999999.999D Then
        FunNumDru73 = New String("?"c, 13)
        Exit Try
      End If
220:
      FunNumDru73 = Format(HNumD, "####,##0.000 ;-####,##0.000 ")
      ' 999,999.999 gives twelve characters and gets one blank; 1,000,000.000 gives fourteen and
      ' stays unpadded.
      If Len(FunNumDru73) < 13 Then
        FunNumDru73 = Space(13 - Len(FunNumDru73)) & FunNumDru73
      End If
      Exit Function
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine FunNumDru73 !" & vbCrLf &
                        "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
  End Function
#End Region

#Region " Sub / Function Forms"
  Sub SubMeTextProgBezAnw()
    ' Datum:18.11.08
    'Bei Code-?
    'Ermittlung des Textes Meldung Linie,
    '   Meldezeile und Titel  ProgBez
    ' von der Eigentümer Auswahl
    '  besitzen in der Liste SKZ und Nr und zeigen auf den Satz
    ' SubKennung :     S
    Try
10:
      ' Each pass overwrites LVItemAnwNr and the text, so with several selected items the last one
      ' wins. With none selected, both keep their earlier values.
      For Each Eigt As ListViewItem In HausMStart.ListViewAnwNr.SelectedItems
        HausMStart.LVItemAnwNr = Eigt

20:
        ' SubItems(2) needs at least three columns on the item; otherwise the error handler below
        ' ends the program.
        HMeTextProgBezAnw = HProgBez & Space(3) & HausMStart.LVItemAnwNr.SubItems(2).Text
      Next
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine SubMeTextProgBezAnw() !" & vbCrLf &
                           "Fehlerzeile = " & Err.Erl

      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
    ' von S  Ermittlung des Textes Meldung Linie, Meldezeile und Titel  ProgBez ' SubMeTextProgBezAnw
  End Sub

#End Region

#Region "Routinen zur neuen Datei H6DAnw"
  Sub SubAnwForm()
    ' Datum:   09.09.2013
    ' Bei Code-?
    ' Füllen H6DAnw
    ' SubKennung     : S5963
    ' Programmgruppe : Text und Verwaltung
100:
    Try
      HAnwName1 = Space(40)
      HAnwName2 = Space(40)
      HAnwPLZ = Space(5)
      HAnwOrt = Space(30)
      HAnwStr = Space(35)
      HAnwTel = Space(35)
      ' Padded to eight characters so it has the width of "Betriebs" and passes the exact
      ' comparison in SubAnwGetH.
      HAnwBkNk = "Neben   "
      HAnwEMail = Space(40)
      HAnwDruBriefbogen = False
      HAnwDruZeitJN = False
      HAnwName3 = Space(40)
      HAnwName4 = Space(40)
      ' These widths add up to 40+40+5+30+35+35+8+40+40+40+678 = 991 characters. Together with the
      ' key and the two flags they must fit the 1000-byte record opened in SubAnwOpen.
      HAnwFrei1 = Space(678)
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine SubAnwForm !" & vbCrLf &
                        "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
  End Sub

  Sub SubAnwGetH()
    ' Datum:   03.03.2014
    ' Bei Code-?
    ' Vorgabe      : Feld DNr6Anw offen
    '  und Satz zum aktuellen Satz geholt
    ' Satz gelesen und Inhalt in Satz H6DAnwSatz
    '   uebertragen
    ' SubKennung     : S5964
    ' Programmgruppe : Hausmanager Datenverwaltung
100:
    Try
      ' Only record 1 is used. DNr6Anw must already be open through SubAnwOpen.
      FileGet(DNr6Anw, H6DAnwSatz, 1)
      HAnwSKZ = H6DAnwSatz.AnwSKZ
      HAnwName1 = H6DAnwSatz.AnwName1
      HAnwName2 = H6DAnwSatz.AnwName2
      HAnwPLZ = H6DAnwSatz.AnwPLZ
      HAnwOrt = H6DAnwSatz.AnwOrt
      HAnwStr = H6DAnwSatz.AnwStr
      HAnwTel = H6DAnwSatz.AnwTel
      HAnwBkNk = H6DAnwSatz.AnwBkNk
      ' The comparison is exact, trailing blanks included. Any other stored value, such as a blank
      ' record, falls back to "Neben   ".
      If HAnwBkNk <> "Neben   " And HAnwBkNk <> "Betriebs" Then
        HAnwBkNk = "Neben   "
      End If
      HAnwEMail = H6DAnwSatz.AnwEMail
      HAnwDruBriefbogen = H6DAnwSatz.AnwDruBriefbogen
      HAnwDruZeitJN = H6DAnwSatz.AnwDruZeitJN
      HAnwName3 = H6DAnwSatz.AnwName3
      HAnwName4 = H6DAnwSatz.AnwName4
      HAnwFrei1 = H6DAnwSatz.AnwFrei1
      Dim HBkOderNkStr1 As String = Left(HAnwBkNk, 1)
      Select Case HBkOderNkStr1
        Case "B"
          HTextBkOderNk7St = "Betr.K."
          HTextBkOderNk2St = "BK"
          HTextBkOderNKvoll = "Betriebskosten"
        Case Else
          HTextBkOderNk7St = "Nebenk."

          HTextBkOderNk2St = "NK"
          HTextBkOderNKvoll = "Nebenkosten"
      End Select

    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine SubAnwGetH !" & vbCrLf &
                        "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
  End Sub

  Sub SubAnwOpen() 'Routine öffnet die Objektdatei
    'Datum 14.01.2014
    ' Bei Code-?
    'Vorgabe H6AnwNr und H5AnwSKZ
    'Bilden HDatei1 = H6AnwNr
    '   wenn not ok, dann Fehler HAnwNr
    'Bilden HDatei36 = FunDatei6Name(ref HDatei1)
    '   wenn not ok, dann Fehler Datei6Name
    'Suchen nächste freie Dateinummer DNr6Anw
    'Öffnen DNr6Anw Random mit Länge 1000
    'SubKennung     : S6163
    'Programmgruppe Text Verwaltung
100:
    Try
      ' Bilden HDatei1 = H6AnwNr
      If H6AnwNr < 1 Or H6AnwNr > 99 Then
        ' Only 1 to 99 are accepted; otherwise a message is shown and the Sub returns without
        ' opening a file.
        MsgBox(" Fehler im Feld H6AnwNr in der Vorgabe " & "zur Routine SubAnwOpen !")
        Exit Try
      End If
      ' Bilden HDatei36 = FunDatei6Name(ref HDatei1)
      'Bilden Eigentümer - Dateiname-6.Ext für Tabelle H6DAnwM
      '  aus Nummer
      HDatei1 = H6AnwNr
      ' FunDatei6Name also leaves its result in HDatei36, which the FileOpen below reads. For 7
      ' that is "H6D007.", so Mid from position 4 gives "007" and the file opened is H6DANWM.007
      ' with 1000-byte records.
      HDatei36 = FunDatei6Name(HDatei1)
      ' Suchen nächste freie Dateinummer DNr6Anw
      DNr6Anw = FreeFile()
      ' Öffnen DNr6Anw Random mit Länge 1000
      FileOpen(DNr6Anw, HausMDatenLw & _
               "H6DANWM." & Mid(HDatei36, 4, 3), _
                 OpenMode.Random, OpenAccess.ReadWrite, _
                     OpenShare.Default, 1000)
      Exit Sub
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine SubAnwOpen !" & vbCrLf &
                     "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
    ' von S  ' Routine öffnet die Objektdatei  ' SubAnwOpen
  End Sub

  Sub SubAnwPutH()
    '  Datum:   09.09.2013
    ' Bei Code-?
    ' Vorgabe   : Feld DNr6Anw offen
    '   H6AnwDruZeitJN   = Drucken Zeitspalte  = J oder N
    '   H6AnwBrief       = Briefbogen   S oder N
    ' und Satz zum aktuellen Satz geholt
    ' Sätze übertragen
    'SubKennung     : S6016
    'Programmgruppe Text Verwaltung
100:
    Try
      ' Füllen Satz H6DAnw lt. Vorgabe mit Inhalten
      H6DAnwSatz.AnwSKZ = "ANW61"
      H6DAnwSatz.AnwName1 = HAnwName1
      H6DAnwSatz.AnwName2 = HAnwName2
      H6DAnwSatz.AnwStr = HAnwStr
      H6DAnwSatz.AnwPLZ = HAnwPLZ
      H6DAnwSatz.AnwOrt = HAnwOrt
      H6DAnwSatz.AnwTel = HAnwTel
      H6DAnwSatz.AnwBkNk = HAnwBkNk
      H6DAnwSatz.AnwEMail = HAnwEMail
      H6DAnwSatz.AnwDruBriefbogen = HAnwDruBriefbogen
      H6DAnwSatz.AnwDruZeitJN = HAnwDruZeitJN
      H6DAnwSatz.AnwName3 = HAnwName3
      H6DAnwSatz.AnwName4 = HAnwName4
      H6DAnwSatz.AnwFrei1 = HAnwFrei1
      ' Overwrites record 1 in place.
      FilePut(DNr6Anw, H6DAnwSatz, 1)
      Exit Sub
    Catch ex As Exception
      HSubFehlerText1 = "Fehler in der Routine SubAnwPutH !" & vbCrLf &
                          "Fehlerzeile = " & Err.Erl
      SubFehlerMeldung()
      ' Fehlermeldung
      FileClose()
      End
    End Try
    ' SubAnwPutH
  End Sub
#End Region

End Module
