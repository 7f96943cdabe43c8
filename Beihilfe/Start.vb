Imports System.Drawing.Printing
Imports System.IO

''' <summary>
''' Module fields are shared by the whole program, and any form or class reads and writes them
''' directly. The initializers run once, when the module is first touched. The screen sizes, the
''' version text and the two helper objects are captured at that moment and are not refreshed later.
''' </summary>
Module Start

    '-------------------------------- Texte und Konstanten --------------------------------
    Public strPI As String = "Information"
    Public strPA As String = "Abfrage"
    ''' <summary>
    ''' Message text is joined with a bare line feed rather than vbCrLf; lf2 leaves one blank line
    ''' between paragraphs.
    ''' </summary>
    Public lf As String = vbLf
    Public lf2 As String = vbLf & vbLf
    ''' <summary>
    ''' Read from the assembly's version attribute, so it changes only when the build version
    ''' changes. Version.ToString yields the dotted form with as many parts as are defined.
    ''' </summary>
    Public strVersion As String = My.Application.Info.Version.ToString
    Public strWerbung As String = "Beihilfe - Rechnungen, Anträge und Erstattungen im Griff"
    ''' <summary>
    ''' Erstinstallation appends this name and a backslash to PfadFirma to form the default backup
    ''' folder stored in Einstellungen.PfadSicherungen.
    ''' </summary>
    Public strNameSicherung As String = "Datensicherung_Beihilfe"
    ''' <summary>
    ''' Entry 0 is empty, so an index of 0 yields empty text. Entries 1 to 3 hold the three names,
    ''' and any index above 3 throws IndexOutOfRangeException.
    ''' </summary>
    Public strQuelleText() As String = {"", "Rechnung", "Arztbesuch", "Adresse"}

    ''' <summary>
    ''' These are the full bounds of the primary monitor only; other monitors are ignored, and the
    ''' values stay fixed once the module has been initialized.
    ''' </summary>
    Public ScreenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
    Public ScreenHeight As Integer = Screen.PrimaryScreen.Bounds.Height
    ''' <summary>
    ''' The preview size is a share of the working area, which excludes the taskbar. For example, a
    ''' working area of 1920 by 1040 gives 1536 (80 percent) and 936 (90 percent). CInt rounds exact
    ''' halves to the nearest even number.
    ''' </summary>
    Public PrintviewWidth As Integer = CInt(Screen.PrimaryScreen.WorkingArea.Width * 0.8)
    Public printviewHeight As Integer = CInt(Screen.PrimaryScreen.WorkingArea.Height * 0.9)

    ''' <summary>
    ''' Both instances are created during module initialization. Erstinstallation and Daten_einlesen
    ''' call into ClassProgs, so they rely on it existing before they run.
    ''' </summary>
    Public pr As New ClassPrinting
    Public ClassProgs As New ClassProg

    '-------------------------------- Programmzustand --------------------------------
    Public strVersionInternet As String = ""
    ''' <summary>
    ''' Checked together with flag_Vollversion in Daten_einlesen; Blacklist_prüfen runs only when
    ''' both are True.
    ''' </summary>
    Public flag_Internet_ok As Boolean
    ''' <summary>
    ''' Erstinstallation sets this to True, and nothing in this module resets it.
    ''' </summary>
    Public flag_ErstInstallation As Boolean
    Public dtInstallation As Date
    Public flag_Ende As Boolean = False
    Public strNutzer As String = ""
    ''' <summary>
    ''' Starts at 1 before anything else assigns it; Erstinstallation likewise stores 1 in
    ''' Einstellungen.byNutzer.
    ''' </summary>
    Public byNutzer_im_Programm As Byte = 1
    Public flag_Vollversion As Boolean = False
    Public strLizenzJahr As String = ""
    Public flag_Datensicherung_vorhanden As Boolean
    Public flag_nur_Entzippen_Versionsprüfung As Boolean
    Public flag_Datenfehler As Boolean

    '-------------------------------- Zähler und Zeiger --------------------------------
    Public maxAdressen As Integer = -1
    Public maxAlleRechnungen As Integer = -1
    Public maxBesuche As Integer = -1
    Public maxKosten As Integer = -1
    Public maxMedikamente As Integer = -1
    ''' <summary>
    ''' DS and DSAdresse start at 0, which is itself a valid array index. DSKosten starts at -1,
    ''' which lies outside the Kosten array.
    ''' </summary>
    Public DS As Integer
    Public DSAdresse As Integer
    Public DSKosten As Integer = -1

    '-------------------------------- Drucken --------------------------------
    Public PX, PY As Single
    Public u, v, w As Integer
    Public flag_Überschrift_Steuer As Boolean
    Public flag_DG_Drucken As Boolean
    Public flag_Formular_Vorhanden As Boolean
    ''' <summary>
    ''' These running totals are Doubles, so sums of cent amounts can carry binary rounding
    ''' remainders; round them before comparing or displaying.
    ''' </summary>
    Public dblBeihilfe_GesamtSumme_Einreichungen As Double
    Public dblVers_GesamtSumme_Einreichungen As Double

    '-------------------------------- Person und Versicherer --------------------------------
    Public flag_Beihilfe As Boolean
    Public flag_Kind_gefunden As Boolean
    Public lfdNrKind As Byte
    Public Name_für_Antrag As String = ""
    Public by_PKV_bei As Byte
    Public byPKVfür As Byte
    Public Prozentsatz_Beihilfe As Integer
    Public Prozentsatz_Vers As Integer
    Public strBeihilfebereich As String = ""
    ''' <summary>
    ''' All eight names are String through the shared As clause. Unlike Name_für_Antrag they have no
    ''' initializer and start as Nothing. Instance methods called on them before assignment throw
    ''' NullReferenceException, although &amp; concatenation treats Nothing as empty.
    ''' </summary>
    Public VN_Anrede, VN_Vorname, VN_Name, VN_Weg, VN_Ort, VN_Telefon, VN_Telefon_Dienststelle, VN_EMail As String

    '-------------------------------- Tabellen und Navigation --------------------------------
    Public Spalte_Grid_erwerber As Integer
    Public Zeile_DaGr_Erwerber As Integer
    Public strSortierung As String = ""
    Public strSuchbegriff As String = ""
    Public flag_Rücksprung_nach_Adressen As Boolean
    Public flag_Rücksprung_nach_Arztbesuche As Boolean
    Public flag_Rücksprung_nach_Medikamente As Boolean
    Public flag_Korrektur_DSQuelle As Boolean
    Public Impfperson As String = ""

    '-------------------------------- Daten --------------------------------
    Public Structure ProgrammVariablen

        ''' <summary>
        ''' Base folder for all data. It must be set, ending in a backslash, before Pfade_setzen
        ''' runs, because that routine appends folder names to it directly and nothing in this
        ''' module assigns it.
        ''' </summary>
        Friend PfadFirma As String
        ''' <summary>
        ''' Pfade_setzen fills this from the application directory, which has no trailing separator,
        ''' so every line that builds on it adds one.
        ''' </summary>
        Friend PfadProgramm As String
        Friend PfadBeihilfe As String
        Friend PfadDaten As String
        Friend PfadDaten_allgemein As String
        ''' <summary>
        ''' PfadUpdate, PfadNutzer2, PfadScans and the other fields not set in Pfade_setzen are not
        ''' assigned in this module and stay Nothing until something assigns them.
        ''' </summary>
        Friend PfadUpdate As String
        Friend PfadNutzer2 As String
        Friend PfadFormulare As String
        Friend PfadFormulare_PDF As String
        Friend PfadScans As String
        Friend Programmtext As String
        Friend DateiNamePfadSicherung As String
        Friend Kurzname As String
        Friend Name_JL As String
        Friend WebSite As String
        Friend Lizenz As String
        Friend WebSiteBeihilfe As String
        Friend EMailAdresse As String
        Friend Firma As String
        Friend Faxnummer As String
        Friend Telefonnummer As String
        Friend Handy As String
        Friend Adresse As String
        Friend WebSiteGewerbe As String
        Friend strVersionDatenrestauration As String
        Friend PfadFernwartung As String
        Friend PfadHilfedatei As String
        Friend PfadAnträge As String
        Friend PfadEinreichungen As String
        Friend PfadRezepte As String
        Friend InternetUpdateDatei As String
        Friend InternetUpdateInhaltDatei As String
        ''' <summary>
        ''' A Byte, so it holds only 0 to 255 and no negative correction.
        ''' </summary>
        Friend Druckerkorrektur As Byte

    End Structure

    ''' <summary>
    ''' A structure held in a module field, so With ProgVariablen in Pfade_setzen edits this stored
    ''' value in place rather than a copy.
    ''' </summary>
    Public ProgVariablen As ProgrammVariablen

    ''' <summary>
    ''' Serializable lets the runtime's serializers write the structure including its Friend fields.
    ''' The customer, account, insurer and application structures carry the same mark, but
    ''' ProgrammVariablen and the record structures do not.
    ''' </summary>
    <Serializable()>
    Public Structure Einstellungen1

        ''' <summary>
        ''' Erstinstallation sets this to the first day of the year 9999.
        ''' </summary>
        Friend Ablaufdatum As Date
        Friend AnzahlAusdrucke As Integer
        Friend AnzahlVorgabeSicherung As Integer
        Friend BestellungGedruckt As Boolean
        Friend LetzeDatenrestauration As String
        Friend Nutzer_Name1 As String
        Friend Nutzer_Name2 As String
        Friend PfadCloud As String
        Friend PfadScansNutzer1 As String
        Friend PfadScansNutzer2 As String
        Friend PfadSicherungen As String
        Friend byNutzer As Byte
        ''' <summary>
        ''' There is one version byte per data file type. Erstinstallation sets all of them except
        ''' byVersionDateiImpfen, which stays 0.
        ''' </summary>
        Friend byVersionDateiAdressen As Byte
        Friend byVersionDateiArztBesuche As Byte
        Friend byVersionDateiImpfen As Byte
        Friend byVersionDateiKosten As Byte
        Friend byVersionDateiMedikamente As Byte
        Friend byVersionDateiRechnungen As Byte
        Friend byÜberweisungsDatei As Byte
        ''' <summary>
        ''' Declared Double, so the string Erstinstallation assigns here is converted at run time.
        ''' </summary>
        Friend dbl_KM_Pauschale As Double
        Friend dbl_Porto_Großbrief As Double
        Friend dbl_Porto_Kompaktbrief As Double
        Friend dbl_Porto_Standarbrief As Double
        Friend flag_DG_drucken_Nutzer1 As Boolean
        Friend flag_DG_drucken_Nutzer2 As Boolean
        Friend flag_Outlook_nutzen As Boolean
        Friend flag_Rechnungen_Info1 As Boolean
        Friend flag_Rechnungen_Info2 As Boolean
        Friend flag_nur_PKV As Boolean
        Friend flag_verschlüsseln As Boolean
        Friend intUmschlag_PX1 As Integer
        Friend intUmschlag_PY1 As Integer
        Friend strAkiverDrucker As String
        Friend strBankProgramm As String
    End Structure

    Public Einstellungen As Einstellungen1

    <Serializable()>
    Public Structure Kundendaten1

        ''' <summary>
        ''' Fields repeat in person blocks: the applicant, the spouse and six children, Kind1 to
        ''' Kind6. Each block has three BRE amounts, three Selbstbehalt amounts and two starting
        ''' percentages. Supporting a seventh child means adding a block here and matching blocks in
        ''' _Kontodaten and DatenVersicherung1.
        ''' </summary>
        Friend Antragesteller_dtGeburt As Date
        Friend Antragsteller_Anrede As String
        Friend Antragsteller_Besoldungsgruppe As String
        Friend Antragsteller_Dienststelle As String
        Friend Antragsteller_Dienststelle_BwWahl As String
        Friend Antragsteller_Dienststelle_EMail As String
        Friend Antragsteller_Dienststelle_Hausruf As String
        Friend Antragsteller_Dienststelle_Nr As String
        Friend Antragsteller_Dienststelle_Ort As String
        Friend Antragsteller_Dienststelle_PLZ As String
        Friend Antragsteller_Dienststelle_Telefon As String
        Friend Antragsteller_Dienststelle_Weg As String
        Friend Antragsteller_EMail As String
        Friend Antragsteller_Erst_Prozent_Beihilfe As Integer
        Friend Antragsteller_Erst_Prozent_Vers As Integer
        Friend Antragsteller_Name As String
        Friend Antragsteller_Ort As String
        Friend Antragsteller_PK As String
        Friend Antragsteller_PK_Behörde As String
        Friend Antragsteller_PK_Beihilfe As String
        Friend Antragsteller_PLZ As String
        Friend Antragsteller_Steuernummer As String
        Friend Antragsteller_Telefon As String
        Friend Antragsteller_Versorgungsempfänger_seit As String
        Friend Antragsteller_Vorname As String
        Friend Antragsteller_Weg As String
        Friend Antragsteller_dbl_BRE1 As Double
        Friend Antragsteller_dbl_BRE2 As Double
        Friend Antragsteller_dbl_BRE3 As Double
        Friend Antragsteller_dbl_Selbstbehalt1 As Double
        Friend Antragsteller_dbl_Selbstbehalt2 As Double
        Friend Antragsteller_dbl_Selbstbehalt3 As Double
        Friend Beihilfe_Adresse1 As String
        Friend Beihilfe_Adresse_EMail As String
        Friend Beihilfe_Adresse_Fax As String
        Friend Beihilfe_Adresse_Ort As String
        Friend Beihilfe_Adresse_Sachbearbeiter As String
        Friend Beihilfe_Adresse_Telefon As String
        Friend Beihilfe_Adresse_Weg As String
        Friend Beihilfe_Adresse_Zusatz As String
        Friend Beihilfe_BIC As String
        Friend Beihilfe_Bank As String
        Friend Beihilfe_Gehalt_von_Stelle As String
        Friend Beihilfe_IBAN As String
        Friend Beihilfe_Kontoinhaber As String
        ''' <summary>
        ''' Held as a Byte, while the module field strBeihilfebereich holds text; nothing in this
        ''' module converts between the two.
        ''' </summary>
        Friend Beihilfebereich As Byte
        Friend Ehegatte_Anrede As String
        Friend Ehegatte_BH_Berechtigt As Boolean
        Friend Ehegatte_Erst_Prozent_Beihilfe As Integer
        Friend Ehegatte_Erst_Prozent_Vers As Integer
        Friend Ehegatte_Lebenspartner As Boolean
        Friend Ehegatte_Name As String
        Friend Ehegatte_Ort As String
        Friend Ehegatte_PK As String
        Friend Ehegatte_PKV As Byte
        Friend Ehegatte_PLZ As String
        Friend Ehegatte_Telefon As String
        Friend Ehegatte_Vorname As String
        Friend Ehegatte_Weg As String
        Friend Ehegatte_Witwe As Boolean
        Friend Ehegatte_dbl_BRE1 As Double
        Friend Ehegatte_dbl_BRE2 As Double
        Friend Ehegatte_dbl_BRE3 As Double
        Friend Ehegatte_dbl_Selbstbehalt1 As Double
        Friend Ehegatte_dbl_Selbstbehalt2 As Double
        Friend Ehegatte_dbl_Selbstbehalt3 As Double
        Friend Ehegatte_dtGeburt As Date
        Friend Ehegatte_verheiratet As Boolean
        Friend Kind1_BH_Berechtigt As Boolean
        Friend Kind1_Erst_Prozent_Beihilfe As Integer
        Friend Kind1_Erst_Prozent_Vers As Integer
        Friend Kind1_Nachname As String
        Friend Kind1_Ort As String
        Friend Kind1_PKV As Byte
        Friend Kind1_PLZ As String
        Friend Kind1_Telefon As String
        Friend Kind1_Vorname As String
        Friend Kind1_Weg As String
        Friend Kind1_dbl_BRE1 As Double
        Friend Kind1_dbl_BRE2 As Double
        Friend Kind1_dbl_BRE3 As Double
        Friend Kind1_dbl_Selbstbehalt1 As Double
        Friend Kind1_dbl_Selbstbehalt2 As Double
        Friend Kind1_dbl_Selbstbehalt3 As Double
        Friend Kind1_dtGeburt As Date
        Friend Kind2_BH_Berechtigt As Boolean
        Friend Kind2_Erst_Prozent_Beihilfe As Integer
        Friend Kind2_Erst_Prozent_Vers As Integer
        Friend Kind2_Nachname As String
        Friend Kind2_Ort As String
        Friend Kind2_PKV As Byte
        Friend Kind2_PLZ As String
        Friend Kind2_Telefon As String
        Friend Kind2_Vorname As String
        Friend Kind2_Weg As String
        Friend Kind2_dbl_BRE1 As Double
        Friend Kind2_dbl_BRE2 As Double
        Friend Kind2_dbl_BRE3 As Double
        Friend Kind2_dbl_Selbstbehalt1 As Double
        Friend Kind2_dbl_Selbstbehalt2 As Double
        Friend Kind2_dbl_Selbstbehalt3 As Double
        Friend Kind2_dtGeburt As Date
        Friend Kind3_BH_Berechtigt As Boolean
        Friend Kind3_Erst_Prozent_Beihilfe As Integer
        Friend Kind3_Erst_Prozent_Vers As Integer
        Friend Kind3_Nachname As String
        Friend Kind3_Ort As String
        Friend Kind3_PKV As Byte
        Friend Kind3_PLZ As String
        Friend Kind3_Telefon As String
        Friend Kind3_Vorname As String
        Friend Kind3_Weg As String
        Friend Kind3_dbl_BRE1 As Double
        Friend Kind3_dbl_BRE2 As Double
        Friend Kind3_dbl_BRE3 As Double
        Friend Kind3_dbl_Selbstbehalt1 As Double
        Friend Kind3_dbl_Selbstbehalt2 As Double
        Friend Kind3_dbl_Selbstbehalt3 As Double
        Friend Kind3_dtGeburt As Date
        Friend Kind4_BH_Berechtigt As Boolean
        Friend Kind4_Erst_Prozent_Beihilfe As Integer
        Friend Kind4_Erst_Prozent_Vers As Integer
        Friend Kind4_Nachname As String
        Friend Kind4_Ort As String
        Friend Kind4_PKV As Byte
        Friend Kind4_PLZ As String
        Friend Kind4_Telefon As String
        Friend Kind4_Vorname As String
        Friend Kind4_Weg As String
        Friend Kind4_dbl_BRE1 As Double
        Friend Kind4_dbl_BRE2 As Double
        Friend Kind4_dbl_BRE3 As Double
        Friend Kind4_dbl_Selbstbehalt1 As Double
        Friend Kind4_dbl_Selbstbehalt2 As Double
        Friend Kind4_dbl_Selbstbehalt3 As Double
        Friend Kind4_dtGeburt As Date
        Friend Kind5_BH_Berechtigt As Boolean
        Friend Kind5_Erst_Prozent_Beihilfe As Integer
        Friend Kind5_Erst_Prozent_Vers As Integer
        Friend Kind5_Nachname As String
        Friend Kind5_Ort As String
        Friend Kind5_PKV As Byte
        Friend Kind5_PLZ As String
        Friend Kind5_Telefon As String
        Friend Kind5_Vorname As String
        Friend Kind5_Weg As String
        Friend Kind5_dbl_BRE1 As Double
        Friend Kind5_dbl_BRE2 As Double
        Friend Kind5_dbl_BRE3 As Double
        Friend Kind5_dbl_Selbstbehalt1 As Double
        Friend Kind5_dbl_Selbstbehalt2 As Double
        Friend Kind5_dbl_Selbstbehalt3 As Double
        Friend Kind5_dtGeburt As Date
        Friend Kind6_BH_Berechtigt As Boolean
        Friend Kind6_Erst_Prozent_Beihilfe As Integer
        Friend Kind6_Erst_Prozent_Vers As Integer
        Friend Kind6_Nachname As String
        Friend Kind6_Ort As String
        Friend Kind6_PKV As Byte
        Friend Kind6_PLZ As String
        Friend Kind6_Telefon As String
        Friend Kind6_Vorname As String
        Friend Kind6_Weg As String
        Friend Kind6_dbl_BRE1 As Double
        Friend Kind6_dbl_BRE2 As Double
        Friend Kind6_dbl_BRE3 As Double
        Friend Kind6_dbl_Selbstbehalt1 As Double
        Friend Kind6_dbl_Selbstbehalt2 As Double
        Friend Kind6_dbl_Selbstbehalt3 As Double
        Friend Kind6_dtGeburt As Date
        ''' <summary>
        ''' The fields from here on carry no person prefix, so each has one value for the whole
        ''' record.
        ''' </summary>
        Friend Steuer_Selbstbehalt As Double
        Friend dblBeihilfe_Mindestsumme As Double
        Friend dblBeihilfe_hohe_Aufwendungen As Double
        Friend dblFestbetrag_Abschlag_Beihilfe As Double
        Friend dblSelbstbehalt_Beihilfe As Double
        Friend flag_Beihilfe_Prozenzabzug As Boolean
        Friend flag_Beihilfe_kein_Abzug As Boolean
        Friend flag_Festbetrag_Abschlag_Beihilfe_nachgelagert As Boolean
        Friend flag_Festbetrag_Abschlag_Beihilfe_vorgelagert As Boolean
        Friend flag_Kostendämpfung_Beihilfe As Boolean
        Friend flag_SH_Konto_nicht_Gehaltskonto As Boolean
        Friend flag_Zuzahlungsbefreit As Boolean
    End Structure

    Public Kundendaten As Kundendaten1

    <Serializable()>
    Public Structure _Kontodaten

        ''' <summary>
        ''' Each of eight persons has eight fields: the applicant (whose fields have no prefix), the
        ''' spouse and six children. The eight fields are bank, BIC, IBAN and account holder for two
        ''' accounts, Beitragskonto and Erstattung, giving 64 strings in all.
        ''' </summary>
        Friend BICBeitragskontoVers As String
        Friend BICErstattungVers As String
        Friend BankBeitragskontoVers As String
        Friend BankErstattungVers As String
        Friend Ehegatte_BICBeitragskontoVers As String
        Friend Ehegatte_BICErstattungVers As String
        Friend Ehegatte_BankBeitragskontoVers As String
        Friend Ehegatte_BankErstattungVers As String
        Friend Ehegatte_IBANBeitragskontoVers As String
        Friend Ehegatte_IBANErstattungVers As String
        Friend Ehegatte_KontoinhaberBeitragskontoVers As String
        Friend Ehegatte_KontoinhaberErstattungVers As String
        Friend IBANBeitragskontoVers As String
        Friend IBANErstattungVers As String
        Friend Kind1_BICBeitragskontoVers As String
        Friend Kind1_BICErstattungVers As String
        Friend Kind1_BankBeitragskontoVers As String
        Friend Kind1_BankErstattungVers As String
        Friend Kind1_IBANBeitragskontoVers As String
        Friend Kind1_IBANErstattungVers As String
        Friend Kind1_KontoinhaberBeitragskontoVers As String
        Friend Kind1_KontoinhaberErstattungVers As String
        Friend Kind2_BICBeitragskontoVers As String
        Friend Kind2_BICErstattungVers As String
        Friend Kind2_BankBeitragskontoVers As String
        Friend Kind2_BankErstattungVers As String
        Friend Kind2_IBANBeitragskontoVers As String
        Friend Kind2_IBANErstattungVers As String
        Friend Kind2_KontoinhaberBeitragskontoVers As String
        Friend Kind2_KontoinhaberErstattungVers As String
        Friend Kind3_BICBeitragskontoVers As String
        Friend Kind3_BICErstattungVers As String
        Friend Kind3_BankBeitragskontoVers As String
        Friend Kind3_BankErstattungVers As String
        Friend Kind3_IBANBeitragskontoVers As String
        Friend Kind3_IBANErstattungVers As String
        Friend Kind3_KontoinhaberBeitragskontoVers As String
        Friend Kind3_KontoinhaberErstattungVers As String
        Friend Kind4_BICBeitragskontoVers As String
        Friend Kind4_BICErstattungVers As String
        Friend Kind4_BankBeitragskontoVers As String
        Friend Kind4_BankErstattungVers As String
        Friend Kind4_IBANBeitragskontoVers As String
        Friend Kind4_IBANErstattungVers As String
        Friend Kind4_KontoinhaberBeitragskontoVers As String
        Friend Kind4_KontoinhaberErstattungVers As String
        Friend Kind5_BICBeitragskontoVers As String
        Friend Kind5_BICErstattungVers As String
        Friend Kind5_BankBeitragskontoVers As String
        Friend Kind5_BankErstattungVers As String
        Friend Kind5_IBANBeitragskontoVers As String
        Friend Kind5_IBANErstattungVers As String
        Friend Kind5_KontoinhaberBeitragskontoVers As String
        Friend Kind5_KontoinhaberErstattungVers As String
        Friend Kind6_BICBeitragskontoVers As String
        Friend Kind6_BICErstattungVers As String
        Friend Kind6_BankBeitragskontoVers As String
        Friend Kind6_BankErstattungVers As String
        Friend Kind6_IBANBeitragskontoVers As String
        Friend Kind6_IBANErstattungVers As String
        Friend Kind6_KontoinhaberBeitragskontoVers As String
        Friend Kind6_KontoinhaberErstattungVers As String
        Friend KontoinhaberBeitragskontoVers As String
        Friend KontoinhaberErstattungVers As String
    End Structure

    Public Kontodaten As _Kontodaten

    <Serializable()>
    Public Structure DatenVersicherung1

        ''' <summary>
        ''' Each person has seven insurer fields, for the same eight persons as _Kontodaten, giving
        ''' 56 strings. The applicant's set has no prefix and is declared last.
        ''' </summary>
        Friend Ehegatte_VersicherungEMail As String
        Friend Ehegatte_VersicherungFax As String
        Friend Ehegatte_VersicherungName As String
        Friend Ehegatte_VersicherungTelefon As String
        Friend Ehegatte_VersicherungWeg As String
        Friend Ehegatte_Versicherungort As String
        Friend Ehegatte_Versicherungsnummer As String
        Friend Kind1_VersicherungEMail As String
        Friend Kind1_VersicherungFax As String
        Friend Kind1_VersicherungName As String
        Friend Kind1_VersicherungTelefon As String
        Friend Kind1_VersicherungWeg As String
        Friend Kind1_Versicherungort As String
        Friend Kind1_Versicherungsnummer As String
        Friend Kind2_VersicherungEMail As String
        Friend Kind2_VersicherungFax As String
        Friend Kind2_VersicherungName As String
        Friend Kind2_VersicherungTelefon As String
        Friend Kind2_VersicherungWeg As String
        Friend Kind2_Versicherungort As String
        Friend Kind2_Versicherungsnummer As String
        Friend Kind3_VersicherungEMail As String
        Friend Kind3_VersicherungFax As String
        Friend Kind3_VersicherungName As String
        Friend Kind3_VersicherungTelefon As String
        Friend Kind3_VersicherungWeg As String
        Friend Kind3_Versicherungort As String
        Friend Kind3_Versicherungsnummer As String
        Friend Kind4_VersicherungEMail As String
        Friend Kind4_VersicherungFax As String
        Friend Kind4_VersicherungName As String
        Friend Kind4_VersicherungTelefon As String
        Friend Kind4_VersicherungWeg As String
        Friend Kind4_Versicherungort As String
        Friend Kind4_Versicherungsnummer As String
        Friend Kind5_VersicherungEMail As String
        Friend Kind5_VersicherungFax As String
        Friend Kind5_VersicherungName As String
        Friend Kind5_VersicherungTelefon As String
        Friend Kind5_VersicherungWeg As String
        Friend Kind5_Versicherungort As String
        Friend Kind5_Versicherungsnummer As String
        Friend Kind6_VersicherungEMail As String
        Friend Kind6_VersicherungFax As String
        Friend Kind6_VersicherungName As String
        Friend Kind6_VersicherungTelefon As String
        Friend Kind6_VersicherungWeg As String
        Friend Kind6_Versicherungort As String
        Friend Kind6_Versicherungsnummer As String
        Friend VersicherungEMail As String
        Friend VersicherungFax As String
        Friend VersicherungName As String
        Friend VersicherungTelefon As String
        Friend VersicherungWeg As String
        Friend Versicherungort As String
        Friend Versicherungsnummer As String
    End Structure

    Public DatenVersicherung As DatenVersicherung1

    <Serializable()>
    Public Structure Antrag1

        ''' <summary>
        ''' Antrag is a single record rather than an array, so it keeps only one set of these values
        ''' at a time.
        ''' </summary>
        Friend dtEingereicht As Date
        Friend dtErhalten As Date
        Friend dblSummebeantragt As Double
        Friend dblSummeBeihilfefähig As Double
        Friend dblSumme_erwartet As Double
        Friend dblErhalten As Double
        Friend intDauer As Integer
        Friend Prozent As Integer
        Friend flag_Beihilfe_eingereicht As Boolean

    End Structure

    Public Antrag As Antrag1

    Public Structure Rechungen1

        ''' <summary>
        ''' Not marked Serializable, unlike the structures above. Each of the 1001 elements of
        ''' Rechnungen carries this whole field set.
        ''' </summary>
        Friend dtReDatum As Date
        Friend dtReBezahltam As Date
        Friend dtBeihilfe_beantragt_am As Date
        Friend dtVers_beantragt_am As Date
        Friend dtRefälligam As Date
        Friend ReNummer As String
        Friend ReGeber As String
        Friend RePatient As String
        Friend ReTypBeihilfe As String
        Friend ReTypVers As String
        Friend ReScanLink As String
        Friend ReBemerkung As String
        Friend RePatNr As String
        Friend ID_Nr_Beihilfe As String
        Friend ID_Nr_Vers As String
        Friend dblReSumme As Double
        Friend dblBeihilfe_erst_Summe As Double
        Friend dblBeihilfe_erstattungsfähig As Double
        Friend dblBeihilfe_Selbstbehalt As Double
        Friend dblVers_erst_Summe As Double
        Friend dblDifferenz_Summe As Double
        Friend dblErstattung_von_anderer_Seite As Double
        ''' <summary>
        ''' Declared Double even though the by prefix on neighbouring fields goes with Byte, so
        ''' fractional percentages are kept.
        ''' </summary>
        Friend byReProzent As Double
        Friend byTypRezept As Byte
        Friend byPatientengruppe As Byte
        Friend byFrei As Byte
        Friend flag_Beihilfe_einreichen As Boolean
        Friend flag_Beihilfe_nichterstattungsfähig As Boolean
        Friend flag_Vers_einreichen As Boolean
        Friend flag_Vers_nichterstattungsfähig As Boolean
        Friend flag_Archiv As Boolean
        Friend flag_Marker As Boolean
        Friend flag_Zuzahlungsbefreit As Boolean
        Friend flag_inKosten As Boolean
        Friend flag_Beihilfe_direkt_eingegeben As Boolean
        Friend intDSNr As Integer
        Friend intProzentBeihilfe As Integer
        Friend intProzentVers As Integer
        Friend ReJahr As Integer
        Friend intFrei As Integer

    End Structure
    ''' <summary>
    ''' Declaring (1000) gives 1001 elements, indexes 0 to 1000.
    ''' </summary>
    Public Rechnungen(1000) As Rechungen1

    Public Structure Besuche1

        ''' <summary>
        ''' Visit record. Besuch_DS_Adresse holds its value as text, unlike the module's Integer
        ''' pointer DSAdresse.
        ''' </summary>
        Friend Besuchsdatum As Date
        Friend Termin As String
        Friend Besuchbei As String
        Friend BesuchPatient As String
        Friend Besuchsgrund As String
        Friend BesuchArbeit As String
        Friend BesuchMedikamente As String
        Friend BesuchBemerkung As String
        Friend BefundScan As String
        Friend Fachrichtung_Arzt As String
        Friend Besuch_DS_Adresse As String
        Friend dblFahrtkosten As Double
        Friend byFahrtkosten As Byte
        Friend flag_Archiv As Boolean
        Friend flag_Rechnung_erhalten As Boolean
        Friend flag_Steuerrelevant As Boolean
        Friend flag_abgerechnet_Beihilfe As Boolean
        Friend flag_abgerechnet_Vers As Boolean

    End Structure

    ''' <summary>
    ''' 1001 slots, indexes 0 to 1000, like Rechnungen. Besuch_Neueingabe is a separate record
    ''' outside the array.
    ''' </summary>
    Public Besuche(1000) As Besuche1
    Public Besuch_Neueingabe As Besuche1

    Public Structure Adressen1

        Friend Name As String
        Friend Fachrichtung As String
        Friend Ort As String
        Friend Weg As String
        Friend Telefon As String
        Friend Handy As String
        Friend Fax As String
        Friend Email As String
        Friend Bemerkung As String
        Friend Öffnungszeiten As String
        Friend WebSite As String
        Friend IBAN As String
        Friend BIC As String
        Friend Kontoinhaber As String
        Friend inKV As String
        Friend intKM As Integer
        Friend dblÖPNV As Double
        Friend dblTaxi As Double
        Friend flag_Kontodaten As Boolean

    End Structure

    ''' <summary>
    ''' 1001 address slots, indexes 0 to 1000. Adresse_Neueingabe is kept apart from the array in
    ''' the same way as Besuch_Neueingabe.
    ''' </summary>
    Public Adresse(1000) As Adressen1
    Public Adresse_Neueingabe As Adressen1

    Public Structure Kosten1

        ''' <summary>
        ''' BelegNr is an Integer, while strBelegNr keeps a text form next to it.
        ''' </summary>
        Friend BelegNr As Integer
        Friend Jahr As Integer
        Friend Entfernung As Integer
        Friend DS_Quelle As Integer
        Friend dblKosten As Double
        Friend dblBeihilfe_erstattet As Double
        Friend dblVers_erstattet As Double
        Friend dblKosten_nichterstattet As Double
        Friend dblFK_Taxi As Double
        Friend dblFK_ÖPNV As Double
        Friend dblfrei As Double
        Friend KostenArt As String
        Friend KostenGrund As String
        Friend Patient As String
        Friend Rechnungsgeber As String
        Friend Bemerkung As String
        Friend kostenScanDokument As String
        Friend Belegart As String
        Friend strBelegNr As String
        Friend Beihilfeberechtigter As String
        Friend strfrei As String
        Friend dtDatum As Date
        Friend flag_Steuerrelevant As Boolean
        Friend flag_Zuzahlungsrelevant As Boolean
        Friend flag_im_Archiv As Boolean
        Friend byFahrtkostenArt As Byte
        Friend byQuelle As Byte

    End Structure

    ''' <summary>
    ''' Kosten_update takes both users' entries end to end, so it holds twice as many.
    ''' </summary>
    Public Kosten(3000) As Kosten1
    ''' <summary>
    ''' Kosten holds indexes 0 to 3000, which is 3001 entries. Two such sets end to end need 6002
    ''' entries, exactly indexes 0 to 6001 here.
    ''' </summary>
    Public Kosten_update(6001) As Kosten1

    Public Structure Medikamente1

        Friend MediName As String
        Friend MediVon As String
        Friend Medifür As String
        Friend MediZweck As String
        Friend Medi_Verordnung_morgens As String
        Friend Medi_Verordnung_mittags As String
        Friend Medi_Verordnung_abends As String
        Friend Medi_Verordnung_sonstiges As String
        Friend Medi_PZN As String
        Friend Medi_Wirkstoff As String
        Friend Medi_Bemerkung As String
        Friend MediAblaufDatum As Date
        Friend MediAufgenommenDatum As Date
        Friend byMedi_Verschreibungspflichtig As Boolean
        Friend Medi_Einnahme As Boolean
        Friend Medi_Preis As Double

    End Structure

    ''' <summary>
    ''' 1001 slots, the same bound as every other record array except Kosten.
    ''' </summary>
    Public Medikamente(1000) As Medikamente1

    ''' <summary>
    ''' Die Verzeichnisse unter dem Datenverzeichnis ProgVariablen.PfadFirma.
    ''' </summary>
    Friend Sub Pfade_setzen()
        ' Must run after PfadFirma is set and before Erstinstallation or Daten_einlesen, which use
        ' these paths. With a base folder P\, the chain gives P\Beihilfe\, then P\Beihilfe\Daten\,
        ' then P\Beihilfe\Daten\Daten_allgemein\. The PDF forms folder hangs off the last one; the
        ' Einreichungen and Rezepte folders hang off Daten.
        With ProgVariablen
            .PfadProgramm = My.Application.Info.DirectoryPath
            .PfadBeihilfe = .PfadFirma & "Beihilfe\"
            .PfadDaten = .PfadBeihilfe & "Daten\"
            .PfadDaten_allgemein = .PfadDaten & "Daten_allgemein\"
            ' The program folder has no trailing separator, so one is added on each side of
            ' Formulare. DirectorySeparatorChar is the backslash on Windows, which matches the
            ' literal backslashes on the other lines.
            .PfadFormulare = .PfadProgramm & IO.Path.DirectorySeparatorChar & "Formulare" & IO.Path.DirectorySeparatorChar
            ' PDF forms live in the user data tree, whereas PfadFormulare points next to the
            ' program files.
            .PfadFormulare_PDF = .PfadDaten_allgemein & "Formulare_PDF\"
            .PfadEinreichungen = .PfadDaten & "Einreichungen\"
            .PfadRezepte = .PfadDaten & "Rezepte\"
            ' The literal backslash supplies the separator that the program folder path lacks.
            .PfadHilfedatei = .PfadProgramm & "\Beihilfe.chm"
            ' This file path sits directly under PfadFirma, outside the Beihilfe tree.
            .PfadFernwartung = .PfadFirma & "TeamViewerQS.exe"
        End With
    End Sub

    ''' <summary>
    ''' Beim ersten Start: die Verzeichnisse des 1. Nutzers, leere Dateien in den aktuellen
    ''' Versionen und die Grundeinstellungen.
    ''' </summary>
    Friend Sub Erstinstallation()
        ' Set first, so the flag is already True even if a later step throws.
        flag_ErstInstallation = True
        With ProgVariablen
            ' Directory.CreateDirectory also creates any missing parent folders and does nothing
            ' for folders that already exist. Creating Daten_allgemein therefore also creates
            ' Beihilfe and Daten under PfadFirma.
            For Each Pfad As String In { .PfadDaten_allgemein, .PfadFormulare_PDF, .PfadEinreichungen, .PfadRezepte}
                Directory.CreateDirectory(Pfad)
            Next
            ' WriteAllText with an empty string creates each file, or truncates it to zero length
            ' if it already exists.
            File.WriteAllText(.PfadDaten_allgemein & "Adressen.txt", "")
            File.WriteAllText(.PfadDaten_allgemein & "Kosten_neu.txt", "")
            File.WriteAllText(.PfadDaten_allgemein & "Kostenart.txt", "")
            File.WriteAllText(.PfadDaten_allgemein & "Kostengrund.txt", "")
            ' File.Copy without the overwrite argument throws IOException when the target exists
            ' and FileNotFoundException when the source is missing from the program folder. The
            ' empty files above are written first, so a failure here leaves them in place and the
            ' settings below unsaved.
            File.Copy(.PfadProgramm & "\Leistungsart_allgemein.txt", .PfadDaten_allgemein & "Leistungsart_allgemein.txt")
            File.Copy(.PfadProgramm & "\Versicherungen.txt", .PfadDaten_allgemein & "Versicherungen.txt")
        End With
        ' Only the listed fields are assigned; every other Einstellungen field keeps its current
        ' value, which is its default if nothing was loaded before.
        With Einstellungen
            .byNutzer = 1
            .AnzahlVorgabeSicherung = 5
            .AnzahlAusdrucke = 2
            ' The string is converted to Double using the current culture; where the comma is the
            ' decimal separator it becomes 0.3.
            .dbl_KM_Pauschale = "0,30"
            ' For a base folder P\ this gives P\Datensicherung_Beihilfe\.
            .PfadSicherungen = ProgVariablen.PfadFirma & strNameSicherung & "\"
            ' The string is parsed with the current culture; read in day.month.year order it is 1
            ' January 9999.
            .Ablaufdatum = "01.01.9999"
            .byVersionDateiAdressen = 5
            .byVersionDateiKosten = 52
            .byVersionDateiRechnungen = 9
            .byVersionDateiMedikamente = 5
            .byVersionDateiArztBesuche = 1
        End With
        ' Saved only after every field above is set, so the stored settings include all of them.
        ClassProgs.Einstellungen_speichern()
    End Sub

    ''' <summary>
    ''' Liest nach der Anmeldung alle Daten des Nutzers und setzt den Programmstatus.
    ''' </summary>
    Friend Sub Daten_einlesen()
        ' Each einlesen call fills one of the module's structures or record arrays. CBOs_Füllen
        ' and Programmstatus_setzen run only after all eight reads have finished.
        With ClassProgs
            .Kundendaten_einlesen()
            .Kontodaten_einlesen()
            .DatenVersicherung_einlesen()
            .Adressen_einlesen()
            .Rechnungen_einlesen()
            .Besuche_einlesen()
            .Kosten_einlesen()
            .Medikamente_einlesen()
            .CBOs_Füllen()
            .Programmstatus_setzen()
            ' And evaluates both operands, which costs nothing here because both are Boolean
            ' fields. Blacklist_prüfen runs only when flag_Internet_ok and flag_Vollversion are
            ' both True.
            If flag_Internet_ok And flag_Vollversion Then .Blacklist_prüfen()
        End With
    End Sub

End Module
