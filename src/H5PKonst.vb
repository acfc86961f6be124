Option Strict Off
Option Explicit On

''' <summary>
''' Holds the program's shared state. Every member is a Public field of a Module, so one copy exists
''' for the whole process and any form or routine can read or change it. Each Structure below is a
''' fixed record layout whose field sizes add up to exactly its SatzLen constant. The data files
''' therefore depend on field order, field types and string lengths staying as they are.
''' </summary>
Module H5PKonst
    'Module definiert die symbolischen Konstante
    Public Const HVersionMET As String = "T"   'Prüfziffer Methode, z.B. BeiHM-M1=Method1
    ''' <summary>
    ''' Ten characters including the trailing space, which is part of the value.
    ''' </summary>
    Public Const HProgVer As String = "HausM.3.0 "
    Public Const HVers1 As String = "Testversion vom 21.09.2024"
    Public HProgIndClassicAHK As Integer


    '------------------
    'allgemeine Felder
    Public Hilfe As String
    ''' <summary>
    ''' These are scratch fields shared by the whole program. Any routine may overwrite them, so a
    ''' value is only reliable until the next call into other code.
    ''' </summary>
    Public ZKeyPress As Integer
    Public result As MsgBoxResult
    Public Hilf1 As Decimal
    Public Hilf2 As Decimal
    Public Hilf3 As Decimal
    Public Hilf4 As Decimal
    Public Hilf5 As Decimal
    Public Hilf6 As Decimal
    Public Hilf10 As Integer
    Public Hilf11 As Integer
    Public Hilf12 As Integer
    Public HText1 As String
    Public HText2 As String
    Public HText3 As String
    Public HText4 As String
    Public HText5 As String
    Public Z1 As Integer
    Public Z2 As Integer
    Public Z3 As Integer
    Public Z4 As Integer
    Public Z5 As Integer
    Public HNumD As Decimal
    Public HNumI As Integer
    Public HSatzSpeichern As Boolean

    '-------------------
    'für Sortierungen in ListView (1= Ziffern und Groß-Buchstaben, 2= kleine Buchstaben, a=
    'wegen Vergleichsoperator Sortierung aufsteigend (Folge von Zeichen wie in ListView)
    Public Const HPfeilSortAuf As String = "▲"
    Public Const HPfeilSortAb As String = "▼"
    Public HSortSpalte As Short
    Public HSortSpalte1 As String 'aktuell zu sortierende Spalte in frmHz01Laden.LvHz01
    Public HSortSpalte2 As String 'vorige sortierte Spalte in frmHz01Laden.LvHz01
    ''' <summary>
    ''' Ten characters, the width of EhtAlphaCode.
    ''' </summary>
    Public HZwAlphaCode As String '10 Stellen
    Public HZwStaEhtNr12SortAuf As String
    Public HZwStaEhtNr12SortAb As String
    Public HZwZalEhtNr12SortAuf As String = Nothing
    Public HZwZalEhtNr12SortAb As String = Nothing
    ''' <summary>
    ''' A date held as day-first text does not sort by date. A sort key built from such a text has
    ''' to place year, month and day in that order.
    ''' </summary>
    Public HZwZalDatSortAuf As String '10 Stellen
    Public HZwZalDatSortAb As String '10 Stellen
    Public HZwZalAbMoSortAuf As String '7 Stellen
    Public HZwZalAbMoSortAb As String '7 Stellen
    ''' <summary>
    ''' Comparing as text only matches numeric order when all values are non-negative and formatted
    ''' to the same width. '9.00' sorts after '10.00', while '09.00' sorts before it. Shifting every
    ''' amount up by a fixed value removes the minus sign before formatting.
    ''' </summary>
    Public HSortBetrAuf As Decimal ' vergrößerter Zahlenbetrag für Sortierung aufsteigend
    ''' <summary>
    ''' This gives descending order from an ascending sort. With a fixed base K, larger amounts
    ''' produce smaller K - x. For example, amounts 5 and 7 become K - 5 and K - 7, so 7 comes
    ''' first. K has to be larger than every amount to keep the results non-negative.
    ''' </summary>
    Public HSortBetrAb As Decimal  'Sortierung absteigend als Komplementärzahl
    Public HSortBetrAusgabeStr As String   'String der Ausgabe BetrBGB.Format(HSortBetrAuf + BetrAuf)
    Public HSortAlphaFeldAbVorgabe As String    'von Standardwert '0'
    Public HSortAlphaFeldAbAusgabe As String    'Sortierkomplement für alphanumerisches Sortierfeld in absteigender Sortierung
    ''' <summary>
    ''' Twenty capital Z's. Under binary comparison this sorts after keys of up to 20 digits and
    ''' capital letters, but not after keys containing lowercase letters or umlauts, which have
    ''' higher character codes.
    ''' </summary>
    Public HZwSortEndeString As String = New String("Z"c, 20)
    Public HColTextGes As String 'Spaltenkopf mit Pfeil ▲ oder ▼
    Public HColTextOhneSortPfeil As String   'Spaltenkopf ohne Pfeil für Sortierung (wichtig für Vergleichbarkeit von Konstanten)
    Public HColZeichenRechts As String = Nothing  'bei Datum / Betrag vor KZ
    ''' <summary>
    ''' CDate reads this text with the current culture, so the initializer needs a day-first date
    ''' format. As a date later than any booking date, it puts entries that carry it at the end of
    ''' an ascending date sort.
    ''' </summary>
    Public HDate2100 As Date = CDate("31.12.2100")  'für Sortierung in Folgezahlungen und Zahlungseingang
    ''' <summary>
    ''' This is the earliest marker date and sorts first in ascending order. Like HDate2100, it
    ''' needs a day-first culture to parse.
    ''' </summary>
    Public HDate1900 As Date = CDate("01.01.1900")   'für Eintragung Tilgung Folgezahl.Status 7 letzte Zeilen
    Public HMarkierteSpalte As Integer    'Index in Klasse Spalten, diese Spalte muss markiert bleiben
    Public Const HPfeilZeileMarkiert As String = "►"  'Markierung letzte aufgerufene Zeile

    'für Übergabedaten wenn Unterprogramme aus Hilfsprogrammen aufrufbar sind
    Public HListViewObjNrIndex As Integer
    Public HListViewEhtNrIndex As Integer
    Public HListViewVKtoNrIndex As Integer
    Public HausMDatenLw As String
    Public HausMProgLw As String
    Public IndBuTexte As Short
    Public HBuTextSp As Boolean
    Public HUebergabeObjNr As Short
    Public HUebergabeVKtoNr As Short
    Public HAufrufEhtSuAbr As String
    Public HAufrufObj1Anz As String
    Public HAufrufEhtAnz As String
    Public HAufrufObjAuAnz As String

    Public Const HAnzNeuText As String = "Anzeige neu"
    Public HComDia1 As String

    'Eingabe von-bis Datum
    Public HAbr1PE As String    'Unterprogramm aufrufen [PE]
    Public HAbrLblOben1 As String
    ''' <summary>
    ''' Each period bound exists as a String and as a Date. The two are separate variables and have
    ''' to be set together, since a change to one does not reach the other.
    ''' </summary>
    Public HAbrVonAbMoString As String '[A1]
    Public HAbrBisAbMoString As String  '[A2]
    Public HAbrVonAbMoDate As Date
    Public HAbrBisAbMoDate As Date
    Public HAbrVonDatumString As String  '[A3]
    Public HAbrBisDatumString As String  '[A4]
    Public HAbrVonDatumDate As Date
    Public HAbrBisDatumDate As Date
    Public HWohAbrVonDatumString As String  '[W5]
    Public HWohAbrVonDatumDate As Date
    Public HWohAbrBisDatumString As String  '[W6]
    Public HWohAbrBisDatumDate As Date
    Public HObjAbrTT As Integer

    'Daten Brutto-Berechnung
    Public HFRe1 As Decimal
    Public HFRe2 As Decimal
    Public HFRe3 As Decimal
    Public HFRe4 As Decimal
    Public HFRe5 As Decimal
    Public HVKtoAus As Decimal
    Public HVKtoVSt As Decimal
    Public HWB1 As Decimal
    Public HWB2 As Decimal
    Public HWB3 As Decimal
    Public HWB4 As Integer
    Public HWB5 As Decimal
    Public HWB6 As Decimal
    'Datum und Betrag für Zahlung 35a Lohnanteile  und M in Zahlung.Powerpoint siehe Klasse
    Public T35aLohnanteileZalSatzNr() As Integer 'Dimemsion in KlaDaten4
    Public HSu1 As Decimal          'Summen für verschiedene Listen
    Public HSu11 As Decimal
    Public HSu2 As Decimal
    Public HSu21 As Decimal

    ''' <summary>
    ''' This ends in a backslash, so HSicherungsOrdnerNameTeil2 is appended without another
    ''' separator.
    ''' </summary>
    Public Const HSicherungsOrdnerNameTeil1 As String = "HausMSicherung\"
    Public HSicherungsOrdnerNameTeil2 As String   'Vervollständigung durch Laufwerksbuchstabe für geraden und ungeraden Tag
    'für Datenbackup alle Laufwerke durchsuchen nach ausdrücklichem Kommando (DriveInfo)
    Public HFunAnz1 As Integer
    Public HFunAnz2 As Integer

    'Datumkonstante  Date bzw. String
    Public HTagesDatumTTMMJJJJ As String  'aktuelles Tagesdatum
    Public HEingabeDatumVonDate As Date
    Public HEingabeDatumBisDate As Date
    Public HEingabeDatumDate As Date
    Public HDateHilfTTMMJJJJ As Date
    Public HEingabeAbMoVonDate As Date
    Public HEingabeAbMoBisDate As Date
    Public HEingabeAbMoDate As Date  '
    Public HZwAlphaFeld As String

    'Parameter für Zahlen und Datei bei Einlesen und Schreiben des DataBufferwie SKZ, Dateiname usw.
    Public HDatei1 As Short 'Modulvariable (Dateiname)
    Public HDatei36 As String
    'Festlegen der Konstanten für die einzugebenden und auszudruckenden 'Ganzen Zahlen'(3-stellig) entsprechend der Eingabebreite
    Public HHUmr As Decimal
    ''' <summary>
    ''' In VB.NET every name in a list before As gets that type, so all of these are Integer.
    ''' </summary>
    Public HH3, HH6, HH9, HH12 As Integer
    Public HH15, HH18 As Integer
    Public HH21, HH24, HH27, HH30 As Integer
    Public HH39, HH45, HH48 As Integer
    Public HH60, HH66, HH75, HH120, HH150 As Integer
    Public HH180, HH300, HH360, HH400, HH450 As Integer
    Public HH510, HH540, HH600, HH650, HH700 As Integer
    Public HEins As Integer
    'Festlegen der Konstanten für die einzugebenden und auszudruckenden 'Ganzen Zahlen'(3-stellig) entsprechend der Eingabebreite
    Public HWUmr As Decimal
    Public HW3, HW6, HW9, HW18, HW24 As Integer
    Public HW33, HW45, HW57, HW75, HW81 As Integer
    Public HW90, HW105, HW111, HW126, HW140, HW150 As Integer
    Public HW165, HW176, HW200, HW210, HW240, HW250 As Integer
    Public HW280, HW290, HW300, HW315, HW330, HW350 As Integer
    Public HW360, HW415, HW440, HW450, HW480, HW520, HW570 As Integer
    Public HW600, HW710, HW740, HW800, HW900, HW1000 As Integer

    'Datei
    'Datum-Umwandlung
    Public Const ConstMax72Plu As Decimal = 9999999.99D
    Public Const ConstMax72Min As Decimal = -9999999.99D
    Public Const ConstMax73Plu As Decimal = 9999999.999D
    Public Const ConstMax73Min As Decimal = -9999999.999D

    'Arrays für komprimiertes Einlesen der Buchungstexte
    '------------------------------------------------------------------------------------------------------------------------------

    'allgemeine Felder
    Public XPos As Single
    Public XPos1 As Single
    Public Const XPosAnw2 As Single = 110
    Public XPosDatumSeite As Single
    Public SF As StringFormat
    Public YPos As Single
    Public YPos1 As Single
    Public YPosAnschrift As Single = 55
    Public YPosNachAnschrift As Single = 90
    Public HDruZeilenhoehe As Single
    Public HDruBlattHoeheGes As Single
    Public HDruBlattWeiteGes As Single
    Public HDruStriWeite As Single
    Public HDruLVWeite As Single
    Public HDruFeldWeite As Single
    Public HDruZ1 As Integer
    Public HDruZ2 As Integer

    'Druck-Anschrift
    Public HDruAnschriftLi1 As String   'Absender Name 1//    'in AbrLayZa, LayZa, BrLayZi, BoLayZi (RsetSymbol),  LayFi ,LayWe, LayVe, LayPL, BrLayPL , BoLayPL (RsetSymbol) andere Klasse
    Public HDruAnschriftLi2 As String   'Anrede 2 bzw. Strasse
    Public HDruAnschriftLi3 As String   'Anrede 3Anrede 3bzw. Land-PLZ-Ort
    Public HDruAnschriftLi4 As String   'Anrede 4' (Ansprechpartner)
    Public HDruAnschriftObjNrRe1 As String  '' in AbrLayZa, LayZa, BrLayZi (RsetSymbol) andere Klasse, LayFi ,LayWe (lblObjNr), self, external
    Public HDruAnschriftObjStrRe2 As String  ' (1) in AbrLayZa, LayZa, , BrLayZe (RsetSymbol),  LayFi ,LayWe, LayVe, LayPL, BrLayPL (RsetSymbol)
    Public HDruAnschriftObjPLZOrtRe3 As String   ' in AbrLayZa, LayZa, BrLayZi (RsetSymbol), andere Klasse LayFi ,LayWe, LayVe, LayPL(RsetSymbol) 
    Public HDruAnschriftEhtNr12LageRe4 As String  ' in AbrLayZa, LayZa, BrLayZi (RsetSymbol) andere Klasse LayFi ,LayWe, LayVe
    Public HDruAnschriftGesTageRe5 As String  ' nur vom Programm LayDr1  Gesamte Tageanzahl der gewählten Zahltage 
    Public HDruAnschriftIhrZeitrRe6 As String  '(09.03.12 - 08.06.12)  nur vom Programm LayDr1  Ausdruck t Zeitraum 
    Public HDruKZ As String  '1=Druck    nur vom Programm LayHew, Abr in KlassenLayZa, LayZa, BrLayZi,BoLayZi, LayFi ,LayWe, LayVe, LayPL,
    Public SZ As Integer
    Public ZZ As Integer
    Public HTextUeb1 As String  'Feldinhalt aus-n Pos.
    Public HDruBlattAnfObj As Boolean 'True= immer neues Objekt, False= immer neue Eigentümergemeinschaft 

    'Treffer-Ansprechpartner
    Public HDruIhrAnsprechJN As Boolean
    Public HDruIhrAnsprechZ1 As String
    Public HDruIhrAnsprechZ2 As String
    Public HDruIhrAnsprechZ3 As String

    'Fehlertexte allgemein 
    Public Const HMsgFehlDatumVonBis As String = "Buchungsdatum von-bis prüfen !"
    Public Const HMsgFehlAbMoVonBis As String = "Abrechnungsmonate von-bis prüfen !"
    'Meldungen für Stammdaten Häusern/..
    Public Const HMsgFehlKeineHaeuser As String = "Noch kein Haus gespeichert !" & vbCrLf & "Nur Programm >Stammdaten Häuser/Mieter/HausM-Konten / " &
                                                    vbCrLf & " Häuser bearbeiten / Haus erfassen<  zugelassen !"
    Public Const HMsgFehlHausNr As String = "Haus Nr. von 1 - 999 !"
    ''' <summary>
    ''' These constant texts are joined with &amp; and vbCrLf at compile time. Each vbCrLf starts a
    ''' new line in the message.
    ''' </summary>
    Public Const HMsgFehlKeineWohnung As String = "Die Stammdaten für die Mieter fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !"
    Public Const HMsgFehlKeineKonten As String = "Die Stammdaten für die HausM-Konten fehlen in diesem Haus !" & vbCrLf & "Keine weitere Verarbeitung möglich !"
    'Stammdaten HausM-Konten
    Public Const HMsgFehlKontoNr As String = "HausM-Konto-Nr. von 1 - 99 !"
    ''' <summary>
    ''' This ends in "Nr. " with a trailing space, so an account number can be appended directly.
    ''' </summary>
    Public Const HMsgFehlKontoVer As String = "Falsche Verarbeitungsart im HausM-Konto Nr. "
    Public Const HMsgFehlKontoStamm As String = "siehe >Stammdaten Häuser .../HausM-Konten< bearbeiten!"
    'Fehlertexte Objekt, Haus- und/oder MietKonto
    Public Const HMsgFehlSieheObjSt As String = "siehe Stammdaten/Häuser... / Häuser bearbeiten !" 'meist zusammenhängend mit folgender Meldung
    Public Const HMsgFehlProgAbbruch As String = "Programmabbruch !"
    'Fehlertexte Druck
    Public Const HMsgFehlKeineZeilenDruck As String = "Keine Zeilen zum Druck vorhanden !"
    'Fehlerkennzeichen und Fehlertext
    Public HFehlText As String
    Public HSubFehlerText1 As String
    Public HFehlKz As Boolean
    Public HSatzGefunden As Boolean
    Public HFehlKzSubEhtPruefenAllg As Boolean
    Public HFehlKzSubEhtPruefenZ15 As Boolean
    Public HFehlKzSubEhtPruefenPers As Boolean
    Public HFehlKzSubZahlVergleichObj As Boolean
    Public HProgBez As String

    'Felder für die Schutzerklärungstexte und Überschriften
    Public HMeTextProgBezAnw As String 'Menufeld 1 im JMenu MeText (im Programm Öffnen Anwender)

    '----------------------------------------------------------------------------------------------
    'Sys Systemdatei --------------------------------------------------------------------------
    'Setzen der Maximalen Zeilen und der zeichentiefe und laenge sowie der arraybedingungen

    'Programm Sys Systemkonstante (Anpassungen der Programmteile Änderungen sich auf das Layout auswirken)
    'Strukturdefinition
    Structure TypeH6DSys
        ''' <summary>
        ''' Layout of the system record. Sizes are counted as the VB file functions store them:
        ''' VBFixedString(n) takes n bytes, Short and Boolean 2, Integer and Single 4, Date 8,
        ''' Decimal 16. On that count the fields before SysFrei1 take 258 bytes and SysFrei1 adds
        ''' 3838, which gives the 4096 of HSys6SatzLen. Moving a field or changing its type shifts
        ''' every later field, so records already on disk would then read into the wrong fields.
        ''' </summary>
        <VBFixedString(5)> Public SysSKZ As String 'Satzkennzeichen
        ''' <summary>
        ''' The red, green and blue parts of the screen colour are stored as separate Integers. A
        ''' colour built from them needs each part within 0 to 255.
        ''' </summary>
        Public SysScrBackColorR As Integer             'Hellgrün   '255, 232, 193)  Hellbraun    
        Public SysScrBackColorG As Integer              'Hellgrün    
        Public SysScrBackColorB As Integer              'Hellgrün   
        <VBFixedString(20)> Public SysBsFontNameListe As String
        Public SysBsFontSizeListe As Single
        Public SysBsFontBoldListe As Boolean
        Public SysBsFontItalicListe As Boolean
        <VBFixedString(20)> Public SysBsFontNameFelder As String
        Public SysBsFontSizeFelder As Single
        Public SysBsFontBoldFelder As Boolean
        Public SysBsFontItalicFelder As Boolean
        <VBFixedString(20)> Public SysBsFontNameHinweise As String
        Public SysBsFontSizeHinweise As Single
        Public SysBsFontBoldHinweise As Boolean
        Public SysBsFontItalicHinweise As Boolean
        <VBFixedString(20)> Public SysDruFontName As String
        Public SysDruFontSize As Single
        Public SysDruFontBold As Boolean
        Public SysDruFontItalic As Boolean
        Public SysDruRandLinks As Single
        Public SysDruRandRechts As Single
        Public SysDruRandUnten As Single
        Public SysDruRandOben As Single
        <VBFixedString(20)> Public SysBsFontNameMenus As String  'font des angezeigten Menu-titels
        ''' <summary>
        ''' The menu font size is kept as 8 characters of text, so it can be blank. A blank or
        ''' space-padded value has to be checked before it is converted to the Decimal
        ''' HSysBsFontSizeMenus, since an empty string does not convert.
        ''' </summary>
        <VBFixedString(8)> Public SysBsFontSizeStringMenus As String 'wegen leerer Menu-string für vorzeitiges Beenden von Prog. 

        Public SysBsFontBoldMenus As Boolean 'für alle Menues des Programms soll bold sein
        Public SysBsFontItalicMenus As Boolean 'für alle Menues des Programms soll nicht italic sein
        Public SysDruLandScape As Boolean 'Querformat
        <VBFixedString(10)> Public SysZahlDatum As String 'Satzkennzeichen 10 Stellen
        <VBFixedString(45)> Public SysZahlText As String 'Satzkennzeichen 45 Stellen
        Public SysZahlKtoNr As Short 'Satzkennzeichen Aufteilung Kto-Nr uBLZ
        Public SysZahlBetr As Decimal 'letzter Betrag der Zahlung eingegeben
        Public SysZahlSatzNr As Integer 'letzte SatzNr Zahlung
        Public SysZahlObjNr As Short 'letzte Objekt Nr eingegeben
        ''' <summary>
        ''' SysFrei1 is the only slack in this record. A new field of n bytes has to be paid for by
        ''' shrinking this length by n, e.g. one more Decimal leaves 3838 - 16 = 3822. Otherwise the
        ''' record no longer matches HSys6SatzLen.
        ''' </summary>
        <VBFixedString(3838)> Public SysFrei1 As String 'Rest des H5DProg Satzes
    End Structure

    ''' <summary>
    ''' There is one buffer per layout. Reading a record into it replaces every field of the earlier
    ''' record, so values still needed must be copied to the HSys fields first.
    ''' </summary>
    Public H6DSysSatz As TypeH6DSys

    ''' <summary>
    ''' These module-level copies also carry VBFixedString. The attribute only pads structure fields
    ''' written by the file functions, so text assigned to these variables keeps its own length.
    ''' </summary>
    <VBFixedString(5)> Public HSysSKZ As String
    Public HSysBsBackColorR As Integer
    Public HSysBsBackColorG As Integer
    Public HSysBsBackColorB As Integer
    <VBFixedString(20)> Public HSysBsFontNameListe As String
    Public HSysBsFontSizeListe As Single
    Public HSysBsFontBoldListe As Boolean
    Public HSysBsFontItalicListe As Boolean
    <VBFixedString(20)> Public HSysBsFontNameFelder As String
    Public HSysBsFontSizeFelder As Single
    Public HSysBsFontBoldFelder As Boolean
    Public HSysBsFontItalicFelder As Boolean
    <VBFixedString(20)> Public HSysBsFontNameHinweise As String
    Public HSysBsFontSizeHinweise As Single
    Public HSysBsFontBoldHinweise As Boolean
    Public HSysBsFontItalicHinweise As Boolean
    <VBFixedString(20)> Public HSysDruFontName As String
    Public HSysDruFontSize As Single
    Public HSysDruFontBold As Boolean
    Public HSysDruFontItalic As Boolean
    Public HSysDruRandLinks As Single
    Public HSysDruRandRechts As Single
    Public HSysDruRandUnten As Single
    Public HSysDruRandOben As Single
    <VBFixedString(20)> Public HSysBsFontNameMenus As String
    <VBFixedString(8)> Public HSysBsFontSizeStringMenus As String
    Public HSysBsFontBoldMenus As Boolean
    Public HSysBsFontItalicMenus As Boolean
    Public HSysDruLandScape As Boolean
    <VBFixedString(10)> Public HSysZahlDatum As String
    <VBFixedString(45)> Public HSysZahlText As String
    Public HSysZahlKtoNr As Short
    Public HSysZahlBetr As Decimal
    Public HSysZahlSatzNr As Integer
    Public HSysZahlObjNr As Short
    <VBFixedString(3838)> Public HSysFrei1 As String

    'Druckausgabe (oder HComDia1)
    Public HDruckenLandscape As Boolean 'mit Dialog
    ''' <summary>
    ''' This Decimal is separate from the text form in the record. It stays unchanged until code
    ''' converts the text into it.
    ''' </summary>
    Public HSysBsFontSizeMenus As Decimal
    Public DNr6Sys As Integer
    ''' <summary>
    ''' This must equal the TypeH6DSys total: 258 bytes of fields plus 3838 of SysFrei1 is 4096.
    ''' </summary>
    Public Const HSys6SatzLen As Integer = 4096
    Public Const H6DSysDateiname As String = "H6DSYSM"

    'programm Substrukturen
    'die globale Variable H6DSysSatz überschreibt alle Anzeigefelder

    '----------------------------------------------------------------------------------------------
    ' test - Zahl für voreingestellten Bankkont in Folgezahlung
    '----------------------------------------------------------------------------------------------
    Structure TypeH6DTest
        ''' <summary>
        ''' Test record: an 8-byte Date plus 1992 bytes of TestFrei1 make the 2000 of HTest6SatzLen.
        ''' </summary>
        Public TestDate As Date
        <VBFixedString(1992)> Public TestFrei1 As String
    End Structure

    Public H6DTestSatz As TypeH6DTest

    Public HTestDate As Date

    Public HTestFrei1 As String 'Rest des Test-Satzes

    'Stammdaten Anwender Daten H6D Anw
    '----------------------------------------------------------------------------------------------
    'Tabelle mit Anwender bzw. Verwalter Adressen

    Structure TypeH6DAnw
        ''' <summary>
        ''' User record. The fixed strings take 238 + 80 = 318 bytes, the two Booleans 4, and
        ''' AnwFrei1 678, together the 1000 of H6AnwSatzLen.
        ''' </summary>
        <VBFixedString(5)> Public AnwSKZ As String 'Satzkennzeichen
        <VBFixedString(40)> Public AnwName1 As String
        <VBFixedString(40)> Public AnwName2 As String
        <VBFixedString(5)> Public AnwPLZ As String 'Postfach oder Straße
        <VBFixedString(30)> Public AnwOrt As String
        <VBFixedString(35)> Public AnwStr As String 'allgemein Telefon
        <VBFixedString(35)> Public AnwTel As String
        <VBFixedString(8)> Public AnwBkNk As String 'Bankname oder allgemein Nebenkosten%
        <VBFixedString(40)> Public AnwEMail As String 'Email-Adresse allgemein
        Public AnwDruBriefbogen As Boolean  'nur beim Ausdruck berücksichtigen
        Public AnwDruZeitJN As Boolean      'für Zeiten Versenden Fenster
        <VBFixedString(40)> Public AnwName3 As String 'allgemein
        <VBFixedString(40)> Public AnwName4 As String 'allgemein
        ''' <summary>
        ''' AnwFrei1 absorbs any change to this layout. A field of n bytes added above has to reduce
        ''' this 678 by n.
        ''' </summary>
        <VBFixedString(678)> Public AnwFrei1 As String 'Satzende
    End Structure

    Public H6DAnwSatz As TypeH6DAnw

    'H6DanwM Tabelle Anwender immer Nr 1
    '------------------------------------------------------------------------
    Public HAnwSKZ As String 'Satzkennzeichen
    Public HAnwName1 As String
    Public HAnwName2 As String
    Public HAnwPLZ As String 'Land und Postfach oder Straße
    Public HAnwOrt As String
    Public HAnwStr As String 'allgemein Telefon
    Public HAnwTel As String
    Public HAnwBkNk As String 'allgemein Nebenkosten%
    Public HAnwEMail As String 'Email-Adresse allgemein
    Public HAnwDruBriefbogen As Boolean
    Public HAnwDruZeitJN As Boolean      'für Zeiten Versenden Fenster
    Public HAnwName3 As String 'allgemein
    Public HAnwName4 As String 'allgemein
    Public HAnwFrei1 As String 'Satzende

    'H6DAnwM Stammdaten Anwender
    '------------------------------------------------------------------------
    Public H6AnwNr As Short 'Schlüsselfeld Anzahl der Kontoverarbeitungsarten 
    'Filebegriff Schlüsselfeld
    Public Const H6DAnwDateiname As String = "H6DANWM."
    Public DNr6Anw As Integer
    'Satzlänge
    Public Const H6AnwSatzLen As Integer = 1000

    'H6Test
    '------------------------------------------------------------------------
    'Der Anwender kann zu Testzwecken auch alle Teilnehmerdaten löschen

    Public HTextBkOderNk7St As String 'Textfeld für Datenausdruck
    Public HTextBkOderNk2St As String 'Textfeld für Datenausdruck
    Public HTextBkOderNKvoll As String 'Textfeld für Datenausdruck


    'Filebegriff Schlüsselfeld
    Public HTestDateiName As String = "H6DStat1243"

    Public DNr6Test As Integer
    'Satzlänge
    Public Const HTest6SatzLen As Integer = 2000

    'H6DObj Stammdaten Objekt Daten
    '------------------------------------------------------------------------
    'Tabelle mit Teinehmer Objekt-Adressen
    Structure TypeH6DObj
        ''' <summary>
        ''' House record of 6000 bytes, equal to HObj6SatzLen. The address, owner and note fields up
        ''' to ObjWaehr4 take 645 bytes and the six bank blocks 6 × 103 = 618, reaching 1263. The
        ''' fields from ObjRueckBez1 to ObjBkBIC bring it to 3188, and ObjFrei1 fills the remaining
        ''' 2812.
        ''' </summary>
        <VBFixedString(5)> Public ObjSKZ As String 'Satzkennzeichen
        <VBFixedString(1)> Public ObjEM As String 'Geschlecht in 1 Position 'E'bzw. 'M' bzw. 'F'
        <VBFixedString(30)> Public ObjStr As String
        '''''Teile
        <VBFixedString(5)> Public ObjPLZ As String 'Postfach oder Straße
        <VBFixedString(30)> Public ObjOrt As String 'verwendet in Hz01
        <VBFixedString(30)> Public ObjEigen1 As String 'wird nicht verwendet
        <VBFixedString(30)> Public ObjEigen2 As String 'wird nicht verwendet
        '''''Teile
        <VBFixedString(3)> Public ObjEigenLand As String 'wird nicht verwendet !
        <VBFixedString(30)> Public ObjEigenStr As String
        <VBFixedString(5)> Public ObjEigenPLZ As String 'Postfach PLZ eingabe angezeigt in Hz01
        <VBFixedString(30)> Public ObjEigenOrt As String 'Postfach ORT eingabe angezeigt in Hz01
        <VBFixedString(10)> Public ObjlNKAbr As String '
        <VBFixedString(10)> Public ObjlHzAbr As String
        <VBFixedString(10)> Public ObjlSich As String 'wird nicht verwendet
        <VBFixedString(10)> Public ObjlSoll As String 'wird nicht verwendet
        <VBFixedString(10)> Public ObjlLast As String 'wird nicht verwendet
        <VBFixedString(10)> Public ObjlZahl As String 'wird nicht verwendet
        <VBFixedString(16)> Public ObjUStIdNr As String '
        <VBFixedString(51)> Public ObjBem1 As String
        <VBFixedString(10)> Public ObjTermi1 As String
        <VBFixedString(51)> Public ObjBem2 As String
        <VBFixedString(10)> Public ObjTermi2 As String
        <VBFixedString(51)> Public ObjBem3 As String
        <VBFixedString(10)> Public ObjTermi3 As String
        <VBFixedString(51)> Public ObjBem4 As String
        <VBFixedString(10)> Public ObjTermi4 As String
        <VBFixedString(51)> Public ObjBem5 As String
        <VBFixedString(10)> Public ObjTermi5 As String
        <VBFixedString(51)> Public ObjBem6 As String
        <VBFixedString(10)> Public ObjTermi6 As String
        <VBFixedString(4)> Public ObjWaehr4 As String 'wird nicht verwendet
        ''' <summary>
        ''' Each bank block (Anf, Bez, BLZ, Kto, KtoInh, BevBank and five AltZahl SatzNr) is 16 + 30
        ''' + 8 + 10 + 27 + 2 + 5 × 2 = 103 bytes. All six blocks keep this same shape, so a change
        ''' to one block has to be made in all six and taken out of ObjFrei1.
        ''' </summary>
        Public ObjBkAnf1 As Decimal  'Anfangsbestand der Kontobewegung vor Eigentumsübertrag Kto-Nr 1
        <VBFixedString(30)> Public ObjBkBez As String 'wird nicht verwendet
        '''''Teile
        <VBFixedString(8)> Public ObjBkBLZ1 As String 'wird nicht verwendet
        <VBFixedString(10)> Public ObjBkKto1 As String 
        <VBFixedString(27)> Public ObjBkKtoInh As String 								'wird nicht verwendet
        '''''Teile
        Public ObjBevBank1JN As Boolean   'True= Kto-Nr 1 ist Bevorzugter Kto wird nicht verwendet
        ''' <summary>
        ''' Record numbers stored as Short hold at most 32767. With Option Strict Off the narrowing
        ''' compiles, but assigning a larger Integer raises an OverflowException at run time.
        ''' </summary>
        Public ObjBk1AltZahl1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
        Public ObjBk1AltZahl2SatzNr As Short 'SatzNr wird nicht verwendet
        Public ObjBk1AltZahl3SatzNr As Short 'SatzNr wird nicht verwendet
        Public ObjBk1AltZahl4SatzNr As Short 'SatzNr wird nicht verwendet
        Public ObjBk1AltZahl5SatzNr As Short 'SatzNr
        Public ObjBkAnf2 As Decimal  'Anfangsbestand der Kontobewegung vor Eigentumsübertrag Kto-Nr 2
        <VBFixedString(30)> Public ObjBkBez2 As String
        <VBFixedString(8)> Public ObjBkBLZ2 As String
        <VBFixedString(10)> Public ObjBkKto2 As String
        <VBFixedString(27)> Public ObjBk2KtoInh As String
        '''''Teile
        Public ObjBevBank2JN As Boolean   'True= Kto-Nr 2 ist Bevorzugter Kto
        Public ObjBk2AltZahl1SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk2AltZahl2SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk2AltZahl3SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk2AltZahl4SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk2AltZahl5SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBkAnf3 As Decimal  'Anfangsbestand der Kontobewegung vor Eigentumsübertrag Kto-Nr 3
        <VBFixedString(30)> Public ObjBkBez3 As String
        <VBFixedString(8)> Public ObjBkBLZ3 As String
        <VBFixedString(10)> Public ObjBkKto3 As String
        <VBFixedString(27)> Public ObjBk3KtoInh As String
        '''''Teile
        Public ObjBevBank3JN As Boolean   'True= Kto-Nr 3 ist Bevorzugter Kto
        Public ObjBk3AltZahl1SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk3AltZahl2SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk3AltZahl3SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk3AltZahl4SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk3AltZahl5SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBkAnf4 As Decimal  'Anfangsbestand der Kontobewegung vor Eigentumsübertrag Kto-Nr 4
        <VBFixedString(30)> Public ObjBkBez4 As String
        <VBFixedString(8)> Public ObjBkBLZ4 As String
        <VBFixedString(10)> Public ObjBkKto4 As String
        <VBFixedString(27)> Public ObjBk4KtoInh As String
        '''''Teile
        Public ObjBevBank4JN As Boolean   'True= Kto-Nr 4 ist Bevorzugter Kto
        Public ObjBk4AltZahl1SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk4AltZahl2SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk4AltZahl3SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk4AltZahl4SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk4AltZahl5SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBkAnf5 As Decimal  'Anfangsbestand der Kontobewegung vor Eigentumsübertrag Kto-Nr 4
        <VBFixedString(30)> Public ObjBkBez5 As String
        <VBFixedString(8)> Public ObjBkBLZ5 As String
        <VBFixedString(10)> Public ObjBkKto5 As String
        <VBFixedString(27)> Public ObjBk5KtoInh As String
        '''''Teile
        Public ObjBevBank5JN As Boolean   'True= Kto-Nr 4 ist Bevorzugter Kto
        Public ObjBk5AltZahl1SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk5AltZahl2SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk5AltZahl3SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk5AltZahl4SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk5AltZahl5SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBkAnf6 As Decimal  'Anfangsbestand der Kontobewegung vor Eigentumsübertrag Kto-Nr 4
        <VBFixedString(30)> Public ObjBkBez6 As String
        <VBFixedString(8)> Public ObjBkBLZ6 As String
        <VBFixedString(10)> Public ObjBkKto6 As String
        <VBFixedString(27)> Public ObjBk6KtoInh As String
        '''''Teile
        Public ObjBevBank6JN As Boolean   'True= Kto-Nr 4 ist Bevorzugter Kto
        Public ObjBk6AltZahl1SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk6AltZahl2SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk6AltZahl3SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk6AltZahl4SatzNr As Short 'SatzNr FolgeZahl Waehrung
        Public ObjBk6AltZahl5SatzNr As Short 'SatzNr FolgeZahl Waehrung
        ''' <summary>
        ''' There are four lines of 15 + 16 = 31 bytes each, so the four lines take 124.
        ''' </summary>
        <VBFixedString(15)> Public ObjRueckBez1 As String  'Text- Kennzeichnung der Haus-Rückzahlungen Zeile 1
        Public ObjRueckAnf1 As Decimal  'Anfangsbetrag der Kontobewegung vor Eigentumsübertrag Zeile 1
        <VBFixedString(15)> Public ObjRueckBez2 As String  'Text- Kennzeichnung der Haus-Rückzahlungen Zeile 2
        Public ObjRueckAnf2 As Decimal  'Anfangsbetrag der Kontobewegung vor Eigentumsübertrag Zeile2
        <VBFixedString(15)> Public ObjRueckBez3 As String  'Text- Kennzeichnung der Haus-Rückzahlungen Zeile 3
        Public ObjRueckAnf3 As Decimal  'Anfangsbetrag der Kontobewegung vor Eigentumsübertrag Zeile3
        <VBFixedString(15)> Public ObjRueckBez4 As String  'Text- Kennzeichnung der Haus-Rückzahlungen Zeile 4
        Public ObjRueckAnf4 As Decimal  'Anfangsbetrag der Kontobewegung vor Eigentumsübertrag Zeile 4
        Public ObjEhtAnz As Decimal 'Anzahl der Wohnungen 
        Public ObjGarAnz As Decimal 'Anzahl der Garagen u.ä.
        Public ObjQM As Decimal 'Qm Die Zahl wird im Programm auf 3 Stellen hinten erweitert 
        Public ObjNFl As Decimal 'Kosteneinheiten allgemein
        Public ObjStpAnz As Decimal 'Anzahl der Stellplätze
        ''' <summary>
        ''' There are five groups of 16 + 12 + 8 = 36 bytes each, so the five groups take 180.
        ''' </summary>
        Public ObjGA1 As Decimal 'Anzahl spezielle Gegenstände 1
        <VBFixedString(12)> Public ObjGA1Name As String
        <VBFixedString(8)> Public ObjGA1Kurz As String
        Public ObjGA2 As Decimal 'Anzahl spezielle Gegenstände 2
        <VBFixedString(12)> Public ObjGA2Name As String
        <VBFixedString(8)> Public ObjGA2Kurz As String
        Public ObjGA3 As Decimal 'Anzahl spezielle Gegenstände 3
        <VBFixedString(12)> Public ObjGA3Name As String
        <VBFixedString(8)> Public ObjGA3Kurz As String
        Public ObjGA4 As Decimal 'Anzahl spezielle Gegenstände 4
        <VBFixedString(12)> Public ObjGA4Name As String
        <VBFixedString(8)> Public ObjGA4Kurz As String
        Public ObjGA5 As Decimal 'Anzahl spezielle Gegenstände 5
        <VBFixedString(12)> Public ObjGA5Name As String
        <VBFixedString(8)> Public ObjGA5Kurz As String
        '''''Teile
        <VBFixedString(8)> Public ObjKBezZ1 As String
        <VBFixedString(8)> Public ObjKBezZ2 As String
        <VBFixedString(8)> Public ObjKBezZ3 As String
        <VBFixedString(8)> Public ObjKBezZ4 As String
        <VBFixedString(8)> Public ObjKBezZ5 As String
        <VBFixedString(8)> Public ObjKBezZ123 As String
        <VBFixedString(8)> Public ObjKBezZ234 As String
        <VBFixedString(8)> Public ObjKBezZ345 As String
        ''' <summary>
        ''' There are seven groups of 16 + 8 = 24 bytes each, so the seven groups take 168.
        ''' </summary>
        Public ObjZus1 As Decimal 'Zusatzfeld 1
        <VBFixedString(8)> Public ObjKBezZus1 As String
        Public ObjZus2 As Decimal 'Zusatzfeld 2
        <VBFixedString(8)> Public ObjKBezZus2 As String
        Public ObjZus3 As Decimal 'Zusatzfeld 3
        <VBFixedString(8)> Public ObjKBezZus3 As String
        Public ObjZus4 As Decimal 'Zusatzfeld 4
        <VBFixedString(8)> Public ObjKBezZus4 As String
        Public ObjZus5 As Decimal 'Zusatzfeld 5
        <VBFixedString(8)> Public ObjKBezZus5 As String
        Public ObjZus6 As Decimal 'Zusatzfeld 6
        <VBFixedString(8)> Public ObjKBezZus6 As String
        Public ObjZus7 As Decimal 'Zusatzfeld 7
        <VBFixedString(8)> Public ObjKBezZus7 As String
        <VBFixedString(18)> Public ObjMahnUeb As String 'Mahnspruch der im Mahnbrief stehen soll
        Public ObjIhrAnsprechDruJN As Boolean
        <VBFixedString(30)> Public ObjIhrAnsprechZ1 As String
        <VBFixedString(30)> Public ObjIhrAnsprechZ2 As String
        <VBFixedString(30)> Public ObjIhrAnsprechZ3 As String
        ''' <summary>
        ''' The sets R1 to R4 run in parallel: the same number in AltBetr, AltVer, WPlaBetr and
        ''' WPlaVer belongs to one entry. The four Decimal sets take 64 bytes each and the four
        ''' Short sets 8 bytes each.
        ''' </summary>
        Public ObjR1AltBetr As Decimal   'alter Dauerauftrag Zahlung an FolgeAbr.
        Public ObjR2AltBetr As Decimal 'alter Dauerauftrag Zahlung an Verwalter.
        Public ObjR3AltBetr As Decimal 'alter Dauerauftrag Zahlung an Konto 3.
        Public ObjR4AltBetr As Decimal 'alter Dauerauftrag Zahlung an Konto 4.
        Public ObjR1AltVer As Short 'alter Dauerauftrag Zahlung an Konto Folge
        Public ObjR2AltVer As Short 'alter Dauerauftrag Zahlung an Verwalter.
        Public ObjR3AltVer As Short 'alter Dauerauftrag Zahlung an Konto 3.
        Public ObjR4AltVer As Short 'alter Dauerauftrag Zahlung an Konto 4.
        Public ObjR1WPlaBetr As Decimal 'WirtschPlan alter Dauerauftrag Zahlung an Folge.
        Public ObjR2WPlaBetr As Decimal 'WirtschPlan alter Dauerauftrag Zahlung an Verwalter.
        Public ObjR3WPlaBetr As Decimal 'WirtschPlan alter Dauerauftrag Zahlung an Konto 3.
        Public ObjR4WPlaBetr As Decimal 'WirtschPlan alter Dauerauftrag Zahlung an Konto 4.
        Public ObjR1WPlaVer As Short 'WirtschPlan alter Dauerauftrag Zahlung an Konto Folge
        Public ObjR2WPlaVer As Short 'WirtschPlan alter Dauerauftrag Zahlung an Verwalter.
        Public ObjR3WPlaVer As Short 'WirtschPlan alter Dauerauftrag Zahlung an Konto 3.
        Public ObjR4WPlaVer As Short 'WirtschPlan alter Dauerauftrag Zahlung an Konto 4.
        <VBFixedString(70)> Public ObjMText1 As String 'wird nicht verwendet
        <VBFixedString(70)> Public ObjMText2 As String 'wird nicht verwendet
        <VBFixedString(70)> Public ObjMText3 As String 'wird nicht verwendet
        <VBFixedString(70)> Public ObjMText4 As String 'wird nicht verwendet
        <VBFixedString(70)> Public ObjMText5 As String 'wird nicht verwendet
        <VBFixedString(70)> Public ObjTextAbrZ1 As String
        <VBFixedString(70)> Public ObjTextAbrZ2 As String
        <VBFixedString(70)> Public ObjTextAbrZ3 As String
        <VBFixedString(70)> Public ObjTextAbrZ4 As String
        <VBFixedString(70)> Public ObjTextWPlaZ1 As String
        <VBFixedString(70)> Public ObjTextWPlaZ2 As String
        <VBFixedString(70)> Public ObjTextWPlaZ3 As String
        <VBFixedString(70)> Public ObjTextWPlaZ4 As String
        <VBFixedString(25)> Public ObjEigenTele1 As String 'Telefon 1 des Eigentümers
        <VBFixedString(25)> Public ObjEigenTele2 As String 'Telefon 2 des Eigentümer
        <VBFixedString(25)> Public ObjEigenHandy1 As String 'Handy 1 des Eigentümers
        <VBFixedString(25)> Public ObjEigenHandy2 As String 'Handy 2 des Eigentümer
        ''' <summary>
        ''' This field is 30 characters. An IBAN of the full 34 would lose its last 4 characters
        ''' when written.
        ''' </summary>
        <VBFixedString(30)> Public ObjBkIBAN As String 'wird nicht verwendet / daher '='+ 29 Leerzeichen
        <VBFixedString(15)> Public ObjBkBIC As String 'wird nicht verwendet / daher '' + 14 Leerzeichen
        ''' <summary>
        ''' ObjFrei1 is what is left of the 6000 bytes, 6000 - 3188 = 2812. A new field must come
        ''' out of it, e.g. one more Decimal leaves 2796.
        ''' </summary>
        <VBFixedString(2812)> Public ObjFrei1 As String 'Resphersonal
    End Structure

    Public H6DObjSatz As TypeH6DObj

    ''' <summary>
    ''' These are working copies named H plus the structure field name. They are separate variables,
    ''' so a change here reaches the file only after it is copied into H6DObjSatz and that record is
    ''' written.
    ''' </summary>
    Public HObjSKZ As String
    Public HObjEM As String
    Public HObjStr As String
    Public HObjPLZ As String
    Public HObjOrt As String
    Public HObjEigen1 As String
    Public HObjEigen2 As String
    Public HObjEigenLand As String
    Public HObjEigenStr As String
    Public HObjEigenPLZ As String
    Public HObjEigenOrt As String
    Public HObjlNKAbr As String
    Public HObjlHzAbr As String
    Public HObjlSich As String
    Public HObjlSoll As String
    Public HObjlLast As String
    Public HObjlZahl As String
    Public HObjUstIdNr As String
    Public HObjBem1 As String
    Public HObjTermi1 As String
    Public HObjBem2 As String
    Public HObjTermi2 As String
    Public HObjBem3 As String
    Public HObjTermi3 As String
    Public HObjBem4 As String
    Public HObjTermi4 As String
    Public HObjBem5 As String
    Public HObjTermi5 As String
    Public HObjBem6 As String
    Public HObjTermi6 As String
    Public HObjWaehr4 As String
    Public HObjBkAnf1 As Decimal
    Public HObjBkBez As String
    Public HObjBkBLZ1 As String
    Public HObjBkKto1 As String
    Public HObjBkKtoInh As String
    Public HObjBevBank1JN As Boolean
    Public HObjBk1AltZahl1SatzNr As Short
    Public HObjBk1AltZahl2SatzNr As Short
    Public HObjBk1AltZahl3SatzNr As Short
    Public HObjBk1AltZahl4SatzNr As Short
    Public HObjBk1AltZahl5SatzNr As Short
    Public HObjBkAnf2 As Decimal
    Public HObjBkBez2 As String
    Public HObjBkBLZ2 As String
    Public HObjBkKto2 As String
    Public HObjBk2KtoInh As String
    Public HObjBevBank2JN As Boolean
    Public HObjBk2AltZahl1SatzNr As Short
    Public HObjBk2AltZahl2SatzNr As Short
    Public HObjBk2AltZahl3SatzNr As Short
    Public HObjBk2AltZahl4SatzNr As Short
    Public HObjBk2AltZahl5SatzNr As Short
    Public HObjBkAnf3 As Decimal
    Public HObjBkBez3 As String
    Public HObjBkBLZ3 As String
    Public HObjBkKto3 As String
    Public HObjBk3KtoInh As String
    Public HObjBevBank3JN As Boolean
    Public HObjBk3AltZahl1SatzNr As Short
    Public HObjBk3AltZahl2SatzNr As Short
    Public HObjBk3AltZahl3SatzNr As Short
    Public HObjBk3AltZahl4SatzNr As Short
    Public HObjBk3AltZahl5SatzNr As Short
    Public HObjBkAnf4 As Decimal
    Public HObjBkBez4 As String
    Public HObjBkBLZ4 As String
    Public HObjBkKto4 As String
    Public HObjBk4KtoInh As String
    Public HObjBevBank4JN As Boolean
    Public HObjBk4AltZahl1SatzNr As Short
    Public HObjBk4AltZahl2SatzNr As Short
    Public HObjBk4AltZahl3SatzNr As Short
    Public HObjBk4AltZahl4SatzNr As Short
    Public HObjBk4AltZahl5SatzNr As Short
    Public HObjBkAnf5 As Decimal
    Public HObjBkBez5 As String
    Public HObjBkBLZ5 As String
    Public HObjBkKto5 As String
    Public HObjBk5KtoInh As String
    Public HObjBevBank5JN As Boolean
    Public HObjBk5AltZahl1SatzNr As Short
    Public HObjBk5AltZahl2SatzNr As Short
    Public HObjBk5AltZahl3SatzNr As Short
    Public HObjBk5AltZahl4SatzNr As Short
    Public HObjBk5AltZahl5SatzNr As Short
    Public HObjBkAnf6 As Decimal
    Public HObjBkBez6 As String
    Public HObjBkBLZ6 As String
    Public HObjBkKto6 As String
    Public HObjBk6KtoInh As String
    Public HObjBevBank6JN As Boolean
    Public HObjBk6AltZahl1SatzNr As Short
    Public HObjBk6AltZahl2SatzNr As Short
    Public HObjBk6AltZahl3SatzNr As Short
    Public HObjBk6AltZahl4SatzNr As Short
    Public HObjBk6AltZahl5SatzNr As Short
    Public HObjRueckBez1 As String
    Public HObjRueckAnf1 As Decimal
    Public HObjRueckBez2 As String
    Public HObjRueckAnf2 As Decimal
    Public HObjRueckBez3 As String
    Public HObjRueckAnf3 As Decimal
    Public HObjRueckBez4 As String
    Public HObjRueckAnf4 As Decimal
    Public HObjEhtAnz As Decimal
    Public HObjGarAnz As Decimal
    Public HObjQM As Decimal
    Public HObjNFl As Decimal
    Public HObjStpAnz As Decimal
    Public HObjGA1 As Decimal
    Public HObjGA1Name As String
    Public HObjGA1Kurz As String
    Public HObjGA2 As Decimal
    Public HObjGA2Name As String
    Public HObjGA2Kurz As String
    Public HObjGA3 As Decimal
    Public HObjGA3Name As String
    Public HObjGA3Kurz As String
    Public HObjGA4 As Decimal
    Public HObjGA4Name As String
    Public HObjGA4Kurz As String
    Public HObjGA5 As Decimal
    Public HObjGA5Name As String
    Public HObjGA5Kurz As String
    Public HObjKBezZ1 As String
    Public HObjKBezZ2 As String
    Public HObjKBezZ3 As String
    Public HObjKBezZ4 As String
    Public HObjKBezZ5 As String
    Public HObjKBezZ123 As String
    Public HObjKBezZ234 As String
    Public HObjKBezZ345 As String
    Public HObjZus1 As Decimal
    Public HObjKBezZus1 As String
    Public HObjZus2 As Decimal
    Public HObjKBezZus2 As String
    Public HObjZus3 As Decimal
    Public HObjKBezZus3 As String
    Public HObjZus4 As Decimal
    Public HObjKBezZus4 As String
    Public HObjZus5 As Decimal
    Public HObjKBezZus5 As String
    Public HObjZus6 As Decimal
    Public HObjKBezZus6 As String
    Public HObjZus7 As Decimal
    Public HObjKBezZus7 As String
    Public HObjMahnUeb As String
    Public HObjIhrAnsprechDruJN As Boolean
    Public HObjIhrAnsprechZ1 As String
    Public HObjIhrAnsprechZ2 As String
    Public HObjIhrAnsprechZ3 As String
    Public HObjR1AltBetr As Decimal
    Public HObjR2AltBetr As Decimal
    Public HObjR3AltBetr As Decimal
    Public HObjR4AltBetr As Decimal
    Public HObjR1AltVer As Short
    Public HObjR2AltVer As Short
    Public HObjR3AltVer As Short
    Public HObjR4AltVer As Short
    Public HObjR1WPlaBetr As Decimal
    Public HObjR2WPlaBetr As Decimal
    Public HObjR3WPlaBetr As Decimal
    Public HObjR4WPlaBetr As Decimal
    Public HObjR1WPlaVer As Short
    Public HObjR2WPlaVer As Short
    Public HObjR3WPlaVer As Short
    Public HObjR4WPlaVer As Short
    Public HObjMText1 As String
    Public HObjMText2 As String
    Public HObjMText3 As String
    Public HObjMText4 As String
    Public HObjMText5 As String
    Public HObjTextAbrZ1 As String
    Public HObjTextAbrZ2 As String
    Public HObjTextAbrZ3 As String
    Public HObjTextAbrZ4 As String
    Public HObjTextWPlaZ1 As String
    Public HObjTextWPlaZ2 As String
    Public HObjTextWPlaZ3 As String
    Public HObjTextWPlaZ4 As String
    Public HObjEigenTele1 As String
    Public HObjEigenTele2 As String
    Public HObjEigenHandy1 As String
    Public HObjEigenHandy2 As String
    Public HObjBkIBAN As String
    Public HObjBkBIC As String
    Public HObjFrei1 As String

    'Generelle STammdaten
    Public ZObj1 As Integer
    Public ZObj2 As Integer
    Public DNr6Obj As Integer
    'Satzlänge
    Public Const HObj6SatzLen As Integer = 6000
    Public H6ObjNr As Short
    '----------------------------------------------------------------------------------------------
    'Verwaltungs- und Abrechnungskonto für je ein Objekt /  VKto Satz
    '----------------------------------------------------------------------------------------------
    Structure TypeH6DVKto
        ''' <summary>
        ''' HausM-Konto record. The fields take 5 + 15 + 2 + 3 × 16 + 28 = 98 bytes and VKtoFrei1
        ''' adds 402, giving the 500 of HVKtoMSatzLen.
        ''' </summary>
        <VBFixedString(5)> Public VKtoSKZ As String 'Satzkennzeichen
        <VBFixedString(15)> Public VKtoKurz As String 'Verwaltungskonto Raifei1
        Public VKtoVer As Short 'Schlüssel der Kontoverarbeitung 0-99
        Public VKtoAlt As Decimal
        Public VKtoWPla As Decimal
        Public VKtoMwStProz As Decimal
        <VBFixedString(28)> Public VKtoBem As String
        <VBFixedString(402)> Public VKtoFrei1 As String 'Kontonummer  0-99
    End Structure

    Public H6DVKtoSatz As TypeH6DVKto
    '----------------------------------------------------------------------------------
    'H6DVKtoM Stammdaten Verarbeitungs- und Abrechnungskonto aus Haus/Objekt Mehrzahl
    '----------------------------------------------------------------------------------

    Public HVKtoSKZ As String
    Public HVKtoKurz As String 'Verwaltungskonto
    Public HVKtoVer As Short 'Schlüssel der Kontoverarbeitung
    Public HVKtoAlt As Decimal
    Public HVKtoWPla As Decimal 'Sollwert
    Public HVKtoMwStProz As Decimal
    Public HVKtoBem As String
    Public HVKtoFrei1 As String
    '-----------------------------------------------------------------------------------------------
    'H6DVKtoM Stammdaten Verarbeitungs- und Abrechnungskonto aus Haus/Objekt Mehrzahl  Konto-Nr. Nr 1-99
    Public HVKtoNr As Short 'Schlüsselfeld
    Public DNrMVKto As Integer 'Schlüsselfeld
    ''' <summary>
    ''' This must stay equal to the TypeH6DVKto total of 98 + 402 bytes. Record n starts at byte (n
    ''' - 1) × 500 + 1.
    ''' </summary>
    Public Const HVKtoMSatzLen As Integer = 500
    Public HVKtoSatzNr As Integer 'relative Satz-Nr. im NeueZahlung.DatenSPeicher
    Public Const H6DVKtoDateiname As String = "H6DKTOM"
    Public HVKtoMwStProzAllg As Decimal
    Public ZVKto1 As Short
    Public ZVKtoVer As Short
    Public IndVKtoAnf As Short 'Abstand Kto-Satz z.B. VermA (Aufwand) bzw.KassA (intern) in Array TVKto(Z1,Z2)
    Public HTVKtoGeladen As Boolean

    'H6DBestVKto mit Daten der Verarbeitungs- und Abrechnungskonto aus systeminternen Kontoverarbeitungsarten (invariabler Text)
    '----------------------------------------------------------------------------------------------------------------------------------------
    'Tabelle mit Teilnehmer Eigentümer-Adressen, Eigen-Konto, Haus-Konto, Mieter-Konto   TvKto
    '-----------------------------------------------------------------------------------------------------------------------------------------------------------

    Public Const KVerMax As Short = 63  'n zzgl. to array     Max-Index des Arrays
    Public HTVKtoMwStProz As Decimal 'MwstProz 0-99 für VKtoNr 0-99
    'Zeilennummern Kto-Verarbeitung
    Public Const KEhtAnz As Short = 1  'Anzahl der Einheiten wird in Zeile%13 gedruckt
    Public Const KGarAnz As Short = 2  'Anzahl der Garagen % 12 gedruckt
    Public Const KQM As Short = 3  'Anzahl der qm im Mietobjekt wird in Zeile % 14 gedruckt
    Public Const KNFl As Short = 4 'Anzahl der Kosteneinheiten im Objekt wird nicht verwendet
    Public Const KPers1 As Short = 5  'Anzahl der Bewohner in Gruppe 1
    Public Const KPers2 As Short = 6  'Anzahl der Bewohner in Gruppe 2
    Public Const KPers3 As Short = 7  'Anzahl der Bewohner in Gruppe 3
    Public Const KProz1 As Short = 8  'Prozentanteil der Mieter am Betrag
    Public Const KProz2 As Short = 9  'Prozentanteil der Vermieter am Betrag
    Public Const KGA1 As Short = 10   'Anzahl der Gegenstand Art 1
    Public Const KGA2 As Short = 11   'Anzahl der Gegenstand Art 2
    Public Const KGA3 As Short = 12   'Anzahl der Gegenstand Art 3
    Public Const KGA4 As Short = 13   'Anzahl der Gegenstand Art 4
    Public Const KGA5 As Short = 14   'Anzahl der Gegenstand Art 5
    Public Const KZus1 As Short = 15   'Zusatzbetrag 1
    Public Const KZus2 As Short = 16   'Zusatzbetrag 2
    Public Const KZus3 As Short = 17   'Zusatzbetrag 3
    Public Const KZus4 As Short = 18   'Zusatzbetrag 4
    Public Const KZus5 As Short = 19   'Zusatzbetrag 5
    Public Const KZus6 As Short = 20   'Zusatzbetrag 6
    Public Const KZus7 As Short = 21   'Zusatzbetrag 7
    Public Const KZaehl1 As Short = 22   'Zähler 1
    Public Const KZaehl2 As Short = 23   'Zähler 2
    Public Const KZaehl3 As Short = 24   'Zähler 3
    Public Const KZaehl4 As Short = 25   'Zähler 4
    Public Const KZaehl5 As Short = 26   'Zähler 5
    Public Const KManA As Short = 27   'Manuelle Abbuchung möglich, wird bei gleichzeitiger Eingabe Alt % 14 gedruckt
    Public Const KStpAnz As Short = 28   'Anzahl der Stellplätze % 13 gedruckt
    Public Const KAusl As Short = 30  'Auslagen wird nicht verwendet
    Public Const KEinV As Short = 31   'Einlagen auf Verwalter Kto  Mehreingänge bei Anfang + Alt-Eing zusammen von Bk
    Public Const KEinA As Short = 32   'Einlagen auf allgemeines Girokonto wird nicht verwendet
    Public Const KKaut As Short = 33   'Kaution
    Public Const KOhne As Short = 40  'ohne Verarbeitung wird nicht behandelt
    Public Const KZiErtr1 As Short = 41  'allgemeine Zinsen bilden  Pos 54-57 25% vom Betrag  Respauschale
    Public Const KRueckE1 As Short = 42  'Rückerstattungen gleich im Eigenbestandskonto SollVortrag + AnfangsEigBetr.
    Public Const KZiErtr2 As Short = 43  'Zinsertrag Sicherungskonto allgemein Pos 62 Ziba
    Public Const KRueckE2 As Short = 44  'Rückerstattung nach Kontobewegungen auf dem Sicherungskonto, z.B. Kaution Ziba
    Public Const KZiErtr3 As Short = 45  'Zinsertrag Geld-Anlagekonto allgemein z.B. 50% Pos61 54-55-57
    Public Const KRueckE3 As Short = 46  'Rückerstattung von Addition Zusatzkonten, diese im VerwKto als Aufwand NUR Hauskten
    Public Const KUmb As Short = 48   'Platzhalter für Primanota-Daten zur Berücksichtigung bei Umbuchungen
    Public Const KPriv As Short = 49   'Mieterkonto mit anderen Umlagen und Zahlungen
    Public Const KSoErtr1 As Short = 51   'Sonderertrag-Umlage wie Eigentümerkonto 51 zur Verrechnung mit Verwalterzahlung
    Public Const KSoErtr2 As Short = 52   'Sonderertrag-Umlage wie Eigentümerkonto 52 zur Verrechnung mit Verwalterzahlung
    Public Const KSoErtr3 As Short = 53   'Sonderertrag-Umlage wie Eigentümerkonto 53 zur Verrechnung mit Verwalterzahlung
    Public Const KZiErtr4 As Short = 54   'allgemeine Zinsen bilden Pos 54-57 25% vom Betrag
    Public Const KRueckE4 As Short = 55   'Rückerstattungen gleich im Eigenbestandskonto SollVortrag + AnfangsEigBetr.
    Public Const KSoErtr4 As Short = 56   'Uebertrag Einnahmen Sonderertrag 3 % von Zahllast für Verwalter ab Beginn Dez. ausw.
    Public Const KZaehl123 As Short = 61   'Kontobeschreibung Zaehler z.B. Wasserzaehler kurz Zaehler 1-2-3 (Bsp. Heizung-FKZ-WZ)
    Public Const KZaehl234 As Short = 62   'Kontobeschreibung Zaehler z.B. Heizung Wasserzaehler kurz Zaehler 2-3-4 (Bsp. LsffKlima-Biogas-Heizenergie)
    Public Const KZaehl345 As Short = 63   'Kontobeschreibung Zaehler - reserviert für Platz in den Teilnehmerstz.\


    'Umsatzsteuerberechnung in IndexTClZa bzw. IndexTClZi  siehe Komm. in Programm ObjSt8M.Form
    'die Bezeichnungen können auch anders lauten, z.B. auf Deutsch, wenn es IndClassTxTvKto To B. '' 41' heisst


    'Eigene Stammdaten nicht Eigentümer, Mieter oder HausM-Konto mehrmals vergebbar gem. Numerierung
    '----------------------------------------------------------------------------------------------
    'Tabelle mit Verwaltungs-, Abrechnungs- und Bankdaten des Verwalters                                          BestVKto
    '----------------------------------------------------------------------------------------------

    'Eigene Bank-Kto-Daten H6DBkM lesen H6sr
    '-----------------------------------------------

    Structure TypeH6DBank
        ''' <summary>
        ''' Own-bank record. It has twelve account blocks of 103 bytes each (1236) and twelve
        ''' IBAN/BIC pairs of 25 + 15 = 40 bytes (480). With the 5-byte BkMSKZ that is 1721 bytes,
        ''' and BkMFrei1 brings it to the 3000 of HBkMSatzLen.
        ''' </summary>
        <VBFixedString(5)> Public BkMSKZ As String 'Satzkennzeichen 5 Stellen
        Public BkMBkAnf1 As Decimal  'Anfangsbestand der Kontobewegung
        <VBFixedString(30)> Public BkMBkBez1 As String 'wird nicht verwendet
        <VBFixedString(8)> Public BkMBkBLZ1 As String 'wird nicht verwendet
        <VBFixedString(10)> Public BkMBkKto1 As String 'wird nicht verwendet
        <VBFixedString(27)> Public BkMBkKtoInh1 As String 'wird nicht verwendet
        Public BkMBevBankJN1 As Boolean   'True= Kto-Nr 1 ist Bevorzugter Kto
        Public Bk1ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
        Public Bk1ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk1ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk1ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk1ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
        Public BkMBkAnf2 As Decimal  'Anfangsbestand der Kontobewegung
        <VBFixedString(30)> Public BkMBkBez2 As String 'wird nicht verwendet
        <VBFixedString(8)> Public BkMBkBLZ2 As String 'wird nicht verwendet
        <VBFixedString(10)> Public BkMBkKto2 As String 'wird nicht verwendet
        <VBFixedString(27)> Public BkMBkKtoInh2 As String 'wird nicht verwendet
        Public BkMBevBankJN2 As Boolean 'True= Kto-Nr 2 ist Bevorzugter Kto
        Public Bk2ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
        Public Bk2ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk2ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk2ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk2ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
        Public BkMBkAnf3 As Decimal  'Anfangsbestand der Kontobewegung
        <VBFixedString(30)> Public BkMBkBez3 As String 'wird nicht verwendet
        <VBFixedString(8)> Public BkMBkBLZ3 As String 'wird nicht verwendet
        <VBFixedString(10)> Public BkMBkKto3 As String 'wird nicht verwendet
        <VBFixedString(27)> Public BkMBkKtoInh3 As String 'wird nicht verwendet
        Public BkMBevBankJN3 As Boolean 'True= Kto-Nr 2 ist Bevorzugter Kto
        Public Bk3ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
        Public Bk3ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk3ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk3ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk3ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
        Public BkMBkAnf4 As Decimal  'Anfangsbestand der Kontobewegung
        <VBFixedString(30)> Public BkMBkBez4 As String 'wird nicht verwendet
        <VBFixedString(8)> Public BkMBkBLZ4 As String 'wird nicht verwendet
        <VBFixedString(10)> Public BkMBkKto4 As String 'wird nicht verwendet
        <VBFixedString(27)> Public BkMBkKtoInh4 As String 'wird nicht verwendet
        Public BkMBevBankJN4 As Boolean 'True= Kto-Nr 2 ist Bevorzugter Kto
        Public Bk4ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
        Public Bk4ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk4ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk4ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk4ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
        Public BkMBkAnf5 As Decimal  'Anfangsbestand der Kontobewegung
        <VBFixedString(30)> Public BkMBkBez5 As String 'wird nicht verwendet
        <VBFixedString(8)> Public BkMBkBLZ5 As String 'wird nicht verwendet
        <VBFixedString(10)> Public BkMBkKto5 As String 'wird nicht verwendet
        <VBFixedString(27)> Public BkMBkKtoInh5 As String 'wird nicht verwendet
        Public BkMBevBankJN5 As Boolean 'True= Kto-Nr 2 ist Bevorzugter Kto
        Public Bk5ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
        Public Bk5ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk5ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk5ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk5ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
        Public BkMBkAnf6 As Decimal  'Anfangsbestand der Kontobewegung
        <VBFixedString(30)> Public BkMBkBez6 As String 'wird nicht verwendet
        <VBFixedString(8)> Public BkMBkBLZ6 As String 'wird nicht verwendet
        <VBFixedString(10)> Public BkMBkKto6 As String 'wird nicht verwendet
        <VBFixedString(27)> Public BkMBkKtoInh6 As String 'wird nicht verwendet
        Public BkMBevBankJN6 As Boolean 'True= Kto-Nr 2 ist Bevorzugter Kto
        Public Bk6ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
        Public Bk6ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk6ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk6ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk6ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
        Public BkMBkAnf7 As Decimal  'Anfangsbestand der Kontobewegung
        <VBFixedString(30)> Public BkMBkBez7 As String 'wird nicht verwendet
        <VBFixedString(8)> Public BkMBkBLZ7 As String 'wird nicht verwendet
        <VBFixedString(10)> Public BkMBkKto7 As String 'wird nicht verwendet
        <VBFixedString(27)> Public BkMBkKtoInh7 As String 'wird nicht verwendet
        Public BkMBevBankJN7 As Boolean 'True= Kto-Nr 2 ist Bevorzugter Kto
        Public Bk7ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
        Public Bk7ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk7ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk7ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk7ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
        Public BkMBkAnf8 As Decimal  'Anfangsbestand der Kontobewegung
        <VBFixedString(30)> Public BkMBkBez8 As String 'wird nicht verwendet
        <VBFixedString(8)> Public BkMBkBLZ8 As String 'wird nicht verwendet
        <VBFixedString(10)> Public BkMBkKto8 As String 'wird nicht verwendet
        <VBFixedString(27)> Public BkMBkKtoInh8 As String 'wird nicht verwendet
        Public BkMBevBankJN8 As Boolean 'True= Kto-Nr 2 ist Bevorzugter Kto
        Public Bk8ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
        Public Bk8ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk8ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk8ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk8ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
        Public BkMBkAnf9 As Decimal  'Anfangsbestand der Kontobewegung
        <VBFixedString(30)> Public BkMBkBez9 As String 'wird nicht verwendet
        <VBFixedString(8)> Public BkMBkBLZ9 As String 'wird nicht verwendet
        <VBFixedString(10)> Public BkMBkKto9 As String 'wird nicht verwendet
        <VBFixedString(27)> Public BkMBkKtoInh9 As String 'wird nicht verwendet
        Public BkMBevBankJN9 As Boolean 'True= Kto-Nr 2 ist Bevorzugter Kto
        Public Bk9ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
        Public Bk9ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk9ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk9ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk9ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
        Public BkMBkAnf10 As Decimal  'Anfangsbestand der Kontobewegung
        <VBFixedString(30)> Public BkMBkBez10 As String 'wird nicht verwendet
        <VBFixedString(8)> Public BkMBkBLZ10 As String 'wird nicht verwendet
        <VBFixedString(10)> Public BkMBkKto10 As String 'wird nicht verwendet
        <VBFixedString(27)> Public BkMBkKtoInh10 As String 'wird nicht verwendet
        Public BkMBevBankJN10 As Boolean 'True= Kto-Nr 2 ist Bevorzugter Kto
        Public Bk10ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
        Public Bk10ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk10ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk10ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk10ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
        Public BkMBkAnf11 As Decimal  'Anfangsbestand der Kontobewegung
        <VBFixedString(30)> Public BkMBkBez11 As String 'wird nicht verwendet
        <VBFixedString(8)> Public BkMBkBLZ11 As String 'wird nicht verwendet
        <VBFixedString(10)> Public BkMBkKto11 As String 'wird nicht verwendet
        <VBFixedString(27)> Public BkMBkKtoInh11 As String 'wird nicht verwendet
        Public BkMBevBankJN11 As Boolean 'True= Kto-Nr 2 ist Bevorzugter Kto
        Public Bk11ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
        Public Bk11ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk11ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk11ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk11ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
        Public BkMBkAnf12 As Decimal  'Anfangsbestand der Kontobewegung
        <VBFixedString(30)> Public BkMBkBez12 As String 'wird nicht verwendet
        <VBFixedString(8)> Public BkMBkBLZ12 As String 'wird nicht verwendet
        <VBFixedString(10)> Public BkMBkKto12 As String 'wird nicht verwendet
        <VBFixedString(27)> Public BkMBkKtoInh12 As String 'wird nicht verwendet
        Public BkMBevBankJN12 As Boolean 'True= Kto-Nr 2 ist Bevorzugter Kto
        Public Bk12ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
        Public Bk12ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk12ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk12ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
        Public Bk12ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
        ''' <summary>
        ''' 25 characters fit a German IBAN of 22. Longer foreign IBANs, which can reach 34
        ''' characters, are cut when the record is written.
        ''' </summary>
        <VBFixedString(25)> Public BkMBkIBAN1 As String 'wird nicht verwendet / daher '='+ 29 Leerzeichen
        <VBFixedString(15)> Public BkMBkBIC1 As String 'wird nicht verwendet / daher '' + 14 Leerzeichen
        <VBFixedString(25)> Public BkMBkIBAN2 As String 'wird nicht verwendet/ daher '='+ 29 Leerzeichen
        <VBFixedString(15)> Public BkMBkBIC2 As String 'wird nicht verwendet/ daher '' + 14 Leerzeichen
        <VBFixedString(25)> Public BkMBkIBAN3 As String 'wird nicht verwendet / daher '='+ 29 Leerzeichen
        <VBFixedString(15)> Public BkMBkBIC3 As String 'wird nicht verwendet / daher '' + 14 Leerzeichen
        <VBFixedString(25)> Public BkMBkIBAN4 As String 'wird nicht verwendet / daher '='+ 29 Leerzeichen
        <VBFixedString(15)> Public BkMBkBIC4 As String 'wird nicht verwendet / daher '' + 14 Leerzeichen
        <VBFixedString(25)> Public BkMBkIBAN5 As String 'wird nicht verwendet / daher '='+ 29 Leerzeichen
        <VBFixedString(15)> Public BkMBkBIC5 As String 'wird nicht verwendet / daher '' + 14 Leerzeichen
        <VBFixedString(25)> Public BkMBkIBAN6 As String 'wird nicht verwendet / daher '='+ 29 Leerzeichen
        <VBFixedString(15)> Public BkMBkBIC6 As String 'wird nicht verwendet / daher '' + 14 Leerzeichen
        <VBFixedString(25)> Public BkMBkIBAN7 As String 'wird nicht verwendet / daher '='+ 29 Leerzeichen
        <VBFixedString(15)> Public BkMBkBIC7 As String 'wird nicht verwendet / daher '' + 14 Leerzeichen
        <VBFixedString(25)> Public BkMBkIBAN8 As String 'wird nicht verwendet / daher '='+ 29 Leerzeichen
        <VBFixedString(15)> Public BkMBkBIC8 As String 'wird nicht verwendet / daher '' + 14 Leerzeichen
        <VBFixedString(25)> Public BkMBkIBAN9 As String 'wird nicht verwendet / daher '='+ 29 Leerzeichen
        <VBFixedString(15)> Public BkMBkBIC9 As String 'wird nicht verwendet / daher '' + 14 Leerzeichen
        <VBFixedString(25)> Public BkMBkIBAN10 As String 'wird nicht verwendet / daher '='+ 29 Leerzeichen
        <VBFixedString(15)> Public BkMBkBIC10 As String 'wird nicht verwendet / daher '' + 14 Leerzeichen
        <VBFixedString(25)> Public BkMBkIBAN11 As String 'wird nicht verwendet / daher '='+ 29 Leerzeichen
        <VBFixedString(15)> Public BkMBkBIC11 As String 'wird nicht verwendet / daher '' + 14 Leerzeichen
        <VBFixedString(25)> Public BkMBkIBAN12 As String 'wird nicht verwendet / daher '='+ 29 Leerzeichen
        <VBFixedString(15)> Public BkMBkBIC12 As String  'wird nicht verwendet / daher '' + 14 Leerzeichen
        ''' <summary>
        ''' BkMFrei1 = 3000 - 1721 = 1279. A field can only be enlarged by taking the same number of
        ''' bytes from here.
        ''' </summary>
        <VBFixedString(1279)> Public BkMFrei1 As String 'Satzende
    End Structure

    Public H6DBkMSatz As TypeH6DBank

    '-------------------------------------------------------------------------
    '   H6DBkM  Stammdaten Check ob Satz gelesen wurde     DIM Anw Nr 1-99 Array
    '-------------------------------------------------------------------------
    Public HBkMSKZ As String 'Satzkennzeichen 5 Stellen
    Public HBkMBkAnf1 As Decimal  'Anfangsbestand der Kontobewegung Kto-Nr 1
    Public HBkMBkBez1 As String 'wird nicht verwendet
    Public HBkMBkBLZ1 As String 'wird nicht verwendet
    Public HBkMBkKto1 As String 'wird nicht verwendet
    Public HBkMBkKtoInh1 As String 'wird nicht verwendet
    Public HBkMBevBankJN1 As Boolean   'True= Kto-Nr 1 ist Bevorzugter Kto
    Public HBk1ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
    Public HBk1ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk1ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk1ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk1ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
    Public HBkMBkAnf2 As Decimal  'Anfangsbestand der Kontobewegung Kto-Nr 2
    Public HBkMBkBez2 As String 'wird nicht verwendet
    Public HBkMBkBLZ2 As String 'wird nicht verwendet
    Public HBkMBkKto2 As String 'wird nicht verwendet
    Public HBkMBkKtoInh2 As String 'wird nicht verwendet
    Public HBkMBevBankJN2 As Boolean 'True= Kto-Nr 2 ist Bevorzugter Kto
    Public HBk2ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 1 immer aktuell)
    Public HBk2ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk2ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk2ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk2ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
    Public HBkMBkAnf3 As Decimal  'Anfangsbestand der Kontobewegung Kto-Nr 3
    Public HBkMBkBez3 As String 'wird nicht verwendet
    Public HBkMBkBLZ3 As String 'wird nicht verwendet
    Public HBkMBkKto3 As String 'wird nicht verwendet
    Public HBkMBkKtoInh3 As String 'wird nicht verwendet
    Public HBkMBevBankJN3 As Boolean 'True= Kto-Nr 3 ist Bevorzugter Kto
    Public HBk3ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 3 immer aktuell)
    Public HBk3ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk3ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk3ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk3ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
    Public HBkMBkAnf4 As Decimal  'Anfangsbestand der Kontobewegung Kto-Nr 4
    Public HBkMBkBez4 As String 'wird nicht verwendet
    Public HBkMBkBLZ4 As String 'wird nicht verwendet
    Public HBkMBkKto4 As String 'wird nicht verwendet
    Public HBkMBkKtoInh4 As String 'wird nicht verwendet
    Public HBkMBevBankJN4 As Boolean 'True= Kto-Nr 4 ist Bevorzugter Kto
    Public HBk4ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 4 immer aktuell)
    Public HBk4ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk4ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk4ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk4ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
    Public HBkMBkAnf5 As Decimal  'Anfangsbestand der Kontobewegung Kto-Nr 5
    Public HBkMBkBez5 As String 'wird nicht verwendet
    Public HBkMBkBLZ5 As String 'wird nicht verwendet
    Public HBkMBkKto5 As String 'wird nicht verwendet
    Public HBkMBkKtoInh5 As String 'wird nicht verwendet
    Public HBkMBevBankJN5 As Boolean 'True= Kto-Nr 5 ist Bevorzugter Kto
    Public HBk5ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 5 immer aktuell)
    Public HBk5ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk5ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk5ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk5ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
    Public HBkMBkAnf6 As Decimal  'Anfangsbestand der Kontobewegung Kto-Nr 6
    Public HBkMBkBez6 As String 'wird nicht verwendet
    Public HBkMBkBLZ6 As String 'wird nicht verwendet
    Public HBkMBkKto6 As String 'wird nicht verwendet
    Public HBkMBkKtoInh6 As String 'wird nicht verwendet
    Public HBkMBevBankJN6 As Boolean 'True= Kto-Nr 6 ist Bevorzugter Kto
    Public HBk6ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 6 immer aktuell)
    Public HBk6ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk6ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk6ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk6ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
    Public HBkMBkAnf7 As Decimal  'Anfangsbestand der Kontobewegung Kto-Nr 7
    Public HBkMBkBez7 As String  'wird nicht verwendet
    Public HBkMBkBLZ7 As String 'wird nicht verwendet
    Public HBkMBkKto7 As String 'wird nicht verwendet
    Public HBkMBkKtoInh7 As String 'wird nicht verwendet
    Public HBkMBevBankJN7 As Boolean 'True= Kto-Nr 7 ist Bevorzugter Kto
    Public HBk7ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 7 immer aktuell)
    Public HBk7ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk7ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk7ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk7ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
    Public HBkMBkAnf8 As Decimal  'Anfangsbestand der Kontobewegung Kto-Nr 8
    Public HBkMBkBez8 As String 'wird nicht verwendet
    Public HBkMBkBLZ8 As String 'wird nicht verwendet
    Public HBkMBkKto8 As String 'wird nicht verwendet
    Public HBkMBkKtoInh8 As String 'wird nicht verwendet
    Public HBkMBevBankJN8 As Boolean 'True= Kto-Nr 8 ist Bevorzugter Kto
    Public HBk8ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 8 immer aktuell)
    Public HBk8ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk8ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk8ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk8ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
    Public HBkMBkAnf9 As Decimal  'Anfangsbestand der Kontobewegung Kto-Nr 9
    Public HBkMBkBez9 As String 'wird nicht verwendet
    Public HBkMBkBLZ9 As String 'wird nicht verwendet
    Public HBkMBkKto9 As String 'wird nicht verwendet
    Public HBkMBkKtoInh9 As String 'wird nicht verwendet
    Public HBkMBevBankJN9 As Boolean 'True= Kto-Nr 9 ist Bevorzugter Kto
    Public HBk9ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 9 immer aktuell)
    Public HBk9ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk9ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk9ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk9ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
    Public HBkMBkAnf10 As Decimal 'Anfangsbestand der Kontobewegung Kto-Nr 10
    Public HBkMBkBez10 As String 'wird nicht verwendet
    Public HBkMBkBLZ10 As String 'wird nicht verwendet
    Public HBkMBkKto10 As String 'wird nicht verwendet
    Public HBkMBkKtoInh10 As String 'wird nicht verwendet
    Public HBkMBevBankJN10 As Boolean 'True= Kto-Nr 10 ist Bevorzugter Kto
    Public HBk10ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 10 immer aktuell)
    Public HBk10ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk10ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk10ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk10ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung 
    Public HBkMBkAnf11 As Decimal 'Anfangsbestand der Kontobewegung Kto-Nr 11
    Public HBkMBkBez11 As String  'wird nicht verwendet
    Public HBkMBkBLZ11 As String 'wird nicht verwendet
    Public HBkMBkKto11 As String 'wird nicht verwendet
    Public HBkMBkKtoInh11 As String 'wird nicht verwendet
    Public HBkMBevBankJN11 As Boolean 'True= Kto-Nr 11 ist Bevorzugter Kto
    Public HBk11ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 11 immer aktuell)
    Public HBk11ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk11ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk11ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk11ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
    Public HBkMBkAnf12 As Decimal 'Anfangsbestand der Kontobewegung Kto-Nr 12
    Public HBkMBkBez12 As String 'wird nicht verwendet
    Public HBkMBkBLZ12 As String 'wird nicht verwendet
    Public HBkMBkKto12 As String 'wird nicht verwendet
    Public HBkMBkKtoInh12 As String 'wird nicht verwendet                           
    Public HBkMBevBankJN12 As Boolean 'True= Kto-Nr 12 ist Bevorzugter Kto
    Public HBk12ZahlAlt1SatzNr As Short 'SatzNr FolgeZahl Alter Zahlungseingang m.SatzNr, Datum, Betrag (Kontobewegung Kto-Nr 12 immer aktuell)
    Public HBk12ZahlAlt2SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk12ZahlAlt3SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk12ZahlAlt4SatzNr As Short 'SatzNr wird nicht verwendet
    Public HBk12ZahlAlt5SatzNr As Short 'SatzNr letzte Kontobewegung
    Public HBkMBkIBAN1 As String 'wird nicht verwendet
    Public HBkMBkBIC1 As String 'wird nicht verwendet
    Public HBkMBkIBAN2 As String 'wird nicht verwendet
    Public HBkMBkBIC2 As String 'wird nicht verwendet
    Public HBkMBkIBAN3 As String 'wird nicht verwendet
    Public HBkMBkBIC3 As String 'wird nicht verwendet
    Public HBkMBkIBAN4 As String 'wird nicht verwendet
    Public HBkMBkBIC4 As String 'wird nicht verwendet
    Public HBkMBkIBAN5 As String 'wird nicht verwendet
    Public HBkMBkBIC5 As String 'wird nicht verwendet
    Public HBkMBkIBAN6 As String 'wird nicht verwendet
    Public HBkMBkBIC6 As String 'wird nicht verwendet 
    Public HBkMBkIBAN7 As String 'wird nicht verwendet
    Public HBkMBkBIC7 As String 'wird nicht verwendet
    Public HBkMBkIBAN8 As String 'wird nicht verwendet
    Public HBkMBkBIC8 As String 'wird nicht verwendet
    Public HBkMBkIBAN9 As String 'wird nicht verwendet
    Public HBkMBkBIC9 As String 'wird nicht verwendet
    Public HBkMBkIBAN10 As String 'wird nicht verwendet
    Public HBkMBkBIC10 As String 'wird nicht verwendet
    Public HBkMBkIBAN11 As String 'wird nicht verwendet
    Public HBkMBkBIC11 As String 'wird nicht verwendet 
    Public HBkMBkIBAN12 As String 'wird nicht verwendet
    Public HBkMBkBIC12 As String 'wird nicht verwendet

    Public HBkMFrei1 As String 'Satzende
    Public DNrMBkM As Integer
    Public Const HBkMSatzLen As Integer = 3000
    Public Const H6DBkMDateiname As String = "H6DBKM"
    Public HBk As Short 'Schlüsselfeld H6 Bank-Nr. 0=BankObj 1-? eigene Bank
    Public HGewBkBez As String 'gewählte Bankbezeichnung
    Public HGewBkKtoInh As String 'gewähltes Konto
    Public HGewBkIBAN As String 'gewählte Bank-IBAN
    Public HGewBkBIC As String 'gewählte Bank-BIC

    'Teilnehmerdatei----------------------------------------------------------------------
    'H6D Grunddaten mehrfach, Grundbeacheung zB Ehtnr /promill, Sammelkto, member%-Kto-List
    '---------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------
    'Tabelle mit Teilnehmer Eigentümer-Adressen, Eigen-Konto, Haus-Konto, Mieter-Konto   TvKto
    '-----------------------------------------------------------------------------------------------------------------------------------------------------------

    Structure TypeH6DEht
        ''' <summary>
        ''' Unit and tenant record of 10000 bytes, equal to HEht6SatzLen. The fields up to
        ''' EhtMahnGeb take 787 bytes, the amounts and the five rent steps reach 1293, and the
        ''' shares EhtEhtAnz to EhtProz2 reach 1405. The GA counts, meters, person groups and Zus
        ''' fields bring it to 2131, the ten deposit slots to 2421, and the 198 ManAAbr amounts to
        ''' 5589. The 99 ManAWPla amounts reach 7173, IBAN and BIC 7223, and EhtFrei1 takes the last
        ''' 2777.
        ''' </summary>
        <VBFixedString(5)> Public EhtSKZ As String 'Satzkennzeichen
        '''''Teile
        Public EhtNr1 As Short 'Nummer der Verarbeitung 1-999 (hintere 3 Stellen KTO-Nr. unklar)
        Public EhtNr2 As Short 'hintere 3 Stellen KTO-Nr. unklar 000-999
        <VBFixedString(15)> Public EhtLage As String 'Anzuzeigendes Kürzel „3 OG links“
        ''' <summary>
        ''' EhtArt is an Integer (4 bytes), unlike the Short numbers around it. Changing it to Short
        ''' would move every later field by 2 bytes.
        ''' </summary>
        Public EhtArt As Integer 'Art 0=Wohnung 1=Garage 2=Stellplatz 3= Gewerbe 4=Reserve
        Public EhtLeerJN As Boolean
        <VBFixedString(1)> Public EhtEM As String 'Geschlecht des Eigentümers
        <VBFixedString(35)> Public EhtName1 As String 'Nachname1
        <VBFixedString(35)> Public EhtName2 As String 'Vollname1
        <VBFixedString(35)> Public EhtStr As String 'Straße 1 allgemein bzw. Telefon bzw. Object -Bezeichnung
        <VBFixedString(3)> Public EhtLand As String 'Land für Auslandszahlungen wird nicht verwendet
        <VBFixedString(5)> Public EhtPLZ As String 'PLZ 2 normal und auch Ausland wird nicht verwendet
        <VBFixedString(30)> Public EhtOrt As String 'Ort 1 normal und auch Ausland wird nicht verwendet
        <VBFixedString(50)> Public EhtAnrede1 As String 'Vom Programm vergeben außer Mehrzahl
        <VBFixedString(50)> Public EhtAnrede2 As String
        <VBFixedString(25)> Public EhtTele1 As String
        <VBFixedString(25)> Public EhtTele2 As String
        <VBFixedString(25)> Public EhtHandy1 As String
        <VBFixedString(25)> Public EhtHandy2 As String
        <VBFixedString(50)> Public EhtEMail1 As String
        <VBFixedString(50)> Public EhtEMail2 As String
        <VBFixedString(10)> Public EhtAlphaCode As String
        <VBFixedString(10)> Public EhtVBeg As String 'Datum "30.12.17-
        <VBFixedString(10)> Public EhtVEnd As String 'Datum "01.01.21-" Das letzte Datum in Datei verbleibt gem Datum
        Public EhtEVermJN As Boolean
        <VBFixedString(30)> Public EhtEVermMKurz As String
        <VBFixedString(30)> Public EhtMVermEKurz As String
        'Positiv in Grunddaten beim Anwender, wird in Folgezahlung ausgedruckt
        <VBFixedString(51)> Public EhtBem1 As String
        <VBFixedString(10)> Public EhtTermi1 As String
        <VBFixedString(51)> Public EhtBem2 As String
        <VBFixedString(10)> Public EhtTermi2 As String
        '''''Teile
        Public EhtLastLfdJN As Boolean  'Programm ObjSt8M 'Lastschrift Zahlung=7' soll laufen
        Public EhtLastAbrJN As Boolean
        <VBFixedString(2)> Public EhtLast0405 As String   'Vom Programm vergeben 04=Bankname bzw. auch 05=IBAN
        <VBFixedString(30)> Public EhtLastBkBez As String
        <VBFixedString(8)> Public EhtBkBLZ As String
        <VBFixedString(10)> Public EhtBkKto As String
        <VBFixedString(27)> Public EhtLastBkInh As String  'Konto-Inhaber wenn nicht der Eigentümer
        Public EhtMahnJN As Boolean
        Public EhtMahnGeb As Decimal
        'Beträge Verarbeitungskonto
        Public EhtKautAkt As Decimal 'Kaution Gesamtbetrag aktuell, Summe von 10 Beträgen in Konto-Nr 33
        Public EhtEVWGeld As Decimal 'Verwaltergeldzahlung muss steuerfrei ausgewiesen werden
        Public EhtEVHz As Decimal 'Anteil Heizkosten zählt bei Zahlung des Eigentümers zu Hausgeldzahlung
        Public EhtELWGeld As Decimal 'Verwaltergeldumlage an den Eigentümer
        Public EhtELHz As Decimal 'Anteil Heizkosten zählt bei Umlage an Eigentümer bei Pos2 für VG mit
        Public EhtESondUm As Decimal 'SonderUmlagen für diesen Eigentümer
        Public EhtEGewerbeVStJN As Boolean  'ob Von Gew-Vermietung Vst abgezogen werden muss (VK04) /SO03=Wirtschaftsplan-Zahlung
        Public EhtMVKGSMiete As Decimal 'Garagen- bzw- Stellplatzmiete ggf. für Konto 27 für Eigentümer-Mietzahlung  
        Public EhtMVNK As Decimal 'Mietnebenkosten für Eigentümer-Mietzahlung zwischen Verwalter und Eigentümer
        Public EhtMVHz As Decimal 'Mietheizkosten für Eigentümer-Mietzahlung
        Public EhtMLNK As Decimal  'Mietnebenkosten umgelegt
        Public EhtMLHz As Decimal  'Mietheizkosten umgelegt
        Public EhtMUmlAusf As Decimal 'Mietumlagen für aufzuwendende Ausfälle und Verzüge, z.B. Ausmaler, Türschlosser
        Public EhtMGewerbeMwStJN As Boolean   'Umsatzsteuerpflichtige gewerbliche Vermietung 
        ''' <summary>
        ''' Each rent step is 7 + 7 + 3 × 16 = 62 bytes, so the five steps take 310. The von/bis
        ''' bounds are 7-character text, the same width as ZalAbMo.
        ''' </summary>
        <VBFixedString(7)> Public EhtMMiete1von As String  'Mietstufe 1 laut Mietvertrag Betrag mit %-Satz
        <VBFixedString(7)> Public EhtMMiete1bis As String
        Public EhtMKMiete1 As Decimal
        Public EhtMGMiete1 As Decimal
        Public EhtMSMiete1 As Decimal
        <VBFixedString(7)> Public EhtMMiete2von As String  'Mietstufe 2
        <VBFixedString(7)> Public EhtMMiete2bis As String
        Public EhtMKMiete2 As Decimal
        Public EhtMGMiete2 As Decimal
        Public EhtMSMiete2 As Decimal
        <VBFixedString(7)> Public EhtMMiete3von As String  'Mietstufe 3
        <VBFixedString(7)> Public EhtMMiete3bis As String
        Public EhtMKMiete3 As Decimal
        Public EhtMGMiete3 As Decimal
        Public EhtMSMiete3 As Decimal
        <VBFixedString(7)> Public EhtMMiete4von As String  'Mietstufe 4
        <VBFixedString(7)> Public EhtMMiete4bis As String
        Public EhtMKMiete4 As Decimal
        Public EhtMGMiete4 As Decimal
        Public EhtMSMiete4 As Decimal
        <VBFixedString(7)> Public EhtMMiete5von As String 'Mietstufe 5
        <VBFixedString(7)> Public EhtMMiete5bis As String
        Public EhtMKMiete5 As Decimal
        Public EhtMGMiete5 As Decimal
        Public EhtMSMiete5 As Decimal
        Public EhtEhtAnz As Decimal  'Anteil gem. Teilungserklärung
        Public EhtGarAnz As Decimal  'Garage-Stellplätze etc.
        Public EhtQM As Decimal  'Quadratmeter
        Public EhtNFl As Decimal  'Kosteneinheiten allgemein
        Public EhtStpAnz As Decimal  'Stellplatzanteile  
        Public EhtProz1 As Decimal  'Verteilungsschluessel 1
        Public EhtProz2 As Decimal  'Verteilungsschluessel 2
        Public EhtGA1 As Decimal  'Anzahl Gegenstand Art 1
        Public EhtGA2 As Decimal
        Public EhtGA3 As Decimal
        Public EhtGA4 As Decimal
        Public EhtGA5 As Decimal
        ''' <summary>
        ''' Each meter is 10 + 16 + 16 = 42 bytes, so the five meters take 210. The meter number is
        ''' text, so leading zeros are kept.
        ''' </summary>
        <VBFixedString(10)> Public EhtZ1Nr As String  'Zähler Nr linker Vermie.Kto
        Public EhtZ1Anf As Decimal  'Zähler Anfangszählerstand
        Public EhtZ1End As Decimal  'Zähler Endzählerstand
        <VBFixedString(10)> Public EhtZ2Nr As String  'Zähler Nr linker Vermie.Kto
        Public EhtZ2Anf As Decimal  'Zähler Anfangszählerstand
        Public EhtZ2End As Decimal  'Zähler Endzählerstand
        <VBFixedString(10)> Public EhtZ3Nr As String  'Zähler Nr linker Vermie.Kto
        Public EhtZ3Anf As Decimal  'Zähler Anfangszählerstand
        Public EhtZ3End As Decimal  'Zähler Endzählerstand
        <VBFixedString(10)> Public EhtZ4Nr As String  'Zähler Nr linker Vermie.Kto
        Public EhtZ4Anf As Decimal  'Zähler Anfangszählerstand
        Public EhtZ4End As Decimal  'Zähler Endzählerstand
        <VBFixedString(10)> Public EhtZ5Nr As String  'Zähler Nr linker Vermie.Kto
        Public EhtZ5Anf As Decimal  'Zähler Anfangszählerstand
        Public EhtZ5End As Decimal  'Zähler Endzählerstand
        ''' <summary>
        ''' Each person group is 16 + 10 + 10 = 36 bytes, so the nine groups a to c in 1 to 3 take
        ''' 324. Beg and End are 10-character text, not Date. As day-first text, day 01 of a later
        ''' month sorts before day 31 of an earlier one, so periods have to be converted before they
        ''' are compared.
        ''' </summary>
        Public EhtPers1aAnz As Decimal  'Personenanzahl 1a
        <VBFixedString(10)> Public EhtPers1aBeg As String  'Anfangsdatum Personenanzahl 1a
        <VBFixedString(10)> Public EhtPers1aEnd As String 'Enddatum Personenanzahl 1a
        Public EhtPers1bAnz As Decimal  'Personenanzahl 1b
        <VBFixedString(10)> Public EhtPers1bBeg As String 'Anfangsdatum Personenanzahl 1b
        <VBFixedString(10)> Public EhtPers1bEnd As String 'Enddatum Personenanzahl 1b
        Public EhtPers1cAnz As Decimal  'Personenanzahl 1c
        <VBFixedString(10)> Public EhtPers1cBeg As String 'Anfangsdatum Personenanzahl 1c
        <VBFixedString(10)> Public EhtPers1cEnd As String  'Enddatum Personenanzahl 1c
        Public EhtPers2aAnz As Decimal  'Personenanzahl 2a
        <VBFixedString(10)> Public EhtPers2aBeg As String  'Anfangsdatum Personenanzahl 2a Bonus Pauschale
        <VBFixedString(10)> Public EhtPers2aEnd As String  'Enddatum Personenanzahl 2a
        Public EhtPers2bAnz As Decimal  'Personenanzahl 2b
        <VBFixedString(10)> Public EhtPers2bBeg As String   'Anfangsdatum Personenanzahl 2b
        <VBFixedString(10)> Public EhtPers2bEnd As String   'Enddatum Personenanzahl 2b 
        Public EhtPers2cAnz As Decimal  'Personenanzahl 2c
        <VBFixedString(10)> Public EhtPers2cBeg As String   'Anfangsdatum Personenanzahl 2b
        <VBFixedString(10)> Public EhtPers2cEnd As String    'Enddatum Personenanzahl 2c
        Public EhtPers3aAnz As Decimal  'Personenanzahl 3a
        <VBFixedString(10)> Public EhtPers3aBeg As String   'Anfangsdatum Personenanzahl 1b
        <VBFixedString(10)> Public EhtPers3aEnd As String   'Enddatum Personenanzahl 3a 
        Public EhtPers3bAnz As Decimal  'Personenanzahl 3b
        <VBFixedString(10)> Public EhtPers3bBeg As String 'Anfangsdatum Personenanzahl 3b
        <VBFixedString(10)> Public EhtPers3bEnd As String  'Enddatum Personenanzahl 3b
        Public EhtPers3cAnz As Decimal  'Personenanzahl 3c
        <VBFixedString(10)> Public EhtPers3cBeg As String 'Anfangsdatum Personenanzahl 3c
        <VBFixedString(10)> Public EhtPers3cEnd As String  'Enddatum Personenanzahl 3c
        Public EhtZus1 As Decimal  'Zusatzdaten allgemein Gruppe1
        Public EhtZus2 As Decimal   'Zusatzdaten allgemein Gruppe2
        Public EhtZus3 As Decimal   'Zusatzdaten allgemein Gruppe3
        Public EhtZus4 As Decimal   'Zusatzdaten allgemein Gruppe4
        Public EhtZus5 As Decimal   'Zusatzdaten allgemein Gruppe5
        Public EhtZus6 As Decimal   'Zusatzdaten allgemein Gruppe6
        Public EhtZus7 As Decimal   'Zusatzdaten allgemein ausgedruckt = in Gruppe7
        '''''Teile
        <VBFixedString(1)> Public EhtKautAlt01KZ As String 'Kautionen für wohnfremde Nutzer A Auftrag von Konto 41-A Auftrag an Kto 43
        <VBFixedString(10)> Public EhtKautAlt01Dat As String
        Public EhtKautAlt01Betr As Decimal
        Public EhtKautAlt01Bank As Short 'Konto-Nummer der Verwaltung im Verwaltungskonto-Formular mit Bankaufteilnung per TranZa aufzuteilen
        <VBFixedString(1)> Public EhtKautAlt02KZ As String  'Kautionen für wohnfremde Nutzer            Nr4 auf Nr15 umsortieren
        <VBFixedString(10)> Public EhtKautAlt02Dat As String
        Public EhtKautAlt02Betr As Decimal
        Public EhtKautAlt02Bank As Short  'Konto-Nummer der Verwaltung im Verwaltungskonto-Formular mit Bankaufteilnung per TranZa aufzuteilen
        <VBFixedString(1)> Public EhtKautAlt03KZ As String  'Kautionen für wohnfremde Nutzer
        <VBFixedString(10)> Public EhtKautAlt03Dat As String
        Public EhtKautAlt03Betr As Decimal
        Public EhtKautAlt03Bank As Short
        <VBFixedString(1)> Public EhtKautAlt04KZ As String  'Kautionen für wohnfremde Nutzer
        <VBFixedString(10)> Public EhtKautAlt04Dat As String
        Public EhtKautAlt04Betr As Decimal
        Public EhtKautAlt04Bank As Short
        <VBFixedString(1)> Public EhtKautAlt05KZ As String   'Kautionen für wohnfremde Nutzer
        <VBFixedString(10)> Public EhtKautAlt05Dat As String
        Public EhtKautAlt05Betr As Decimal
        Public EhtKautAlt05Bank As Short
        <VBFixedString(1)> Public EhtKautAlt06KZ As String  'Kautionen für wohnfremde Nutzer
        <VBFixedString(10)> Public EhtKautAlt06Dat As String
        Public EhtKautAlt06Betr As Decimal
        Public EhtKautAlt06Bank As Short
        <VBFixedString(1)> Public EhtKautAlt07KZ As String  'Kautionen für wohnfremde Nutzer
        <VBFixedString(10)> Public EhtKautAlt07Dat As String
        Public EhtKautAlt07Betr As Decimal
        Public EhtKautAlt07Bank As Short
        <VBFixedString(1)> Public EhtKautAlt08KZ As String  'Kautionen für wohnfremde Nutzer
        <VBFixedString(10)> Public EhtKautAlt08Dat As String
        Public EhtKautAlt08Betr As Decimal
        Public EhtKautAlt08Bank As Short
        <VBFixedString(1)> Public EhtKautAlt09KZ As String    'Kautionen für wohnfremde Nutzer
        <VBFixedString(10)> Public EhtKautAlt09Dat As String
        Public EhtKautAlt09Betr As Decimal
        Public EhtKautAlt09Bank As Short
        <VBFixedString(1)> Public EhtKautAlt10KZ As String   'Kautionen für wohnfremde Nutzer
        <VBFixedString(10)> Public EhtKautAlt10Dat As String
        Public EhtKautAlt10Betr As Decimal
        Public EhtKautAlt10Bank As Short
        ''' <summary>
        ''' There is one B/V pair for each number from 01 to 99, the same range as the HausM-Konto
        ''' numbers. That is 198 Decimals of 16 bytes, taking 3168 bytes of the record.
        ''' </summary>
        Public EhtManAAbrB01 As Decimal  'Manuelle Abbuchung 16 FolgeZahl.Status 1
        Public EhtManAAbrV01 As Decimal  'Manuelle Abbuchung =15 beleglose Überweisung
        Public EhtManAAbrB02 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV02 As Decimal  'Manuelle Abbuchung 15
        Public EhtManAAbrB03 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV03 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB04 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV04 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB05 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV05 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB06 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV06 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB07 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV07 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB08 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV08 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB09 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV09 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB10 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV10 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB11 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV11 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB12 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV12 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB13 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV13 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB14 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV14 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB15 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV15 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB16 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV16 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB17 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV17 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB18 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV18 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB19 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV19 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB20 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV20 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB21 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV21 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB22 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV22 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB23 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV23 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB24 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV24 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB25 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV25 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB26 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV26 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB27 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV27 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB28 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV28 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB29 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV29 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB30 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV30 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB31 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV31 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB32 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV32 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB33 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV33 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB34 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV34 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB35 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV35 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB36 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV36 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB37 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV37 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB38 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV38 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB39 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV39 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB40 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV40 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB41 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV41 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB42 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV42 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB43 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV43 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB44 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV44 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB45 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV45 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB46 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV46 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB47 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV47 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB48 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV48 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB49 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV49 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB50 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV50 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB51 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV51 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB52 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV52 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB53 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV53 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB54 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV54 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB55 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV55 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB56 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV56 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB57 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV57 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB58 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV58 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB59 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV59 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB60 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV60 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB61 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV61 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB62 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV62 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB63 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV63 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB64 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV64 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB65 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV65 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB66 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV66 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB67 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV67 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB68 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV68 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB69 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV69 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB70 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV70 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB71 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV71 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB72 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV72 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB73 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV73 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB74 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV74 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB75 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV75 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB76 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV76 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB77 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV77 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB78 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV78 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB79 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV79 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB80 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV80 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB81 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV81 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB82 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV82 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB83 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV83 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB84 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV84 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB85 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV85 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB86 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV86 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB87 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV87 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB88 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV88 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB89 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV89 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB90 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV90 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB91 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV91 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB92 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV92 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB93 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV93 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB94 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV94 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB95 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV95 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB96 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV96 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB97 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV97 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB98 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV98 As Decimal  'Manuelle Abbuchung
        Public EhtManAAbrB99 As Decimal  'Manuelle Abbuchung 16
        Public EhtManAAbrV99 As Decimal  'Manuelle Abbuchung
        ''' <summary>
        ''' These are 99 more Decimals, numbered 01 to 99 like the ManAAbr pairs, taking 1584 bytes.
        ''' </summary>
        Public EhtManAWPla01 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla02 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla03 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla04 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla05 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla06 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla07 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla08 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla09 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla10 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla11 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla12 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla13 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla14 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla15 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla16 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla17 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla18 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla19 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla20 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla21 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla22 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla23 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla24 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla25 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla26 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla27 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla28 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla29 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla30 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla31 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla32 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla33 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla34 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla35 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla36 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla37 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla38 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla39 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla40 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla41 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla42 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla43 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla44 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla45 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla46 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla47 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla48 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla49 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla50 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla51 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla52 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla53 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla54 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla55 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla56 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla57 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla58 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla59 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla60 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla61 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla62 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla63 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla64 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla65 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla66 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla67 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla68 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla69 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla70 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla71 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla72 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla73 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla74 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla75 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla76 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla77 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla78 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla79 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla80 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla81 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla82 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla83 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla84 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla85 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla86 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla87 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla88 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla89 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla90 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla91 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla92 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla93 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla94 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla95 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla96 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla97 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla98 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        Public EhtManAWPla99 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
        ''' <summary>
        ''' This IBAN field is 30 characters, not the 25 of TypeH6DBank. A value moved into a bank
        ''' record is cut at 25.
        ''' </summary>
        <VBFixedString(30)> Public EhtLastBkIBAN As String
        <VBFixedString(20)> Public EhtLastBkBIC As String
        ''' <summary>
        ''' EhtFrei1 = 10000 - 7223 = 2777. A field added anywhere above has to be paid for here
        ''' byte for byte, or every later record in the file starts at the wrong place.
        ''' </summary>
        <VBFixedString(2777)> Public EhtFrei1 As String 'Restpersonal
    End Structure

    Public H6DEhtSatz As TypeH6DEht

    'Generelle H6D Grunddaten mehrfach, Grundbeacheung zB Ehtnr /promill, Sammelkto, member%-Kto-List
    '---------------------------------------------------------------------------------------
    Public HEhtSKZ As String 'Satzkennzeichen
    Public HEhtNr1 As Short 'Anzahl der Wohnungen/Teilnehmer muss 1 sein, sonst Satz löschen und NrLücke aufrücken
    Public HEhtNr2 As Short 'klein
    Public HEhtLage As String
    Public HEhtArt As Integer
    Public HEhtLeerJN As Boolean
    Public HEhtEM As String 'Geschlecht in 1 Position 'E'bzw. 'M' bzw. 'F'
    Public HEhtName1 As String 'Name 1 abhängig von Geschlecht
    Public HEhtName2 As String 'für Mehrzahl wird Geschlecht M für Mehrzahl gesetzt und über TeilnehmerZahlEinfügen
    Public HEhtStr As String
    Public HEhtLand As String
    Public HEhtPLZ As String
    Public HEhtOrt As String
    Public HEhtAnrede1 As String
    Public HEhtAnrede2 As String
    Public HEhtTele1 As String
    Public HEhtTele2 As String
    Public HEhtHandy1 As String
    Public HEhtHandy2 As String
    Public HEhtEMail1 As String
    Public HEhtEMail2 As String
    Public HEhtAlphaCode As String
    Public HEhtVBeg As String
    Public HEhtVEnd As String
    Public HEhtEVermJN As Boolean  'Muss EV Vermögen wirtschaftsplanmäßig bezahlen
    Public HEhtEVermMKurz As String  'automatisch 'MV" +eindeutige Nr
    Public HEhtMVermEKurz As String 'automatisch 'EV'+eindeutige Nr
    Public HEhtBem1 As String
    Public HEhtTermi1 As String
    Public HEhtBem2 As String
    Public HEhtTermi2 As String
    Public HEhtLastLfdJN As Boolean  'Objekt Lastschrift Zahlung=7' durchführen,bzw. Kto-Nr2-5 Aufteilung
    Public HEhtLastAbrJN As Boolean  'Lastschrift Abbuchung Kto-Nr Z.bzw. kein Aufteilung nach Kto-Nr2-5
    Public HEhtLast0405 As String   'Vom Programm vergeben 04=Bankname bzw. auch 05=IBAN
    Public HEhtLastBkBez As String
    Public HEhtBkBLZ As String
    Public HEhtBkKto As String
    Public HEhtLastBkInh As String 'Konto-Inhaber wenn nicht der Eigentümer
    Public HEhtMahnJN As Boolean
    Public HEhtMahnGeb As Decimal
    Public HEhtKautAkt As Decimal 'Kaution Gesamtbetrag aktuell, Summe von 10 Beträgen in Konto-Nr 33
    'in BriefKZ Anwender oder speziell Pos 3 um Letzter Absender zu unterscheiden,--
    'liegt Absender im Brief in Pos. 3=Anwender oder zB Verwalter
    Public HEhtEVWGeld As Decimal  'Aktuelle Verw-Geld-Zahlung AkHe um FolgeZahl.Status 1 addieren
    Public HEhtEVHz As Decimal    'Aktuelle Heizkosten-Zahlung AkHe nur ansonsten Verwalter eintragen
    Public HEhtELWGeld As Decimal   'Aktuelle Verw-Geld-Umlage AkHe ollten NK/Kab % von TfZa
    Public HEhtELHz As Decimal   'Iaktuelle Umlage Heizkosten an Verwalter auch Abstattung an Verwalter
    Public HEhtESondUm As Decimal  'SonderUmlagen für diesen Eigentümer
    Public HEhtEGewerbeVStJN As Boolean  'ob Von Gew-Vermietung Vst abgezogen werden muss (VK04) /SO03=Wirtschaftsplan-Zahlung
    Public HEhtMVKGSMiete As Decimal 'Garagen- bzw- Stellplatzmiete ggf. für Konto 27 für Eigentümer-Mietzahlung  
    Public HEhtMVNK As Decimal  'Mietnebenkosten für Eigentümer-Mietzahlung zwischen Verwalter und Eigentümer
    Public HEhtMVHz As Decimal  'Mieten für Eigentümer-Mietzahlung
    Public HEhtMLNK As Decimal  'Mietnebenkosten umgelegt
    Public HEhtMLHz As Decimal  'Mietheizkosten umgelegt
    Public HEhtMUmlAusf As Decimal 'Mietausfallumlagen für aufzuwendende Ausfälle und Verzüge, Schriftverkehr 3-5
    Public HEhtMGewerbeMwStJN As Boolean  'Umsatzsteuerpflichtig wenn Zahlung Ktoart=VK04
    Public HEhtMMiete1von As String  'Mietstufe 1 laut Mietvertrag Betrag mit %-Satz
    Public HEhtMMiete1bis As String
    Public HEhtMKMiete1 As Decimal
    Public HEhtMGMiete1 As Decimal
    Public HEhtMSMiete1 As Decimal
    Public HEhtMMiete2von As String  'Mietstufe 2
    Public HEhtMMiete2bis As String
    Public HEhtMKMiete2 As Decimal
    Public HEhtMGMiete2 As Decimal
    Public HEhtMSMiete2 As Decimal
    Public HEhtMMiete3von As String  'Mietstufe 3
    Public HEhtMMiete3bis As String
    Public HEhtMKMiete3 As Decimal
    Public HEhtMGMiete3 As Decimal
    Public HEhtMSMiete3 As Decimal
    Public HEhtMMiete4von As String  'Mietstufe 4
    Public HEhtMMiete4bis As String
    Public HEhtMKMiete4 As Decimal
    Public HEhtMGMiete4 As Decimal
    Public HEhtMSMiete4 As Decimal
    Public HEhtMMiete5von As String 'Mietstufe 5
    Public HEhtMMiete5bis As String
    Public HEhtMKMiete5 As Decimal
    Public HEhtMGMiete5 As Decimal
    Public HEhtMSMiete5 As Decimal
    Public HEhtEhtAnz As Decimal  'Anteil gem. Teilungserklärung
    Public HEhtGarAnz As Decimal  'Garage-Stellplätze etc.
    Public HEhtQM As Decimal  'Quadratmeter
    Public HEhtNFl As Decimal  'Kosteneinheiten allgemein
    Public HEhtStpAnz As Decimal  'Stellplatzanteile  AkHe4 in AbrLayZa
    Public HEhtProz1 As Decimal  'Verteilungsschluessel 1 AkHe- in AbrLayZa
    Public HEhtProz2 As Decimal  'Verteilungsschluessel 2 AkHe- in AbrLayZa
    Public HEhtGA1 As Decimal  'Anzahl Gegenstand Art 1
    Public HEhtGA2 As Decimal
    Public HEhtGA3 As Decimal
    Public HEhtGA4 As Decimal
    Public HEhtGA5 As Decimal
    Public HEhtZ1Nr As String
    Public HEhtZ1Anf As Decimal  'Zähler Anfangszählerstand
    Public HEhtZ1End As Decimal  'Zähler Endzählerstand. Print-Feld AkHe FolgeZahl.StatusMethod06(Ablesung)
    Public HEhtZ2Nr As String  'Zähler Nr linker Vermie.Kto
    Public HEhtZ2Anf As Decimal  'Zähler Anfangszählerstand
    Public HEhtZ2End As Decimal  'Zähler Endzählerstand. Print-Feld AkHe FolgeZahl.StatusMethod06(Ablesung)
    Public HEhtZ3Nr As String  'Zähler Nr linker Vermie.Kto
    Public HEhtZ3Anf As Decimal  'Zähler Anfangszählerstand
    Public HEhtZ3End As Decimal  'Zähler Endzählerstand. Print-Feld AkHe FolgeZahl.StatusMethod06(Ablesung)
    Public HEhtZ4Nr As String  'Zähler Nr linker Vermie.Kto
    Public HEhtZ4Anf As Decimal  'Zähler Anfangszählerstand
    Public HEhtZ4End As Decimal  'Zähler Endzählerstand. Print-Feld AkHe FolgeZahl.StatusMethod06(Ablesung)
    Public HEhtZ5Nr As String  'Zähler Nr linker Vermie.Kto
    Public HEhtZ5Anf As Decimal  'Zähler Anfangszählerstand
    Public HEhtZ5End As Decimal  'Zähler Endzählerstand. Print-Feld AkHe FolgeZahl.StatusMethod06(Ablesung)

    Public HEhtPers1aAnz As Decimal  'Personenanzahl 1a
    Public HEhtPers1aBeg As String  'Anfangsdatum Personenanzahl 1a
    Public HEhtPers1aEnd As String 'Enddatum Personenanzahl 1a
    Public HEhtPers1bAnz As Decimal  'Personenanzahl 1b
    Public HEhtPers1bBeg As String 'Anfangsdatum Personenanzahl 1b
    Public HEhtPers1bEnd As String 'Enddatum Personenanzahl 1b
    Public HEhtPers1cAnz As Decimal  'Personenanzahl 1c
    Public HEhtPers1cBeg As String 'Anfangsdatum Personenanzahl 1c
    Public HEhtPers1cEnd As String  'Enddatum Personenanzahl 1c
    Public HEhtPers2aAnz As Decimal  'Personenanzahl 2a
    Public HEhtPers2aBeg As String  'Anfangsdatum Personenanzahl 2a Bonus Pauschale
    Public HEhtPers2aEnd As String  'Enddatum Personenanzahl 2a
    Public HEhtPers2bAnz As Decimal  'Personenanzahl 2b
    Public HEhtPers2bBeg As String   'Anfangsdatum Personenanzahl 2b
    Public HEhtPers2bEnd As String   'Enddatum Personenanzahl 2b 
    Public HEhtPers2cAnz As Decimal  'Personenanzahl 2c
    Public HEhtPers2cBeg As String   'Anfangsdatum Personenanzahl 2b
    Public HEhtPers2cEnd As String    'Enddatum Personenanzahl 2c
    Public HEhtPers3aAnz As Decimal  'Personenanzahl 3a
    Public HEhtPers3aBeg As String   'Anfangsdatum Personenanzahl 1b
    Public HEhtPers3aEnd As String   'Enddatum Personenanzahl 3a 
    Public HEhtPers3bAnz As Decimal  'Personenanzahl 3b
    Public HEhtPers3bBeg As String 'Anfangsdatum Personenanzahl 3b
    Public HEhtPers3bEnd As String  'Enddatum Personenanzahl 3b
    Public HEhtPers3cAnz As Decimal  'Personenanzahl 3c
    Public HEhtPers3cBeg As String 'Anfangsdatum Personenanzahl 3c
    Public HEhtPers3cEnd As String  'Enddatum Personenanzahl 3c
    Public HEhtZus1 As Decimal  'Zusatzdaten allgemein Gruppe1
    Public HEhtZus2 As Decimal   'Zusatzdaten allgemein Gruppe2
    Public HEhtZus3 As Decimal   'Zusatzdaten allgemein Gruppe3
    Public HEhtZus4 As Decimal   'Zusatzdaten allgemein Gruppe4
    Public HEhtZus5 As Decimal   'Zusatzdaten allgemein Gruppe5
    Public HEhtZus6 As Decimal   'Zusatzdaten allgemein Gruppe6
    Public HEhtZus7 As Decimal   'Zusatzdaten allgemein ausgedruckt = in Gruppe7

    'Generelle H6D Grunddaten - Kautionen 15 x KautAlt.. gleich in Teilnehmer.Konto-Nr 33 der auch Buchung,, Abrechnung und Bankcheck machen kann.
    Public HEhtKautAlt01KZ As String 'Kautionen für wohnfremde Nutzer
    Public HEhtKautAlt01Dat As String
    Public HEhtKautAlt01Betr As Decimal
    Public HEhtKautAlt01Bank As Short
    Public HEhtKautAlt02KZ As String  'Kautionen für wohnfremde Nutzer
    Public HEhtKautAlt02Dat As String
    Public HEhtKautAlt02Betr As Decimal
    Public HEhtKautAlt02Bank As Short
    Public HEhtKautAlt03KZ As String  'Kautionen für wohnfremde Nutzer
    Public HEhtKautAlt03Dat As String
    Public HEhtKautAlt03Betr As Decimal
    Public HEhtKautAlt03Bank As Short
    Public HEhtKautAlt04KZ As String  'Kautionen für wohnfremde Nutzer
    Public HEhtKautAlt04Dat As String
    Public HEhtKautAlt04Betr As Decimal
    Public HEhtKautAlt04Bank As Short
    Public HEhtKautAlt05KZ As String  'Kautionen für wohnfremde Nutzer
    Public HEhtKautAlt05Dat As String
    Public HEhtKautAlt05Betr As Decimal
    Public HEhtKautAlt05Bank As Short
    Public HEhtKautAlt06KZ As String  'Kautionen für wohnfremde Nutzer
    Public HEhtKautAlt06Dat As String
    Public HEhtKautAlt06Betr As Decimal
    Public HEhtKautAlt06Bank As Short
    Public HEhtKautAlt07KZ As String  'Kautionen für wohnfremde Nutzer
    Public HEhtKautAlt07Dat As String
    Public HEhtKautAlt07Betr As Decimal
    Public HEhtKautAlt07Bank As Short
    Public HEhtKautAlt08KZ As String  'Kautionen für wohnfremde Nutzer
    Public HEhtKautAlt08Dat As String
    Public HEhtKautAlt08Betr As Decimal
    Public HEhtKautAlt08Bank As Short
    Public HEhtKautAlt09KZ As String  'Kautionen für wohnfremde Nutzer
    Public HEhtKautAlt09Dat As String
    Public HEhtKautAlt09Betr As Decimal
    Public HEhtKautAlt09Bank As Short
    Public HEhtKautAlt10KZ As String  'Kautionen für wohnfremde Nutzer
    Public HEhtKautAlt10Dat As String
    Public HEhtKautAlt10Betr As Decimal
    Public HEhtKautAlt10Bank As Short
    'Generelle H6D Grunddaten Manuelle Einnahme/Ausgabe Abrechnungsfähig nach Bruttomonatsrechnung per J5-Nr.od.spezieller Betr
    'M5-N- Letzte FolgeZahlung Verrechnung NK monats- bzw.quartalsmaessig,
    Public HEhtManAAbrB01 As Decimal  'Manuelle Abbuchung 16 FolgeZahl.Status 1
    Public HEhtManAAbrV01 As Decimal  'Manuelle Abbuchung =15 beleglose Überweisung
    Public HEhtManAAbrB02 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV02 As Decimal  'Manuelle Abbuchung 15
    Public HEhtManAAbrB03 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV03 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB04 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV04 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB05 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV05 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB06 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV06 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB07 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV07 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB08 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV08 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB09 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV09 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB10 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV10 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB11 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV11 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB12 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV12 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB13 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV13 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB14 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV14 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB15 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV15 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB16 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV16 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB17 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV17 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB18 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV18 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB19 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV19 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB20 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV20 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB21 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV21 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB22 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV22 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB23 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV23 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB24 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV24 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB25 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV25 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB26 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV26 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB27 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV27 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB28 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV28 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB29 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV29 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB30 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV30 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB31 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV31 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB32 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV32 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB33 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV33 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB34 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV34 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB35 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV35 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB36 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV36 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB37 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV37 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB38 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV38 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB39 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV39 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB40 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV40 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB41 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV41 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB42 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV42 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB43 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV43 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB44 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV44 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB45 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV45 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB46 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV46 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB47 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV47 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB48 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV48 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB49 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV49 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB50 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV50 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB51 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV51 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB52 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV52 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB53 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV53 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB54 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV54 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB55 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV55 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB56 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV56 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB57 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV57 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB58 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV58 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB59 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV59 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB60 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV60 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB61 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV61 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB62 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV62 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB63 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV63 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB64 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV64 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB65 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV65 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB66 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV66 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB67 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV67 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB68 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV68 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB69 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV69 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB70 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV70 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB71 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV71 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB72 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV72 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB73 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV73 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB74 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV74 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB75 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV75 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB76 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV76 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB77 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV77 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB78 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV78 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB79 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV79 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB80 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV80 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB81 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV81 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB82 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV82 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB83 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV83 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB84 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV84 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB85 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV85 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB86 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV86 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB87 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV87 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB88 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV88 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB89 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV89 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB90 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV90 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB91 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV91 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB92 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV92 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB93 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV93 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB94 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV94 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB95 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV95 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB96 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV96 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB97 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV97 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB98 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV98 As Decimal  'Manuelle Abbuchung
    Public HEhtManAAbrB99 As Decimal  'Manuelle Abbuchung 16
    Public HEhtManAAbrV99 As Decimal  'Manuelle Abbuchung

    'Generelle H6D Grunddaten manuell einmaliger Wirtschaftsplan Sollwert        Summe in TransAbr.ProzTVKto33
    Public HEhtManAWPla01 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla02 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla03 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla04 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla05 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla06 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla07 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla08 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla09 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla10 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla11 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla12 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla13 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla14 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla15 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla16 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla17 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla18 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla19 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla20 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla21 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla22 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla23 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla24 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla25 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla26 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla27 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla28 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla29 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla30 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla31 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla32 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla33 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla34 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla35 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla36 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla37 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla38 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla39 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla40 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla41 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla42 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla43 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla44 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla45 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla46 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla47 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla48 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla49 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla50 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla51 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla52 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla53 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla54 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla55 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla56 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla57 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla58 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla59 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla60 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla61 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla62 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla63 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla64 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla65 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla66 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla67 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla68 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla69 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla70 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla71 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla72 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla73 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla74 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla75 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla76 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla77 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla78 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla79 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla80 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla81 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla82 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla83 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla84 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla85 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla86 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla87 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla88 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla89 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla90 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla91 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla92 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla93 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla94 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla95 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla96 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla97 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla98 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtManAWPla99 As Decimal  'Wirtschaftsplan wird in Konto 31 addiert
    Public HEhtLastBkIBAN As String 'IBAN
    Public HEhtLastBkBIC As String
    Public HEhtFrei1 As String 'Resphersonal

    Public DNr6Eht As Integer
    ''' <summary>
    ''' Record n starts at byte (n - 1) × 10000 + 1 in the file. For example, 100 units already make
    ''' a file of 1,000,000 bytes.
    ''' </summary>
    Public Const HEht6SatzLen As Integer = 10000 'muss in der Länge der Rest-Freimenge berücksich.

    'TeilnehmerSechsAbr
    '------------------------------------------------------------------------
    Public HEhtSatzNr As Integer  'relative Satz-Nr. im DatenSpeicher
    Public HEhtSatzAnz As Integer  'Anzahl der gelesenen,errechneten oder bearbeiteten Sätze
    Public IndWoh1 As Short
    Public ZEhtNr1 As Short
    Public ZEhtNr2 As Short
    Public IndEhtAnf As Short   'Anfangsindex für die beiden Tabellen. (erste Stelle des dazugehörigen Feldes)
    Public ZEht1 As Short
    ''' <summary>
    ''' These are the Date forms of the unit period. They are separate variables, so they have to be
    ''' refreshed whenever HEhtVBeg or HEhtVEnd change.
    ''' </summary>
    Public HEhtDatumVBegDate As Date
    Public HEhtDatumVEndDate As Date

    'wenn das EigentumsVerhältnis einmal abgeschlossen wurde, nicht mehr beachten
    Public Const HEhtArt0 As String = "Wohnung "
    ''' <summary>
    ''' HEhtArt0 above and these three texts are each exactly 8 characters, padded with spaces where
    ''' needed, so they line up in one column. A new text needs the same width.
    ''' </summary>
    Public Const HEhtArt1 As String = "Garage  "
    Public Const HEhtArt2 As String = "Stellpl."
    Public Const HEhtArt3 As String = "Gewerbe "
    ''' <summary>
    ''' This is the highest art code that has a text. EhtArt values above 3 have no entry among
    ''' HEhtArt0 to HEhtArt3.
    ''' </summary>
    Public Const HEhtArtMax As Integer = 3

    Public HEhtSu1 As Decimal
    Public HEhtSu2 As Decimal
    Public HEhtSu3 As Decimal
    Public HEhtSu4 As Decimal
    Public HEhtSu5 As Decimal
    Public HEhtSu6 As Decimal
    Public HEhtSuMNK As Decimal
    Public HEhtSuEhtAnz As Decimal
    Public HEhtSuQM As Decimal
    Public HEhtSuNFl As Decimal
    Public HEhtSuGarAnz As Decimal
    Public HEhtSuStpAnz As Decimal
    Public HEhtSuProz1 As Decimal
    Public HEhtSuProz2 As Decimal
    Public HEhtSuZus1 As Decimal
    Public HEhtSuZus2 As Decimal
    Public HEhtSuZus3 As Decimal
    Public HEhtSuZus4 As Decimal
    Public HEhtSuZus5 As Decimal
    Public HEhtSuZus6 As Decimal
    Public HEhtSuZus7 As Decimal
    '----------------------------------------------------------------------------------------------
    'Aufteiluingssätze für jeden Eigner, entsprechend Anzahl der Buchungsdatums
    '----------------------------------------------------------------------------------------------
    'FolgeZahlungseingänge
    Structure TypeH6DZal
        ''' <summary>
        ''' Payment record of 500 bytes, equal to HZal6SatzLen. The fields through ZalObjNr take 347
        ''' bytes and ZalFrei1 the remaining 153. Because a Decimal costs 16 bytes, at most nine
        ''' more fit into that space (9 × 16 = 144 of 153).
        ''' </summary>
        <VBFixedString(5)> Public ZalSKZ As String  'Satzkennzeichen
        '''''Teile
        Public ZalVKtoNr As Short   'Vorgabe der zugrundeliegenden Konto-Nr 0-99
        <VBFixedString(15)> Public ZalText1 As String  'Buchungstext automatisch bei manueller Konto-Nr Vergabe
        <VBFixedString(15)> Public ZalText2 As String  'Buchungstext
        <VBFixedString(15)> Public ZalText3 As String  'Buchungstext
        'Verarbeitete Beträge
        Public ZalAus As Decimal   'Buchung automatisch oder manuell bruttoBetrag-Ausgang
        Public ZalAusVSt As Decimal  'durch Zimmermieten etc siehe AnwName3
        Public ZalAusV As Boolean   'Buchung automatisch oder manuell bruttoBetrag-Ausgang
        'Teilnehmer Nr Satz ist leer
        Public ZalEhtNr1 As Short  'Teilnehmer-NummerAnteilNr vom Programm AbrLayZa nach Eingabe von Ktoart 1-15
        Public ZalEhtNr2 As Short  'Teilnehmer-NummerAnteilNr vom Programm AbrLayZa nach Eingabe von Ktoart 1-15  
        'Eigentümer-Ein-/Auszahlungen. Die Eigentümer als auch anteilige Umlage der Geldpauschale haben Verarbeitungsnummern =Konto-Nr VOR 40
        Public ZalEWGeld As Decimal  'Geldpauschale=Verwaltergeldumlage oder HausgeldpauschaleVermiet   werden auf Zwischenkto geführt
        Public ZalEWGeldV As Boolean
        Public ZalEHz As Decimal  'Heizkosten möglicherweise nicht auf Zwischenkto anfangs
        Public ZalEHzV As Boolean
        'Mieter Zahlung auf Zwischenkto  mit 3 Beträgen des internen Ist-Kontos Ktonr über 40= Mietkonto
        '          32=FolgeKto  33=Sammelkto   34=kleines Konto
        Public ZalMKMiete As Decimal 'grössere Mietzahlung
        Public ZalMGSMiete As Decimal  'Zahlung Garage- bzw. Stellplatz- Miete auf Mietkonto für Jahrabrechnung
        Public ZalMKGSMieteV As Boolean
        Public ZalMNK As Decimal 'Zahlung Miet-Nebenkostenvorschuss auf Mietkonto für Jahrabrechnung
        Public ZalMNKV As Boolean
        Public ZalMHz As Decimal  'Mietzahlung Heizkosten von Bank zum Zwischenkonto zur Einzahlung auf Verrechnungskonto   
        Public ZalMHzV As Boolean
        Public ZalMMwSt As Decimal 'Zahlung Mehrwertsteuer
        'Konten numeriert > 40 gezahlt und immer gesondert verrechnen
        '''''Teile
        Public ZalAusl As Decimal   'Buchung mtl- oder manuell
        Public ZalAuslV As Boolean  'gesetztes Kennzeichen bedeutet das Auslagenkonto ist verrechnet
        Public ZalKaut As Decimal    'Buchung manuell Kautionskonto-Nr 43
        Public ZalZinsab As Decimal
        Public ZalSoli As Decimal
        ''' <summary>
        ''' Ten characters, the same width as HZwZalDatSortAuf/Ab.
        ''' </summary>
        <VBFixedString(10)> Public ZalDat As String   'monatliches Buchungsdatum von bis
        ''' <summary>
        ''' Seven characters, the same width as HZwZalAbMoSortAuf/Ab. A sort key built from this
        ''' field must keep that width.
        ''' </summary>
        <VBFixedString(7)> Public ZalAbMo As String    'Abrechnungsmonat
        Public ZalBk As Short  'Kontoverarbeitungsart BkObj Konto-Nr VOR 40  gilt bei Umbuchungen 
        Public ZalArbeit2 As Decimal   'Wird in ProZa gelöscht, wenn Platz auf Folgezahl
        Public ZalArbeit3 As Decimal   'Wird in ProZa gelöscht, wenn Platz auf Folgezahl
        Public ZalArbeit4 As Decimal   'Wird in ProZa gelöscht, wenn Platz auf Folgezahl
        Public ZalObjNr As Short   'steht auf allen Obj-Brief-Zahlungen benötigt bei von-nach-Obj
        '''''Teile
        'Restbytes in ProZa gelöscht, wenn Platz auf Folgezahl
        <VBFixedString(153)> Public ZalFrei1 As String   'Satzende
    End Structure

    Public H6DZalSatz As TypeH6DZal

    ''' <summary>
    ''' These are working copies of the TypeH6DZal fields. Without a fixed length they are not
    ''' padded, so a long text is only cut when it is copied into the record and written.
    ''' </summary>
    Public HZalSKZ As String 'Satzkennzeichen
    Public HZalVKtoNr As Short 'VKtoKN Vorgabe der zugrundeliegenden Konto-Nr 
    Public HZalText1 As String  'Buchungstext CustumerReference1  von Bank   Buchungstext automatisch bei manueller Konto-Nr Vergabe
    Public HZalText2 As String  'Buchungstext CustumerReference2      Buchungstext lfd Posten Nr auch mit Bank-Buchungstext
    '''''Buchungstext Name von Auftraggeber in Programm Prozentabrechnung
    Public HZalText3 As String  'Buchungstext VerwendungszweckFreitext               Buchungstext automatisch generiert
    'Verarbeitete Beträge
    Public HZalAus As Decimal 'Buchung automatisch oder manuell bruttoBetrag-Ausgang
    Public HZalAusVSt As Decimal   'Buchung automatisch oder manuell bruttoBetrag-Ausgang
    Public HZalAusV As Boolean
    'alle Buchungen, deren Kontonummer kleiner als 30 ist, gelten pro Objekt, d.h. LayObj braucht nur die Summen zu drucken
    'Teilnehmer Nr Satz ist leer
    Public HZalEhtNr1 As Short 'Ehtnummer Ehtübersicht aufgrund der Eingabe der Ktoart und Manuellwerte  
    Public HZalEhtNr2 As Short
    'Eigentümer-Einzahlungen
    Public HZalEWGeld As Decimal  'Einzahlung des Eigentümers auf dem Mieterzuschusskonto
    Public HZalEWGeldV As Boolean  'Einzahlung Kennzeichen
    Public HZalEHz As Decimal  'Einzahlung der Heizkosten durch Eigentümer   
    Public HZalEHzV As Boolean  'Einzahlung Kennzeichen
    'Mieter-Einzahlungen
    Public HZalMKMiete As Decimal 'grössere Mietzahlung
    Public HZalMGSMiete As Decimal  'Einzahlung Garagen oder Stellplatzmiete 
    Public HZalMKGSMieteV As Boolean  'Einzahlung Kennzeichen
    Public HZalMNK As Decimal 'Einzahlung Mietnebenkostenvorschuss
    Public HZalMNKV As Boolean  'Einzahlung Kennzeichen
    Public HZalMHz As Decimal  'Einzahlung Heizkosten
    Public HZalMHzV As Boolean  'Einzahlung Kennzeichen
    'soll nur bei Abstattungsbeträgen sein aber reichen           
    'Bank-Busse von Meist=2 Absender Eigentümer zu Kontobezeichnung des Sollbetrages im LayPL druckevent
    Public HZalMMwSt As Decimal 'Einzahlung Mehrwertsteuer Mieter bei Ktoart 04 Beleg
    'Konten numeriert > 40
    Public HZalAusl As Decimal   'Buchung mtl- oder manuell
    Public HZalAuslV As Boolean
    Public HZalKaut As Decimal 'Buchung manuell Kautionskonto-Nr 43
    Public HZalZinsab As Decimal
    Public HZalSoli As Decimal
    Public HZalDat As String 'monatliches Buchungsdatum von bis
    Public HZalAbMo As String 'Abrechnungsmonat
    Public HZalBk As Short  'Kontoverarbeitungsart BkObj Konto-Nr VOR 40  gilt bei Umbuchungen 
    Public HZalArbeit2 As Decimal
    Public HZalArbeit3 As Decimal
    Public HZalArbeit4 As Decimal
    Public HZalObjNr As Short   'steht auf allen Zahlungen so vereinheitlichen mit #= altes Datum für LayPL Pkenndruckausgabe
    Public HZalFrei1 As String 'Rest Personal
    Public DNr6Zal As Integer
    Public Const H6DZalDateiname As String = "H6DZALM"
    ''' <summary>
    ''' This must equal the TypeH6DZal total of 347 + 153 bytes. Record n covers bytes (n - 1) × 500
    ''' + 1 to n × 500, so record 3 covers bytes 1001 to 1500.
    ''' </summary>
    Public Const HZal6SatzLen As Integer = 500
    ''' <summary>
    ''' This is an Integer, while the AltZahl SatzNr fields of the house and bank records are Short.
    ''' A payment number above 32767 fits here but not in those fields.
    ''' </summary>
    Public HZalSatzNr As Integer  'relative Satz-Nr. im ZahlungsSpeicher
    Public HZalSatzAnz As Integer  'Anzahl der gelesenen oder verarbeiteten Sätze
    Public IndZal As Short
    Public IndZalAnf As Integer 'Satz-Nr.des Anfangskontos aus der gerade die Buchungssätze des Verarbeitungskonto geholt werden
    Public IndZalEnd As Integer 'Satz-Nr.des ZalListe Endes allgemein bis gestern relevant für Belegzeitraum der Grund.
    Public HZalPrAllg As Boolean  'PR-AL immer allgemein verarbeiten
    Public HZalLoeJN As Boolean
    Public HZalDatumDate As Date
    Public HZalAbMoDate As Date
    Public HZalText2oder3 As String
    Public ZFrei As Integer
    Public ZZahl61 As Integer
    Public ZZahl62 As Integer
    Public ZSoll63 As Integer
    Public ZSoll64 As Integer
    Public ZUnklar As Integer

    '----------------------------------------------------------------------------
    'Kto-Nr die bei Erfassung des Betrags von-bis Datum auftreten können
    Public TVerText(KVerMax) As String  'Druckausgabe Konto-Nr 0-99
    ''' <summary>
    ''' Both texts are 17 characters, the first padded with three spaces, so either fits the same
    ''' column width. Trimming them breaks that alignment.
    ''' </summary>
    Public HSichTextAlleBuchungen As String = "alle Zahlungen   "
    Public HSichTextAlleHausMKonten As String = "alle HausM-Konten"
    '''''/Stammdaten
    'Mietereingaben werden addiert zur Anzahl der Einheiten im Haus
    '''''/Stammdaten Häuser bearbeiten EhtArt.0=Wohnung
    'Ehtnummer gem. Eingabe, geht bis maximal 999 Einheiten bei 3 Ziffern oder aber bis zum Wert "ZZZ"
    'Verarbeitungsanweisungen im Verarbeitungskonto
    Public TVerTK8(KVerMax) As String  'sortierungs-Ausgabetext 0-99
    Public TVerArt(KVerMax) As Short 'integer-wird nicht verwendet
    'Daten je VKtoNr
    '-----------------------------------------------------------------------------
    Public TVKto51(99) As Boolean 'true wenn Springhaus Eigentümer
    Public TVKtoKurz(99) As String  '15
    Public TVKtoVer(99) As Short  '2
    Public TVKtoMwStProz(99) As Decimal '4
    ''' <summary>
    ''' Two dimensions (99, 2) give 100 rows by 3 columns, with indexes 0 to 2 in the second
    ''' dimension.
    ''' </summary>
    Public TVKtoAbr2(99, 2) As Decimal 'TvKtoNr G= EP-Summe Gruppe EP / VSumEP-SummeRest / EP=Eigentümer-Prozentanteil Array
    Public TVKtoBem(99) As String  'Bemerkung 

End Module
