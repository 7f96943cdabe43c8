' Sets up shared global state and launches the program's user interface. It declares module-wide
' structures for program settings, invoice records and prescription sums, which other code reads
' and writes through public fields. Main fills the data paths in ProgVariablen, exits silently if
' the company or data folder is missing, and only then opens the window, so those paths are set
' before any form code runs.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO
Imports System.Reflection


Module Start
    Public strNutzer2 As String
    Public maxAlleRechnungen As Integer
    Public Structure ProgrammVariablen

        Friend PfadFirma As String
        Friend PfadProgramm As String
        Friend PfadDaten As String
        Friend PfadDaten_allgemein As String
        Friend PfadUpdate As String
        Friend PfadNutzer2 As String
        Friend PfadFormulare As String
        Friend PfadFormulare_PDF As String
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
        Friend Druckerkorrektur As Byte

    End Structure

    ''' <summary>
    ''' This is a single shared instance, so a path set in Main is seen by all code that reads
    ''' ProgVariablen.
    ''' </summary>
    Public ProgVariablen As ProgrammVariablen

    Public Structure Rechungen1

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
        Friend dblVers_erst_Summe As Double
        Friend dblDifferenz_Summe As Double
        Friend dblErstattung_von_anderer_Seite As Double
        ''' <summary>
        ''' The field is declared as Double even though its prefix suggests a byte, so fractional
        ''' percentages are kept.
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
    ''' VB array bounds are inclusive, so this gives 1001 fixed slots, indexed 0 to 1000.
    ''' </summary>
    Public Rechnungen(1000) As Rechungen1
    ''' <summary>
    ''' The Serializable attribute lets this structure go through .NET serializers. Its eight
    ''' numbered sums are paired with eight numbered flags.
    ''' </summary>
    <Serializable()>
    Public Structure Rezeptsumme1

        Friend Summe_Rezept1 As Double
        Friend Summe_Rezept2 As Double
        Friend Summe_Rezept3 As Double
        Friend Summe_Rezept4 As Double
        Friend Summe_Rezept5 As Double
        Friend Summe_Rezept6 As Double
        Friend Summe_Rezept7 As Double
        Friend Summe_Rezept8 As Double
        Friend flag_RezeptPflicht1 As Boolean
        Friend flag_RezeptPflicht2 As Boolean
        Friend flag_RezeptPflicht3 As Boolean
        Friend flag_RezeptPflicht4 As Boolean
        Friend flag_RezeptPflicht5 As Boolean
        Friend flag_RezeptPflicht6 As Boolean
        Friend flag_RezeptPflicht7 As Boolean
        Friend flag_RezeptPflicht8 As Boolean

    End Structure

    ''' <summary>
    ''' Windows Forms needs the main thread to be a single-threaded apartment for COM-based features
    ''' such as dialogs and the clipboard.
    ''' </summary>
    <STAThread()>
    Public Sub main()
        With ProgVariablen

            ' Each path ends with a backslash, so the next lines can append subfolder names
            ' directly.
            .PfadFirma = Environ("allusersprofile") & "\DorteTix\"
            .PfadProgramm = My.Application.Info.DirectoryPath
            .PfadDaten = .PfadFirma & "Beihilfe\Daten\"
            .PfadDaten_allgemein = .PfadDaten & "Daten_allgemein\"

        End With

        ' End stops the process at once, with no message and no form shown. The data folder lies
        ' under the company folder, so the second check only matters once the first has passed.
        If Not Directory.Exists(ProgVariablen.PfadFirma) Then
            End
        End If
        If Not Directory.Exists(ProgVariablen.PfadDaten) Then
            End
        End If

        ' Run blocks in the message loop until this form closes, and Main returns after that.
        Application.Run(New Form())

    End Sub


End Module
