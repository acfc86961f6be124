Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

''' <summary>
''' The settlement of one tenant: the cost lines per account, the closing lines and the payments.
''' SubAbr4Woh1 calls these routines after it read the tenant record (HEht* fields), the tenant's
''' days and person-days from the list row LVItemEhtNr and the advance payments HWEinMNkHz.
''' </summary>
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One line per account with expenses in the period. The tenant's amount is the account's
    ''' expenses (TVKtoAbr2, summed by H5PAbr1) times the tenant's units of the account's key over
    ''' the house's units; for keys of the flat (Wohnungen, Garagen, QM, Nutzfläche, Prozentsätze,
    ''' Zusatzdaten, Stellplätze) it is weighted by the tenant's days over the period's days.
    ''' Person keys use person-days and meter keys the consumption, so they need no weighting.
    ''' Accounts of type 27 take the amounts that H5PManA saved in the tenant record.
    ''' </summary>
    Private Sub SubAbr4AbrZeilen()
        Dim HAusgaben As Decimal    'Ausgaben des Kontos im Abrechnungszeitraum
        Dim HBasis As Decimal       'Einheiten des Hauses zum Verteilungsschlüssel
        Dim HAnteil As Decimal      'Einheiten des Mieters
        Dim HBetrag As Decimal      'Anteil des Mieters in EUR
        Dim HTageJN As Boolean      'True = nach Tagen gewichten

10:
        Try
            HWSu1 = 0                   'Summe der Beträge des Mieters
            HWSu2 = 0                   'Summe der Vorsteuer des Mieters
            ' The heading names the tenant from sub-item 5 of the tenant's row, the same cell the
            ' overlay lists show as the tenant's name, and states the tenant's own period and days
            ' rather than the house period.
            LblListViewNKAbr.Text = HTextBkOderNKvoll & "abrechnung für " & VB.Trim(LVItemEhtNr.SubItems(5).Text) &
                " vom " & HWohAbrVonDatumString & " bis " & HWohAbrBisDatumString & " (" & HWohAbrTT & " Tage)"

            ' ZVKto1 is a shared field, not a local counter: SubAbr4ManAWerte reads it to pick the
            ' stored amounts of the current account, so the loop must keep using this field.
            ' Accounts whose TVKto51 entry is False get no line and add nothing to the totals.
            For ZVKto1 = 1 To 99
                If TVKto51(ZVKto1) = False Then Continue For
                ' Every per-account value is reset before the key is evaluated, so a value from
                ' the previous account cannot leak into this line. This matters most for Hilf1VSt,
                ' a shared field that SubAbr4ManAWerte also writes. HTageJN starts True and only
                ' the person and meter keys clear it.
                HVKtoVer = TVKtoVer(ZVKto1)
                HAusgaben = TVKtoAbr2(ZVKto1, 1)
                HBasis = 0
                HAnteil = 0
                HBetrag = 0
                Hilf1VSt = 0
                HTageJN = True
20:
                ' The key type decides which house units (HBasis) and tenant units (HAnteil) are
                ' compared. For key 3, for example, a 60 m² flat in a 240 m² house gets a quarter
                ' of the expenses before any weighting by days.
                Select Case HVKtoVer
                    Case 1 : HBasis = HObjEhtAnz : HAnteil = HEhtEhtAnz
                    Case 2 : HBasis = HObjGarAnz : HAnteil = HEhtGarAnz
                    Case 3 : HBasis = HObjQM : HAnteil = HEhtQM
                    Case 4 : HBasis = HObjNFl : HAnteil = HEhtNFl
                    Case 5
                        ' Person-days are days times persons, summed over the three sub-periods a,
                        ' b and c. For example, 365 days with 2 persons plus 0 days with 1 person
                        ' gives 730. HBasis is the house total of the same figure, which already
                        ' reflects the time lived, so no day weighting follows.
                        HBasis = HEhtSuPers1TT
                        HAnteil = HEhtPers1aTT * HEhtPers1aAnz + HEhtPers1bTT * HEhtPers1bAnz + HEhtPers1cTT * HEhtPers1cAnz
                        HTageJN = False
                    Case 6
                        HBasis = HEhtSuPers2TT
                        HAnteil = HEhtPers2aTT * HEhtPers2aAnz + HEhtPers2bTT * HEhtPers2bAnz + HEhtPers2cTT * HEhtPers2cAnz
                        HTageJN = False
                    Case 7
                        HBasis = HEhtSuPers3TT
                        HAnteil = HEhtPers3aTT * HEhtPers3aAnz + HEhtPers3bTT * HEhtPers3bAnz + HEhtPers3cTT * HEhtPers3cAnz
                        HTageJN = False
                    Case 8 : HBasis = HEhtSuProz1 : HAnteil = HEhtProz1
                    Case 9 : HBasis = HEhtSuProz2 : HAnteil = HEhtProz2
                    Case 15 : HBasis = HObjZus1 : HAnteil = HEhtZus1
                    Case 16 : HBasis = HObjZus2 : HAnteil = HEhtZus2
                    Case 17 : HBasis = HObjZus3 : HAnteil = HEhtZus3
                    Case 18 : HBasis = HObjZus4 : HAnteil = HEhtZus4
                    Case 19 : HBasis = HObjZus5 : HAnteil = HEhtZus5
                    Case 20 : HBasis = HObjZus6 : HAnteil = HEhtZus6
                    Case 21 : HBasis = HObjZus7 : HAnteil = HEhtZus7
                    Case 22
                        ' Meter keys compare consumption as end reading minus start reading for
                        ' both the tenant and the house. A tenant reading from 100 to 160 in a
                        ' house total of 400 to 700 gets 60/300 of the expenses.
                        HBasis = HEhtSuZ1End - HEhtSuZ1Anf : HAnteil = HEhtZ1End - HEhtZ1Anf : HTageJN = False
                    Case 23
                        HBasis = HEhtSuZ2End - HEhtSuZ2Anf : HAnteil = HEhtZ2End - HEhtZ2Anf : HTageJN = False
                    Case 24
                        HBasis = HEhtSuZ3End - HEhtSuZ3Anf : HAnteil = HEhtZ3End - HEhtZ3Anf : HTageJN = False
                    Case 25
                        HBasis = HEhtSuZ4End - HEhtSuZ4Anf : HAnteil = HEhtZ4End - HEhtZ4Anf : HTageJN = False
                    Case 26
                        HBasis = HEhtSuZ5End - HEhtSuZ5Anf : HAnteil = HEhtZ5End - HEhtZ5Anf : HTageJN = False
                    Case 27
                        'manuelle Aufteilung: Beträge aus H5PManA im Mietersatz
                        SubAbr4ManAWerte(HBetrag)
                        If HAusgaben = 0 And HBetrag = 0 Then Continue For
                    Case 28 : HBasis = HObjStpAnz : HAnteil = HEhtStpAnz
                    Case 61
                        ' Group keys add the consumption of three meters (here 1, 2 and 3) and
                        ' compare it with the house total that is kept for the same group.
                        HBasis = HEhtSuZ123End - HEhtSuZ123Anf
                        HAnteil = HEhtZ1End + HEhtZ2End + HEhtZ3End - HEhtZ1Anf - HEhtZ2Anf - HEhtZ3Anf
                        HTageJN = False
                    Case 62
                        HBasis = HEhtSuZ234End - HEhtSuZ234Anf
                        HAnteil = HEhtZ2End + HEhtZ3End + HEhtZ4End - HEhtZ2Anf - HEhtZ3Anf - HEhtZ4Anf
                        HTageJN = False
                    Case 63
                        HBasis = HEhtSuZ345End - HEhtSuZ345Anf
                        HAnteil = HEhtZ3End + HEhtZ4End + HEhtZ5End - HEhtZ3Anf - HEhtZ4Anf - HEhtZ5Anf
                        HTageJN = False
                    ' Any key type not listed, not only 31, 32 and 40, skips the account without a
                    ' line. FunAbr4KostenKonto lists the same handled types, so the two lists must
                    ' be changed together.
                    Case Else
                        '31, 32 = Zahlungen der Mieter, 40 = ohne Aufteilung
                        Continue For
                End Select
30:
                ' Type 27 amounts bypass the zero-expenses check, the key ratio, the day weighting
                ' and the rounding, and are shown exactly as stored.
                If HVKtoVer <> 27 Then
                    ' Without expenses an account produces no line, even when the tenant has units
                    ' of the key.
                    If HAusgaben = 0 Then Continue For
                    ' A key without house units distributes nothing; the line shows Basis 0.
                    If HBasis <> 0 Then
                        ' The VAT share uses the same ratio applied to the account's VAT in column
                        ' 2 of TVKtoAbr2, so gross amount and VAT stay proportional.
                        HBetrag = HAusgaben * HAnteil / HBasis
                        Hilf1VSt = TVKtoAbr2(ZVKto1, 2) * HAnteil / HBasis
                        ' The HObjAbrTT > 0 check avoids a division by zero. When the period's
                        ' days are 0, the unweighted share is used.
                        If HTageJN = True And HObjAbrTT > 0 Then
                            ' For example, 1200.00 of expenses at 60/240 m² gives 300.00. A tenant
                            ' with 182 of 365 days then gets 300 × 182 / 365 = 149.589…, which
                            ' becomes 149.59 after rounding.
                            HBetrag = HBetrag * HWohAbrTT / HObjAbrTT
                            Hilf1VSt = Hilf1VSt * HWohAbrTT / HObjAbrTT
                        End If
                    End If
                    ' Math.Round on a Decimal rounds a midpoint to the even cent, so 0.125 becomes
                    ' 0.12 and 0.135 becomes 0.14. Because each tenant's share is rounded
                    ' separately, the shares of all tenants can differ from the expenses by a few
                    ' cents; the control lists show this as Differenz.
                    HBetrag = Math.Round(HBetrag, 2)
                    Hilf1VSt = Math.Round(Hilf1VSt, 2)
                End If
                ' The VAT column holds amounts only for commercial tenants.
                If HEhtMGewerbeMwStJN = False Then Hilf1VSt = 0
40:
                ' Column 0 must equal the account's short name (trimmed): the labour shares
                ' find their cost line by it. Column 6 is read back as a number.
                LVItemNKAbr = ListViewNKAbr.Items.Add(VB.Trim(TVKtoKurz(ZVKto1)))
                ' The columns of a cost line are: 0 short name, 1 expenses, 2 house units, 3 key
                ' name, 4 tenant units, 5 days, 6 amount, 7 VAT. SubAbr4AbschlussZeile places its
                ' amount and VAT in columns 6 and 7 to match.
                HNumD = HAusgaben
                LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
                ' For manual amounts no key was applied, so the house-units and tenant-units cells
                ' stay empty instead of showing 0.
                If HVKtoVer = 27 Then
                    LVItemNKAbr.SubItems.Add(vbNullString)
                Else
                    HNumD = HBasis
                    LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
                End If
                HTextTK8 = VB.Trim(TVerTK8(HVKtoVer))
                LVItemNKAbr.SubItems.Add(HTextTK8)
                If HVKtoVer = 27 Then
                    LVItemNKAbr.SubItems.Add(vbNullString)
                Else
                    HNumD = HAnteil
                    LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
                End If
                ' Every line shows the tenant's days, including person and meter lines, whose
                ' amounts were not weighted by days.
                HFunAnz1 = HWohAbrTT
                LVItemNKAbr.SubItems.Add(FunAnz3N(HFunAnz1))
                HNumD = HBetrag
                LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
                If HEhtMGewerbeMwStJN = True Then
                    HNumD = Hilf1VSt
                    LVItemNKAbr.SubItems.Add(FunNumDru72(HNumD))
                Else
                    LVItemNKAbr.SubItems.Add(vbNullString)
                End If

                ' The tenant's totals include manual amounts and lines with house units of 0,
                ' which add 0. SubAbr4Abschluss reads HWSu1 and HWSu2, so it must run after this
                ' routine for the same tenant.
                HWSu1 = HWSu1 + HBetrag
                HWSu2 = HWSu2 + Hilf1VSt
50:
                'Auswertetabelle für die Kontrolle der Aufteilungen (SubAbr4InternAlle)
                If HAbr4InternAlleJN = True Then
                    ' The first index is the row's position in ListViewEhtNr; SubAbr4InternAlle
                    ' sizes the array to the list's row count before it selects the rows. Columns
                    ' 2 and 3 of TVKtoEht accumulate over all tenants in one run.
                    TEhtVKtoBetrag(LVItemEhtNr.Index, ZVKto1) = HBetrag
                    TVKtoEht(ZVKto1, 2) = TVKtoEht(ZVKto1, 2) + HBetrag
                    TVKtoEht(ZVKto1, 3) = TVKtoEht(ZVKto1, 3) + Hilf1VSt
                End If
            Next ZVKto1

            ' 31 = Eht Anteil Ausgaben
            HNumD = HWSu1
            ' SubAbr4ZusListeAbrErgebnisse parses this text back with FunAbr4Betrag, so the cell
            ' must keep a form that IsNumeric accepts.
            LVItemEhtNr.SubItems(31).Text = FunNumDru72(HNumD)

        Catch ex As Exception
            ' Err.Erl returns the last numeric line label passed (10, 20, 30 …), which shows the
            ' stage that failed. After the message all files are closed and End stops the whole
            ' program, so no caller continues with partial results.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4AbrZeilen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The amounts of account ZVKto1 that H5PManA saved in the tenant record (gross into HBetrag,
    ''' VAT into Hilf1VSt).
    ''' </summary>
    Private Sub SubAbr4ManAWerte(ByRef HBetrag As Decimal)
        ' Both outputs start at zero, so an account number outside 1 to 99 yields zero amounts.
        ' Hilf1VSt is a shared field that is written here directly, not passed as a parameter.
        HBetrag = 0
        Hilf1VSt = 0
        ' The case is chosen by the shared ZVKto1, not by a parameter; the caller must set it to
        ' the current account before the call.
        Select Case ZVKto1
            Case 1 : HBetrag = HEhtManAAbrB01 : Hilf1VSt = HEhtManAAbrV01
            Case 2 : HBetrag = HEhtManAAbrB02 : Hilf1VSt = HEhtManAAbrV02
            Case 3 : HBetrag = HEhtManAAbrB03 : Hilf1VSt = HEhtManAAbrV03
            Case 4 : HBetrag = HEhtManAAbrB04 : Hilf1VSt = HEhtManAAbrV04
            Case 5 : HBetrag = HEhtManAAbrB05 : Hilf1VSt = HEhtManAAbrV05
            Case 6 : HBetrag = HEhtManAAbrB06 : Hilf1VSt = HEhtManAAbrV06
            Case 7 : HBetrag = HEhtManAAbrB07 : Hilf1VSt = HEhtManAAbrV07
            Case 8 : HBetrag = HEhtManAAbrB08 : Hilf1VSt = HEhtManAAbrV08
            Case 9 : HBetrag = HEhtManAAbrB09 : Hilf1VSt = HEhtManAAbrV09
            Case 10 : HBetrag = HEhtManAAbrB10 : Hilf1VSt = HEhtManAAbrV10
            Case 11 : HBetrag = HEhtManAAbrB11 : Hilf1VSt = HEhtManAAbrV11
            Case 12 : HBetrag = HEhtManAAbrB12 : Hilf1VSt = HEhtManAAbrV12
            Case 13 : HBetrag = HEhtManAAbrB13 : Hilf1VSt = HEhtManAAbrV13
            Case 14 : HBetrag = HEhtManAAbrB14 : Hilf1VSt = HEhtManAAbrV14
            Case 15 : HBetrag = HEhtManAAbrB15 : Hilf1VSt = HEhtManAAbrV15
            Case 16 : HBetrag = HEhtManAAbrB16 : Hilf1VSt = HEhtManAAbrV16
            Case 17 : HBetrag = HEhtManAAbrB17 : Hilf1VSt = HEhtManAAbrV17
            Case 18 : HBetrag = HEhtManAAbrB18 : Hilf1VSt = HEhtManAAbrV18
            Case 19 : HBetrag = HEhtManAAbrB19 : Hilf1VSt = HEhtManAAbrV19
            Case 20 : HBetrag = HEhtManAAbrB20 : Hilf1VSt = HEhtManAAbrV20
            Case 21 : HBetrag = HEhtManAAbrB21 : Hilf1VSt = HEhtManAAbrV21
            Case 22 : HBetrag = HEhtManAAbrB22 : Hilf1VSt = HEhtManAAbrV22
            Case 23 : HBetrag = HEhtManAAbrB23 : Hilf1VSt = HEhtManAAbrV23
            Case 24 : HBetrag = HEhtManAAbrB24 : Hilf1VSt = HEhtManAAbrV24
            Case 25 : HBetrag = HEhtManAAbrB25 : Hilf1VSt = HEhtManAAbrV25
            Case 26 : HBetrag = HEhtManAAbrB26 : Hilf1VSt = HEhtManAAbrV26
            Case 27 : HBetrag = HEhtManAAbrB27 : Hilf1VSt = HEhtManAAbrV27
            Case 28 : HBetrag = HEhtManAAbrB28 : Hilf1VSt = HEhtManAAbrV28
            Case 29 : HBetrag = HEhtManAAbrB29 : Hilf1VSt = HEhtManAAbrV29
            Case 30 : HBetrag = HEhtManAAbrB30 : Hilf1VSt = HEhtManAAbrV30
            Case 31 : HBetrag = HEhtManAAbrB31 : Hilf1VSt = HEhtManAAbrV31
            Case 32 : HBetrag = HEhtManAAbrB32 : Hilf1VSt = HEhtManAAbrV32
            Case 33 : HBetrag = HEhtManAAbrB33 : Hilf1VSt = HEhtManAAbrV33
            Case 34 : HBetrag = HEhtManAAbrB34 : Hilf1VSt = HEhtManAAbrV34
            Case 35 : HBetrag = HEhtManAAbrB35 : Hilf1VSt = HEhtManAAbrV35
            Case 36 : HBetrag = HEhtManAAbrB36 : Hilf1VSt = HEhtManAAbrV36
            Case 37 : HBetrag = HEhtManAAbrB37 : Hilf1VSt = HEhtManAAbrV37
            Case 38 : HBetrag = HEhtManAAbrB38 : Hilf1VSt = HEhtManAAbrV38
            Case 39 : HBetrag = HEhtManAAbrB39 : Hilf1VSt = HEhtManAAbrV39
            Case 40 : HBetrag = HEhtManAAbrB40 : Hilf1VSt = HEhtManAAbrV40
            Case 41 : HBetrag = HEhtManAAbrB41 : Hilf1VSt = HEhtManAAbrV41
            Case 42 : HBetrag = HEhtManAAbrB42 : Hilf1VSt = HEhtManAAbrV42
            Case 43 : HBetrag = HEhtManAAbrB43 : Hilf1VSt = HEhtManAAbrV43
            Case 44 : HBetrag = HEhtManAAbrB44 : Hilf1VSt = HEhtManAAbrV44
            Case 45 : HBetrag = HEhtManAAbrB45 : Hilf1VSt = HEhtManAAbrV45
            Case 46 : HBetrag = HEhtManAAbrB46 : Hilf1VSt = HEhtManAAbrV46
            Case 47 : HBetrag = HEhtManAAbrB47 : Hilf1VSt = HEhtManAAbrV47
            Case 48 : HBetrag = HEhtManAAbrB48 : Hilf1VSt = HEhtManAAbrV48
            Case 49 : HBetrag = HEhtManAAbrB49 : Hilf1VSt = HEhtManAAbrV49
            Case 50 : HBetrag = HEhtManAAbrB50 : Hilf1VSt = HEhtManAAbrV50
            Case 51 : HBetrag = HEhtManAAbrB51 : Hilf1VSt = HEhtManAAbrV51
            Case 52 : HBetrag = HEhtManAAbrB52 : Hilf1VSt = HEhtManAAbrV52
            Case 53 : HBetrag = HEhtManAAbrB53 : Hilf1VSt = HEhtManAAbrV53
            Case 54 : HBetrag = HEhtManAAbrB54 : Hilf1VSt = HEhtManAAbrV54
            Case 55 : HBetrag = HEhtManAAbrB55 : Hilf1VSt = HEhtManAAbrV55
            Case 56 : HBetrag = HEhtManAAbrB56 : Hilf1VSt = HEhtManAAbrV56
            Case 57 : HBetrag = HEhtManAAbrB57 : Hilf1VSt = HEhtManAAbrV57
            Case 58 : HBetrag = HEhtManAAbrB58 : Hilf1VSt = HEhtManAAbrV58
            Case 59 : HBetrag = HEhtManAAbrB59 : Hilf1VSt = HEhtManAAbrV59
            Case 60 : HBetrag = HEhtManAAbrB60 : Hilf1VSt = HEhtManAAbrV60
            Case 61 : HBetrag = HEhtManAAbrB61 : Hilf1VSt = HEhtManAAbrV61
            Case 62 : HBetrag = HEhtManAAbrB62 : Hilf1VSt = HEhtManAAbrV62
            Case 63 : HBetrag = HEhtManAAbrB63 : Hilf1VSt = HEhtManAAbrV63
            Case 64 : HBetrag = HEhtManAAbrB64 : Hilf1VSt = HEhtManAAbrV64
            Case 65 : HBetrag = HEhtManAAbrB65 : Hilf1VSt = HEhtManAAbrV65
            Case 66 : HBetrag = HEhtManAAbrB66 : Hilf1VSt = HEhtManAAbrV66
            Case 67 : HBetrag = HEhtManAAbrB67 : Hilf1VSt = HEhtManAAbrV67
            Case 68 : HBetrag = HEhtManAAbrB68 : Hilf1VSt = HEhtManAAbrV68
            Case 69 : HBetrag = HEhtManAAbrB69 : Hilf1VSt = HEhtManAAbrV69
            Case 70 : HBetrag = HEhtManAAbrB70 : Hilf1VSt = HEhtManAAbrV70
            Case 71 : HBetrag = HEhtManAAbrB71 : Hilf1VSt = HEhtManAAbrV71
            Case 72 : HBetrag = HEhtManAAbrB72 : Hilf1VSt = HEhtManAAbrV72
            Case 73 : HBetrag = HEhtManAAbrB73 : Hilf1VSt = HEhtManAAbrV73
            Case 74 : HBetrag = HEhtManAAbrB74 : Hilf1VSt = HEhtManAAbrV74
            Case 75 : HBetrag = HEhtManAAbrB75 : Hilf1VSt = HEhtManAAbrV75
            Case 76 : HBetrag = HEhtManAAbrB76 : Hilf1VSt = HEhtManAAbrV76
            Case 77 : HBetrag = HEhtManAAbrB77 : Hilf1VSt = HEhtManAAbrV77
            Case 78 : HBetrag = HEhtManAAbrB78 : Hilf1VSt = HEhtManAAbrV78
            Case 79 : HBetrag = HEhtManAAbrB79 : Hilf1VSt = HEhtManAAbrV79
            Case 80 : HBetrag = HEhtManAAbrB80 : Hilf1VSt = HEhtManAAbrV80
            Case 81 : HBetrag = HEhtManAAbrB81 : Hilf1VSt = HEhtManAAbrV81
            Case 82 : HBetrag = HEhtManAAbrB82 : Hilf1VSt = HEhtManAAbrV82
            Case 83 : HBetrag = HEhtManAAbrB83 : Hilf1VSt = HEhtManAAbrV83
            Case 84 : HBetrag = HEhtManAAbrB84 : Hilf1VSt = HEhtManAAbrV84
            Case 85 : HBetrag = HEhtManAAbrB85 : Hilf1VSt = HEhtManAAbrV85
            Case 86 : HBetrag = HEhtManAAbrB86 : Hilf1VSt = HEhtManAAbrV86
            Case 87 : HBetrag = HEhtManAAbrB87 : Hilf1VSt = HEhtManAAbrV87
            Case 88 : HBetrag = HEhtManAAbrB88 : Hilf1VSt = HEhtManAAbrV88
            Case 89 : HBetrag = HEhtManAAbrB89 : Hilf1VSt = HEhtManAAbrV89
            Case 90 : HBetrag = HEhtManAAbrB90 : Hilf1VSt = HEhtManAAbrV90
            Case 91 : HBetrag = HEhtManAAbrB91 : Hilf1VSt = HEhtManAAbrV91
            Case 92 : HBetrag = HEhtManAAbrB92 : Hilf1VSt = HEhtManAAbrV92
            Case 93 : HBetrag = HEhtManAAbrB93 : Hilf1VSt = HEhtManAAbrV93
            Case 94 : HBetrag = HEhtManAAbrB94 : Hilf1VSt = HEhtManAAbrV94
            Case 95 : HBetrag = HEhtManAAbrB95 : Hilf1VSt = HEhtManAAbrV95
            Case 96 : HBetrag = HEhtManAAbrB96 : Hilf1VSt = HEhtManAAbrV96
            Case 97 : HBetrag = HEhtManAAbrB97 : Hilf1VSt = HEhtManAAbrV97
            Case 98 : HBetrag = HEhtManAAbrB98 : Hilf1VSt = HEhtManAAbrV98
            Case 99 : HBetrag = HEhtManAAbrB99 : Hilf1VSt = HEhtManAAbrV99
        End Select
    End Sub

    ''' <summary>
    ''' The slot of the tenant's flat in TWohZalSatzNr (0 = no payments linked).
    ''' </summary>
    Private Function FunAbr4WohSlot() As Short
        ' Row IndWoh1 of TWohZalSatzNr identifies a flat by its two numbers in columns 1001 and
        ' 1002; the callers read payment record numbers from columns 1 to 1000. The first row that
        ' matches both HEhtNr1 and HEhtNr2 wins. The result stays 0 when none of the 500 rows
        ' matches.
        FunAbr4WohSlot = 0
        For IndWoh1 = 1 To 500
            If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
                FunAbr4WohSlot = IndWoh1
                Exit Function
            End If
        Next
    End Function

    ''' <summary>
    ''' Adds a closing line (Gainsboro) to ListViewNKAbr: text, amount in column 6, VAT in column 7
    ''' for commercial tenants.
    ''' </summary>
    Private Sub SubAbr4AbschlussZeile(ByVal HText As String, ByVal HBetrag As Decimal, ByVal HVSt As Decimal)
        ' A closing line is built with the same column count as a cost line so that its amount
        ' lines up under the amount column.
        LVItemAbschluss = ListViewNKAbr.Items.Add(HText)
        LVItemAbschluss.BackColor = Color.Gainsboro
        LVItemAbschluss.ForeColor = Color.Black
        ' Five empty sub-items fill columns 1 to 5, so the amount lands in column 6 and the VAT in
        ' column 7.
        For Z2 = 1 To 5
            LVItemAbschluss.SubItems.Add(vbNullString)
        Next
        HNumD = HBetrag
        LVItemAbschluss.SubItems.Add(FunNumDru72(HNumD))
        ' For a tenant who is not commercial, the VAT cell stays empty even when a nonzero HVSt is
        ' passed.
        If HEhtMGewerbeMwStJN = True Then
            HNumD = HVSt
            LVItemAbschluss.SubItems.Add(FunNumDru72(HNumD))
        Else
            LVItemAbschluss.SubItems.Add(vbNullString)
        End If
    End Sub

    ''' <summary>
    ''' The closing lines under the cost lines: sum, advance payments and the result (Nachzahlung
    ''' or Guthaben), then the new monthly advance and the meter readings when chosen. The result
    ''' goes to sub-item 29 and the new monthly advance to sub-item 32 of the tenant's row.
    ''' </summary>
    Private Sub SubAbr4Abschluss()
        Dim HSlot As Short
        Dim HNeuVoraus As Decimal

10:
        Try
            'Mehrwertsteuer in den Vorauszahlungen gewerblicher Mieter
            HWEinMNkHzMwSt = 0
            ' The VAT of the advance payments is summed only for commercial tenants whose flat has
            ' linked payments; for all others it stays 0 and the closing lines show net figures.
            HSlot = FunAbr4WohSlot()
            If HEhtMGewerbeMwStJN = True And HSlot > 0 Then
                ' Each linked payment record is read from the file one at a time: opened, read
                ' into the HZal* fields and closed. Empty slots are skipped. The filter on ZAL62
                ' and key type 32 is the same one SubAbr4IhreEinzahlungen uses for the payment
                ' list.
                For IndZal = 1 To 1000
                    If TWohZalSatzNr(HSlot, IndZal) = 0 Then Continue For
                    HZalSatzNr = TWohZalSatzNr(HSlot, IndZal)
                    SubZalOpen()
                    SubZalGetH()
                    FileClose(DNr6Zal)
                    If HZalSKZ <> "ZAL62" Then Continue For
                    If TVKtoVer(HZalVKtoNr) <> 32 Then Continue For
                    HWEinMNkHzMwSt = HWEinMNkHzMwSt + HZalMMwSt
                Next
            End If
20:
            SubAbr4AbschlussZeile("Summe Ihrer Kosten", HWSu1, HWSu2)
            ' The advance line shows the advances including their VAT in the amount column and
            ' that VAT again in the VAT column.
            SubAbr4AbschlussZeile("abzüglich Ihre Vorauszahlungen", HWEinMNkHz + HWEinMNkHzMwSt, HWEinMNkHzMwSt)
            ' The result is costs minus advances minus the VAT of the advances. For example,
            ' 1500.00 of costs against 1200.00 of advances gives +300.00, a Nachzahlung; 1000.00
            ' of costs gives −200.00, a Guthaben.
            HWSu0 = HWSu1 - HWEinMNkHz - HWEinMNkHzMwSt
            If HWSu0 > 0 Then
                ' The VAT of the result is the VAT of the costs minus the VAT in the advances.
                SubAbr4AbschlussZeile("Nachzahlung", HWSu0, HWSu2 - HWEinMNkHzMwSt)
            ElseIf HWSu0 < 0 Then
                ' For a credit both signs are flipped, so the Guthaben line shows positive
                ' figures: 200.00 in the example above.
                SubAbr4AbschlussZeile("Guthaben", -HWSu0, HWEinMNkHzMwSt - HWSu2)
            Else
                ' Only an exact zero, after the rounding of every line, gives the neutral Ergebnis
                ' line.
                SubAbr4AbschlussZeile("Ergebnis", 0, 0)
            End If
            ' 29 = Ergebnis der NK-Abrechnung (positiv = Nachzahlung)
            HNumD = HWSu0
            ' SubAbr4ZusListeAbrErgebnisse reads this signed value back and derives the advances
            ' as costs minus result.
            LVItemEhtNr.SubItems(29).Text = FunNumDru72(HNumD)
30:
            'neue monatliche Vorauszahlung, nur für Mieter, die nach dem Abrechnungszeitraum noch wohnen
            LVItemEhtNr.SubItems(32).Text = vbNullString
            ' The new advance is set when the move-out field is not a valid date (an empty field
            ' included) or when it lies after the end of the house period. OrElse ensures CDate
            ' never runs on text that is not a date. For everyone else, sub-item 32 stays empty,
            ' and SubAbr4ZusNeueVoraus treats an empty cell as moved out.
            If IsDate(HEhtVEnd) = False OrElse CDate(HEhtVEnd) > HAbrBisDatumDate Then
                ' DateDiff by month counts the month boundaries crossed, and the + 1 counts the
                ' first month too. A period from the first to the last day of one year gives 11 +
                ' 1 = 12 months. The tenant's own period is used here, not the house period.
                HEhtMonateAnzahl = DateDiff(DateInterval.Month, CDate(HWohAbrVonDatumString), CDate(HWohAbrBisDatumString)) + 1
                ' The check keeps a reversed period from dividing by zero or producing a negative
                ' advance.
                If HEhtMonateAnzahl > 0 Then
                    ' The new advance spreads the cost sum HWSu1 evenly over the months; the VAT
                    ' sum HWSu2 is not added. For example, 1500.00 over 12 months gives 125.00.
                    HNeuVoraus = Math.Round(HWSu1 / HEhtMonateAnzahl, 2)
                    HNumD = HNeuVoraus
                    ' 32 = Eht neue Vorauszahlungen
                    LVItemEhtNr.SubItems(32).Text = FunNumDru72(HNumD)
                    ' Sub-item 32 is filled whichever option is chosen; the radio button only
                    ' decides whether the letter shows the line.
                    If RadioAbr4NeueVorausJ.Checked = True Then
                        SubAbr4AbschlussZeile("Ihre neue monatliche Vorauszahlung", HNeuVoraus, 0)
                    End If
                End If
            End If
40:
            'Zählerstände des Mieters
            If RadioAbr4IhreZaehlerJ.Checked = True Then
                ' The header row names the columns used by the meter lines: start in column 1, end
                ' in column 2 and consumption in column 4. The row is filled to eight cells like
                ' the other lines.
                LVItemIhreZaehler = ListViewNKAbr.Items.Add("Ihre Zählerstände")
                LVItemIhreZaehler.BackColor = Color.Gainsboro
                LVItemIhreZaehler.ForeColor = Color.Black
                LVItemIhreZaehler.SubItems.Add("Anfang")
                LVItemIhreZaehler.SubItems.Add("Ende")
                LVItemIhreZaehler.SubItems.Add(vbNullString)
                LVItemIhreZaehler.SubItems.Add("Verbrauch")
                LVItemIhreZaehler.SubItems.Add(vbNullString)
                LVItemIhreZaehler.SubItems.Add(vbNullString)
                LVItemIhreZaehler.SubItems.Add(vbNullString)
                For Z1 = 1 To 5
                    Select Case Z1
                        Case 1 : HText1 = HObjKBezZ1 : HText2 = HEhtZ1Nr : Hilf1 = HEhtZ1Anf : Hilf2 = HEhtZ1End
                        Case 2 : HText1 = HObjKBezZ2 : HText2 = HEhtZ2Nr : Hilf1 = HEhtZ2Anf : Hilf2 = HEhtZ2End
                        Case 3 : HText1 = HObjKBezZ3 : HText2 = HEhtZ3Nr : Hilf1 = HEhtZ3Anf : Hilf2 = HEhtZ3End
                        Case 4 : HText1 = HObjKBezZ4 : HText2 = HEhtZ4Nr : Hilf1 = HEhtZ4Anf : Hilf2 = HEhtZ4End
                        Case 5 : HText1 = HObjKBezZ5 : HText2 = HEhtZ5Nr : Hilf1 = HEhtZ5Anf : Hilf2 = HEhtZ5End
                    End Select
                    ' A meter with no number and both readings at 0 is treated as unused and gets
                    ' no line.
                    If VB.Trim(HText2) = "" And Hilf1 = 0 And Hilf2 = 0 Then Continue For
                    LVItemIhreZaehler = ListViewNKAbr.Items.Add(VB.Trim(HText1) & " Nr. " & VB.Trim(HText2))
                    HNumD = Hilf1
                    LVItemIhreZaehler.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = Hilf2
                    LVItemIhreZaehler.SubItems.Add(FunNumDru72(HNumD))
                    LVItemIhreZaehler.SubItems.Add(vbNullString)
                    ' Consumption is end minus start, so readings of 1234.50 and 1300.00 give
                    ' 65.50.
                    HNumD = Hilf2 - Hilf1
                    LVItemIhreZaehler.SubItems.Add(FunNumDru72(HNumD))
                    LVItemIhreZaehler.SubItems.Add(vbNullString)
                    LVItemIhreZaehler.SubItems.Add(vbNullString)
                    LVItemIhreZaehler.SubItems.Add(vbNullString)
                Next
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4Abschluss !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The tenant's advance payments of the period (ZAL62 on accounts of type 32, linked by
    ''' SubListViewEhtNrFuellen) in ListViewIhreEinz, with a sum line; NK and Hz together give
    ''' HWEinMNkHz.
    ''' </summary>
    Private Sub SubAbr4IhreEinzahlungen()
        Dim HSlot As Short
        Dim HSuNK As Decimal
        Dim HSuHz As Decimal
        Dim HSuMwSt As Decimal

