Imports System.IO
Imports Microsoft.Win32

Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Die Texte des Programms werden gesetzt, bevor der Startbildschirm sie anzeigt.
        ''' </summary>
        Protected Overrides Function OnInitialize(commandLineArgs As ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            ' The contact values come from My.Settings, while WebSite and WebSiteGewerbe both
            ' reuse WebSiteBeihilfe, so all three website fields hold the same address.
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
                ' These paths are appended to WebSiteBeihilfe during startup to load the version
                ' string from the internet.
                .InternetUpdateDatei = "/Version_Beihilfe.txt"
                .InternetUpdateInhaltDatei = "/Version_Beihilfe_Inhalt.txt"
            End With
            ' Returning the base result keeps the normal startup sequence; returning False would
            ' end the application.
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' From here on, unhandled Windows Forms thread exceptions go to
            ' frm_Fehler.GeneralErrorHandler.
            AddHandler System.Windows.Forms.Application.ThreadException, AddressOf frm_Fehler.GeneralErrorHandler

            ' Ein mit frm_Einstellungen gewähltes Datenverzeichnis steht in der Registry.
            ProgVariablen.PfadFirma = Environ("allusersprofile") & "\DorteTix\"
            ' OpenSubKey returns Nothing when the key is absent, and the default path under
            ' allusersprofile is then kept.
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DorteTix\Beihilfe")
            If regKey IsNot Nothing AndAlso regKey.GetValue("DatenPfad") IsNot Nothing Then ProgVariablen.PfadFirma = regKey.GetValue("DatenPfad")
            Pfade_setzen()

            ' A missing Einstellungen.txt counts as a first run, so Erstinstallation must come
            ' before the settings are read.
            If Not File.Exists(ProgVariablen.PfadDaten_allgemein & "Einstellungen.txt") Then Erstinstallation()

            ClassProgs.Einstellungen_einlesen()
            ' The settings file's creation time serves as the installation date.
            dtInstallation = File.GetCreationTime(ProgVariablen.PfadDaten_allgemein & "Einstellungen.txt")
            strVersionInternet = ClassProgs.funcInternetStringladen(ProgVariablen.WebSiteBeihilfe, ProgVariablen.InternetUpdateDatei).Trim

            ' ShowDialog is modal, so Daten_einlesen runs only after the login form closes.
            frm_Login.ShowDialog()

            Daten_einlesen()
        End Sub

    End Class

End Namespace
