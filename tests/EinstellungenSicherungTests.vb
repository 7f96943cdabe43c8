Imports System.Reflection
Imports System.Threading
Imports Beihilfe

''' <summary>
''' Settings, backup and restore, program end, licence form, error report
''' and the online parts; then the licence refusal, the backup count kept at the end
''' and the restore of a broken backup.
''' </summary>
Public Class EinstellungenSicherungTests

    ''' <summary>
    ''' Each access returns the My.Forms default instance, so the tests share one menu form and its
    ''' state.
    ''' </summary>
    Private ReadOnly Property Hauptmenü As frm_Hauptmenü
        Get
            Return Beihilfe.My.MyProject.Forms.frm_Hauptmenü
        End Get
    End Property

    Private ReadOnly Property Einstellungsform As frm_Einstellungen
        Get
            Return Beihilfe.My.MyProject.Forms.frm_Einstellungen
        End Get
    End Property

    ''' <summary>
    ''' Der Weg zurück zeigt das Hauptmenü; mit Antragsteller und Rechnungsgeber läuft dessen Load
    ''' ohne Erstinstallation und ohne den Sprung in die Adressen.
    ''' </summary>
    Private Shared Sub Hauptmenü_ohne_Erstinstallation()
        ' One applicant and one issuer are enough for the menu's Load to skip the first
        ' installation. maxAdressen is the last used index, so 0 means one address.
        Kundendaten.Antragsteller_Name = "Muster"
        Kundendaten.Antragsteller_Vorname = "Erika"
        Adresse(0).Name = "Dr. Zahn"
        maxAdressen = 0
    End Sub

    <Fact>
    Public Sub Einstellungen_werden_angezeigt_und_gespeichert()
        Neuer_Datenordner()
        ' These values differ from the defaults, so the form must show the stored ones. The
        ' expected texts "0,42 €" and "1,60 €" assume a German culture.
        Einstellungen.AnzahlVorgabeSicherung = 7
        Einstellungen.dbl_KM_Pauschale = 0.42
        Einstellungen.dbl_Porto_Großbrief = 1.6
        Einstellungen.flag_verschlüsseln = True

        ' The handler is called directly, so the button does not have to be visible.
        Hauptmenü.btn_Einstellungen_Click(Hauptmenü.btn_Einstellungen, EventArgs.Empty)
        With Einstellungsform
            Assert.Equal("7", .tb_AnzahlDatenSicherungen.Text)
            Assert.Equal("0,42 €", .tb_km_Pauschale.Text)
            Assert.Equal("1,60 €", .tb_Großbrief.Text)
            Assert.True(.chk_Verschlüsseln.Checked)
            Assert.Equal(Einstellungen.PfadSicherungen, .lbl_Sicherungspfad.Text)
            Assert.True(.btn_Nutzer2_anlegen.Visible)

            ' eine Pauschale ohne Zahl wird 0,00 €
            .tb_km_Pauschale.Text = "abc"
            ' Auslösen calls the non-public Leave handler by name, as leaving the box would.
            Auslösen(Einstellungsform, "tb_km_pauschale_Leave", .tb_km_Pauschale)
            Assert.Equal("0,00 €", .tb_km_Pauschale.Text)
            .tb_km_Pauschale.Text = "0,42"
            Auslösen(Einstellungsform, "tb_km_pauschale_Leave", .tb_km_Pauschale)
            .chk_Outlook_nutzen.Checked = True
            .rdb_Überweisungsdatei_WiesoMeinGeld.Checked = True
            ' Closing the form is what writes the settings; the reload below checks the file, not
            ' the form.
            .btn_Einstellungen_schließen.PerformClick()
        End With

        ' A fresh Einstellungen1 drops the values held in memory, so the assertions read only what
        ' was saved.
        Einstellungen = New Einstellungen1
        ClassProgs.Einstellungen_einlesen()
        Assert.Equal(7, Einstellungen.AnzahlVorgabeSicherung)
        Assert.Equal(0.42, Einstellungen.dbl_KM_Pauschale)
        Assert.True(Einstellungen.flag_Outlook_nutzen)
        ' The transfer-file radio that was checked is stored as code 1.
        Assert.Equal(1, CInt(Einstellungen.byÜberweisungsDatei))
        Assert.True(Hauptmenü.Enabled)
    End Sub

    <Fact>
    Public Sub Restaurieren_listet_die_Datensicherungen_neueste_zuerst()
        Neuer_Datenordner()
        ClassProgs.Datensicherunganlegen("_alt")
        ' Setting the write time back three days makes "_alt" the older backup.
        File.SetLastWriteTime(Einstellungen.PfadSicherungen & "Datensicherung_Beihilfe_alt.zip", Now.AddDays(-3))
        ClassProgs.Datensicherunganlegen("_neu")

        Hauptmenü.btn_Restaurieren_Click(Hauptmenü.btn_Restaurieren, EventArgs.Empty)

        With Hauptmenü.DaGr_Backup.Rows
            Assert.Equal(2, .Count)
            ' Column 1 holds the file name.
            Assert.Equal("Datensicherung_Beihilfe_neu.zip", .Item(0).Cells(1).Value)
            Assert.Equal("Datensicherung_Beihilfe_alt.zip", .Item(1).Cells(1).Value)
        End With
        Assert.Equal(Einstellungen.PfadSicherungen, Hauptmenü.lbl_Sicherungsverzeichnis.Text)
    End Sub

    <Fact>
    Public Sub Eine_kaputte_Sicherung_lässt_die_Daten_unverändert()
        Neuer_Datenordner()
        ' The settings file's bytes are kept so the test can prove the failed restore left them
        ' untouched.
        Dim Einstellungsdatei As String = ProgVariablen.PfadDaten_allgemein & "Einstellungen.txt"
        Dim Vorher As Byte() = File.ReadAllBytes(Einstellungsdatei)
        Directory.CreateDirectory(Einstellungen.PfadSicherungen)
        ' The file has a .zip name but plain text content, so unpacking it must fail.
        File.WriteAllText(Einstellungen.PfadSicherungen & "Datensicherung_Beihilfe_kaputt.zip", "keine Zip-Datei")
        Hauptmenü.btn_Restaurieren_Click(Hauptmenü.btn_Restaurieren, EventArgs.Empty)

        ' The Yes answer is queued before the click so the restore question is answered.
        Meldungen_beantworten(DialogResult.Yes)
        ' Clicking row 0, column 1 restores the only listed backup.
        Hauptmenü.DaGr_Backup_CellClick(Hauptmenü.DaGr_Backup, New DataGridViewCellEventArgs(1, 0))

        Assert.Contains(Meldungen, Function(m) m.Contains("Entzippen nicht möglich"))
        Assert.Contains(Meldungen, Function(m) m.Contains("keine lesbare Datensicherung"))
        Assert.Equal(Vorher, File.ReadAllBytes(Einstellungsdatei))
        ' No check folder derived from PfadFirma may be left behind after the failure.
        Assert.False(Directory.Exists(ProgVariablen.PfadFirma & "-Pruefung_Datensicherung"))
    End Sub

    <Fact>
    Public Sub Entzippen_stellt_die_Daten_nach_einem_Fehler_wieder_her()
        Neuer_Datenordner()
        Dim Daten As String = ProgVariablen.PfadFirma & "Beihilfe\Daten\"
        Dim Vorher As Byte() = File.ReadAllBytes(ProgVariablen.PfadDaten_allgemein & "Einstellungen.txt")
        Dim Kaputt As String = ProgVariablen.PfadFirma & "kaputt.zip"
        File.WriteAllText(Kaputt, "keine Zip-Datei")

        Meldungen_beantworten()
        ' Unpacking fails, so entzippen has to bring the data back. The asserts check the message,
        ' the unchanged settings file, that the PDF forms folder still exists and that no
        ' "-Backup_daten" folder remains.
        Zipper.entzippen(Kaputt, Daten)

        Assert.Contains(Meldungen, Function(m) m.Contains("Daten werden wieder hergestellt"))
        Assert.Equal(Vorher, File.ReadAllBytes(ProgVariablen.PfadDaten_allgemein & "Einstellungen.txt"))
        Assert.True(Directory.Exists(ProgVariablen.PfadFormulare_PDF))
        Assert.False(Directory.Exists(ProgVariablen.PfadFirma & "-Backup_daten"))
    End Sub

    <Fact>
    Public Sub Programmende_behält_die_eingestellte_Anzahl_Sicherungen()
        Neuer_Datenordner()
        ' Three backups dated 2020-01-01 to 03 exist with a limit of 2. The end run adds one with
        ' today's date and deletes the two oldest, so 2020-01-03 and today's file remain, sorted
        ' by name.
        Einstellungen.AnzahlVorgabeSicherung = 2
        Directory.CreateDirectory(Einstellungen.PfadSicherungen)
        For Each Tag As String In {"01", "02", "03"}
            File.WriteAllText(Einstellungen.PfadSicherungen & "Datensicherung_Beihilfe_2020-01-" & Tag & "_10-00-00.zip", "")
        Next

        ClassProgs.ProgramEnde_zippen()
        ' The global end flag is reset so later tests in the same process start with it False.
        flag_Ende = False

        Dim Übrig = Directory.GetFiles(Einstellungen.PfadSicherungen).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToList
        Assert.Equal(2, Übrig.Count)
        Assert.Equal("Datensicherung_Beihilfe_2020-01-03_10-00-00.zip", Übrig(0))
        Assert.StartsWith("Datensicherung_Beihilfe_" & Today.Year, Übrig(1))
    End Sub

    <Fact>
    Public Sub Programm_Ende_zeigt_frm_Ende_mit_dem_Sicherungspfad()
        Neuer_Datenordner()
        Hauptmenü_ohne_Erstinstallation()
        Dim Ende As frm_Ende = Beihilfe.My.MyProject.Forms.frm_Ende

        Auslösen(Hauptmenü, "btn_Ende_Click", Hauptmenü.btn_Ende, EventArgs.Empty)
        Try
            Assert.True(Ende.Visible)
            Assert.Equal("Datensicherungen in: " & Einstellungen.PfadSicherungen, Ende.lbl_Sicherungspfad.Text)
            Assert.False(Hauptmenü.Enabled)
            ' Reading the data back from disk proves that the program end saved it.
            Kundendaten = New Kundendaten1
            ClassProgs.Kundendaten_einlesen()
            Assert.Equal("Muster", Kundendaten.Antragsteller_Name)
        Finally
            ' The Finally closes the end form even when an assertion fails, so later tests do not
            ' find it open.
            Meldungen_beantworten()
            Ende.btn_zurück.PerformClick()
        End Try
        Assert.True(Hauptmenü.Enabled)
        Hauptmenü.Hide()
    End Sub

    <Fact>
    Public Sub Lizenzformular_zeigt_die_Demoversion()
        Neuer_Datenordner()
        Hauptmenü_ohne_Erstinstallation()
        Dim Freischaltung As frm_Freischaltung = Beihilfe.My.MyProject.Forms.frm_Freischaltung

        Hauptmenü.btn_Lizenz_Click(Hauptmenü.btn_Lizenz, EventArgs.Empty)
        Try
            Assert.Contains("Demoversion", Freischaltung.lbl_Programmstatus.Text)
            Assert.True(Freischaltung.btn_Bestellung.Visible)
        Finally
            Meldungen_beantworten()
            Freischaltung.btn_schließen.PerformClick()
        End Try
        Assert.True(Hauptmenü.Enabled)
        Hauptmenü.Hide()
    End Sub

    <Fact>
    Public Sub Eine_Lizenzdatei_ohne_gültige_Lizenz_lässt_die_Demoversion()
        Neuer_Datenordner()
        ' The licence file exists but holds text that is not a valid licence.
        File.WriteAllText(ProgVariablen.PfadDaten_allgemein & ProgVariablen.Lizenz & ".dat", "keine gültige Lizenz")

        Beihilfe.My.MyProject.Forms.frm_Freischaltung.Lizenz_prüfen()
        Assert.False(flag_Vollversion)

        Hauptmenü.btn_Einstellungen_Click(Hauptmenü.btn_Einstellungen, EventArgs.Empty)
        Meldungen_beantworten()
        ' Both actions are locked in the demo, and each leaves its own message.
        Einstellungsform.btn_Nutzer2_anlegen.PerformClick()
        Einstellungsform.btn_Datenverzeichnis_wählen.PerformClick()
        Assert.Contains("In der DEMO-Version kann kein 2. Beihilfeberechtigter angelegt werden.", Meldungen)
        Assert.Contains("Diese Funktion ist in der DEMO-Version gesperrt.", Meldungen)
        ' Because the second user was refused, the user count stays at 1.
        Assert.Equal(1, CInt(Einstellungen.byNutzer))
        Einstellungsform.btn_Einstellungen_schließen.PerformClick()
    End Sub

    <Fact>
    Public Sub Strg_F_wirft_und_frm_Fehler_zeigt_den_Fehler()
        Neuer_Datenordner()
        Dim Taste As New KeyEventArgs(Keys.Control Or Keys.F)
        ' Ctrl+F ends in a FileNotFoundException; invoking the handler by reflection wraps it in a
        ' TargetInvocationException.
        Dim Fehler = Assert.Throws(Of TargetInvocationException)(Sub() Auslösen(Hauptmenü, "Tastatur_abfragen", Hauptmenü, Taste))
        Assert.IsType(Of FileNotFoundException)(Fehler.InnerException)

        Dim Fehlerform As frm_Fehler = Beihilfe.My.MyProject.Forms.frm_Fehler
        ' The inner exception is handed straight to the general handler, as a thread exception
        ' event would hand it.
        Fehlerform.GeneralErrorHandler(Hauptmenü, New ThreadExceptionEventArgs(Fehler.InnerException))
        Try
            Assert.True(Fehlerform.Visible)
            Assert.Equal("System.IO.FileNotFoundException", Fehlerform.lbl_Error.Text)
            Assert.Equal(ProgVariablen.PfadDaten, Fehlerform.lbl_Datenverzeichnis.Text)
        Finally
            Fehlerform.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub Versionsprüfung_bietet_das_Update_an_und_ohne_Verbindung_kein_Formular()
        Neuer_Datenordner()
        ' Ein Port, an dem nichts lauscht: die Update-Information bleibt aus.
        ProgVariablen.WebSiteBeihilfe = "http://localhost:1"
        strVersionInternet = "99.0.0.0"
        flag_Internet_ok = True
        ClassProgs.VersionsPrüfung_Programm()
        Assert.Contains("99.0.0.0", Hauptmenü.btn_Update.Text)

        ' With the flag cleared, the form check cannot download anything: the flag stays False, a
        ' message appears and no file is written.
        flag_Internet_ok = False
        Meldungen_beantworten()
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare_PDF, "Hamburg_Vollmacht_2018_05.pdf")
        Assert.False(flag_Formular_Vorhanden)
        Assert.Contains(Meldungen, Function(m) m.Contains("keine Verbindung zur Website"))
        Assert.False(File.Exists(ProgVariablen.PfadFormulare_PDF & "Hamburg_Vollmacht_2018_05.pdf"))
    End Sub

End Class