10:
        Try
            ' Columns are rebuilt on every call, because the sixth column's heading depends on
            ' whether the current tenant is commercial.
            ListViewIhreEinz.Columns.Clear()
            ListViewIhreEinz.Columns.Add("Datum", HW105, HorizontalAlignment.Left)
            ListViewIhreEinz.Columns.Add("Text", HW290, HorizontalAlignment.Left)
            ListViewIhreEinz.Columns.Add("Abr.-Monat", HW90, HorizontalAlignment.Center)
            ListViewIhreEinz.Columns.Add("Nebenkosten", HW111, HorizontalAlignment.Right)
            ListViewIhreEinz.Columns.Add("Heizkosten", HW111, HorizontalAlignment.Right)
            If HEhtMGewerbeMwStJN = True Then
                HText1 = "MwSt."
            Else
                HText1 = Nothing
            End If
            ' For a tenant who is not commercial the sixth column still exists with an empty
            ' heading, so every row keeps six cells.
            ListViewIhreEinz.Columns.Add(HText1, HW90, HorizontalAlignment.Right)
            ListViewIhreEinz.Items.Clear()
            HSuNK = 0
            HSuHz = 0
            HSuMwSt = 0
20:
            ' Without a linked slot, only the sum line with zeros is shown.
            HSlot = FunAbr4WohSlot()
            If HSlot > 0 Then
                For IndZal = 1 To 1000
                    If TWohZalSatzNr(HSlot, IndZal) = 0 Then Continue For
                    HZalSatzNr = TWohZalSatzNr(HSlot, IndZal)
                    SubZalOpen()
                    SubZalGetH()
                    FileClose(DNr6Zal)
                    ' Only ZAL62 records booked on an account with key type 32 count; other linked
                    ' payment records are read but neither shown nor summed.
                    If HZalSKZ <> "ZAL62" Then Continue For
                    If TVKtoVer(HZalVKtoNr) <> 32 Then Continue For
