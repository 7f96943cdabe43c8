Imports System.IO
Imports Microsoft.Win32

Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Die Texte des Programms werden gesetzt, bevor der Startbildschirm sie anzeigt.
        ''' </summary>
        Protected Overrides Function OnInitialize(commandLineArgs As ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            With ProgVariablen
                .Programmtext = "Beihilfe - Rechnungen, Anträge und Erstattungen"
                .Kurzname = "Beihilfe"
                .Firma = "DorteTix"
                .Adresse = "Musterstraße 1, 12345 Musterstadt"
                .Telefonnummer = My.Settings.TelefonNr
                .Faxnummer = My.Settings.FaxNummer
                .Handy = My.Settings.Handy
                .EMailAdresse = My.Settings.Email
                .WebSiteBeihilfe = My.Settings.WebSiteBeihilfe
                .WebSite = .WebSiteBeihilfe
                .WebSiteGewerbe = .WebSiteBeihilfe
                .Lizenz = "Lizenz_Beihilfe"
                .Name_JL = "Beihilfe_JL"
                .strVersionDatenrestauration = "1.0.0.0"
                .InternetUpdateDatei = "/Version_Beihilfe.txt"
                .InternetUpdateInhaltDatei = "/Version_Beihilfe_Inhalt.txt"
            End With
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler System.Windows.Forms.Application.ThreadException, AddressOf frm_Fehler.GeneralErrorHandler

            With ProgVariablen
                ' Ein mit frm_Einstellungen gewähltes Datenverzeichnis steht in der Registry.
                .PfadFirma = Environ("allusersprofile") & "\DorteTix\"
                Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DorteTix\Beihilfe")
                If regKey IsNot Nothing AndAlso regKey.GetValue("DatenPfad") IsNot Nothing Then .PfadFirma = regKey.GetValue("DatenPfad")
                .PfadProgramm = My.Application.Info.DirectoryPath
                .PfadBeihilfe = .PfadFirma & "Beihilfe\"
                .PfadDaten = .PfadBeihilfe & "Daten\"
                .PfadDaten_allgemein = .PfadDaten & "Daten_allgemein\"
                .PfadFormulare = .PfadProgramm & "\Formulare\"
                .PfadFormulare_PDF = .PfadDaten_allgemein & "Formulare_PDF\"
                .PfadEinreichungen = .PfadDaten & "Einreichungen\"
                .PfadRezepte = .PfadDaten & "Rezepte\"
                .PfadHilfedatei = .PfadProgramm & "\Beihilfe.chm"
                .PfadFernwartung = .PfadFirma & "TeamViewerQS.exe"
            End With

            If Not File.Exists(ProgVariablen.PfadDaten_allgemein & "Einstellungen.txt") Then Erstinstallation()

            ClassProgs.Einstellungen_einlesen()
            dtInstallation = File.GetCreationTime(ProgVariablen.PfadDaten_allgemein & "Einstellungen.txt")
            strVersionInternet = ClassProgs.funcInternetStringladen(ProgVariablen.WebSiteBeihilfe, ProgVariablen.InternetUpdateDatei).Trim

            frm_Login.ShowDialog()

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
                If flag_Internet_ok And flag_Vollversion Then .Blacklist_prüfen()
            End With
        End Sub

        ''' <summary>
        ''' Beim ersten Start: die Verzeichnisse des 1. Nutzers, leere Dateien in den aktuellen
        ''' Versionen und die Grundeinstellungen.
        ''' </summary>
        Private Sub Erstinstallation()
            flag_ErstInstallation = True
            With ProgVariablen
                For Each Pfad As String In { .PfadDaten_allgemein, .PfadFormulare_PDF, .PfadEinreichungen, .PfadRezepte}
                    Directory.CreateDirectory(Pfad)
                Next
                File.WriteAllText(.PfadDaten_allgemein & "Adressen.txt", "")
                File.WriteAllText(.PfadDaten_allgemein & "Kosten_neu.txt", "")
            End With
            With Einstellungen
                .byNutzer = 1
                .AnzahlVorgabeSicherung = 5
                .AnzahlAusdrucke = 2
                .dbl_KM_Pauschale = "0,30"
                .PfadSicherungen = ProgVariablen.PfadFirma & strNameSicherung & "\"
                .Ablaufdatum = "01.01.9999"
                .byVersionDateiAdressen = 5
                .byVersionDateiKosten = 52
                .byVersionDateiRechnungen = 9
                .byVersionDateiMedikamente = 5
                .byVersionDateiArztBesuche = 1
            End With
            ClassProgs.Einstellungen_speichern()
        End Sub

    End Class

End Namespace