30:
                    LVItemIhreEinz = ListViewIhreEinz.Items.Add(VB.Trim(HZalDat))
                    ' The three text parts are trimmed and joined with single spaces, and the
                    ' outer Trim removes the spaces left by empty first or last parts. An empty
                    ' middle part leaves two spaces.
                    LVItemIhreEinz.SubItems.Add(VB.Trim(VB.Trim(HZalText1) & Space(1) & VB.Trim(HZalText2) & Space(1) & VB.Trim(HZalText3)))
                    LVItemIhreEinz.SubItems.Add(VB.Trim(HZalAbMo))
                    HNumD = HZalMNK
                    LVItemIhreEinz.SubItems.Add(FunNumDru72(HNumD))
                    HNumD = HZalMHz
                    LVItemIhreEinz.SubItems.Add(FunNumDru72(HNumD))
                    If HEhtMGewerbeMwStJN = True Then
                        HNumD = HZalMMwSt
                        LVItemIhreEinz.SubItems.Add(FunNumDru72(HNumD))
                        HSuMwSt = HSuMwSt + HZalMMwSt
                    Else
                        LVItemIhreEinz.SubItems.Add(vbNullString)
                    End If
                    HSuNK = HSuNK + HZalMNK
                    HSuHz = HSuHz + HZalMHz
                Next
            End If
40:
            ' The sum line puts the grand total of heating, other costs and VAT into the text
            ' column. For example, 100.00 + 50.00 + 28.50 gives "Summe 178.50", followed by the
            ' separate sums under each column.
            LVItemIhreEinz = ListViewIhreEinz.Items.Add(vbNullString)
            LVItemIhreEinz.BackColor = Color.Gainsboro
            LVItemIhreEinz.ForeColor = Color.Black
            HNumD = HSuNK + HSuHz + HSuMwSt
            LVItemIhreEinz.SubItems.Add("Summe " & VB.Trim(FunNumDru72(HNumD)))
            LVItemIhreEinz.SubItems.Add(vbNullString)
            HNumD = HSuNK
            LVItemIhreEinz.SubItems.Add(FunNumDru72(HNumD))
            HNumD = HSuHz
            LVItemIhreEinz.SubItems.Add(FunNumDru72(HNumD))
            If HEhtMGewerbeMwStJN = True Then
                HNumD = HSuMwSt
                LVItemIhreEinz.SubItems.Add(FunNumDru72(HNumD))
            Else
                LVItemIhreEinz.SubItems.Add(vbNullString)
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAbr4IhreEinzahlungen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlerMeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
