Imports System.Reflection
Imports Beihilfe

''' <summary>
''' The main menu's jobs: personal data, insurance data per person, the Beihilfe settings
''' and authority and the applications overview, then the rules they rest on.
''' </summary>
Public Class HauptmenüTests

    ''' <summary>
    ''' This returns the My.Forms default instance, which every test here shares, so state set by
    ''' one test can carry into the next.
    ''' </summary>
    Private ReadOnly Property Menü As frm_Hauptmenü
        Get
            Return Beihilfe.My.MyProject.Forms.frm_Hauptmenü
        End Get
    End Property

    ''' <summary>
    ''' A single left click at (5, 5), used for both MouseUp and CellMouseClick handlers.
    ''' </summary>
    Private Shared ReadOnly Maus As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)

    ''' <summary>
    ''' A fresh data folder with an applicant and an issuer, so the menu's Load skips the first
    ''' installation; the menu is shown (PerformClick needs visible buttons).
    ''' </summary>
    Private Sub Menü_zeigen()
        Neuer_Datenordner()
        Kundendaten.Antragsteller_Name = "Muster"
        Kundendaten.Antragsteller_Vorname = "Max"
        Adresse(0).Name = "Dr. Zahn"
        maxAdressen = 0
        Meldungen_beantworten()
        Menü.Show()
        ' DoEvents processes the Load and any pending messages before the tests act on the menu.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Personendaten_bearbeiten_Ehegatte_löschen_und_wieder_einlesen()
        Menü_zeigen()
        With Kundendaten
            ' Partner status and a PKV code of 2 should check the "Lebenspartner" and "eigene PKV"
            ' radios when the panel opens.
            .Ehegatte_Vorname = "Erika" : .Ehegatte_Name = "Muster" : .Ehegatte_Lebenspartner = True : .Ehegatte_PKV = 2
            .Kind1_Vorname = "Anna" : .Kind1_Nachname = "Muster" : .Kind1_PKV = 2
        End With
        DatenVersicherung.Ehegatte_VersicherungName = "Debeka"
        ' A spouse vaccination file is written so the test can show that deleting the spouse also
        ' deletes the file.
        File.WriteAllText(ProgVariablen.PfadDaten & "Impfdaten_Ehegatte.txt", "Tetanus")
        With Menü
            ' The MouseUp handler, not a click, opens the personal data group.
            Auslösen(Menü, "btn_Grunddaten_Personen_MouseUp", .btn_Grunddaten_Personen, Maus)
            Assert.True(.grp_Personendaten.Visible)
            Assert.Equal("Muster", .tb_Antragsteller_Nachname.Text)
            Assert.True(.rdb_Lebenspartner.Checked)
            Assert.True(.rdb_Kind1_eigene_PKV.Checked)
            Assert.Equal("Debeka", .lbl_Vers_Ehegatte.Text)

            .tb_Antragsteller_Ort.Text = "Musterstadt"
            ' Only the second child's first name is given; after saving, its surname comes back as
            ' the applicant's surname.
            .tb_Kind2_Vorname.Text = "Ben"
            .tb_Kind2_Erstattung_Beihilfe.Text = "80"
            ' Checking "verheiratet" must replace the partner status, so after reloading
            ' Ehegatte_verheiratet is True and Ehegatte_Lebenspartner is False.
            .rdb_verheiratet.Checked = True
            Auslösen(Menü, "btn_schließen_Persdaten_Click", .btn_schließen_Persdaten)
            Assert.False(.grp_Personendaten.Visible)

            Auslösen(Menü, "btn_Grunddaten_Personen_MouseUp", .btn_Grunddaten_Personen, Maus)
            ' The spouse tab must be selected before the delete button acts on the spouse, and the
            ' queued Yes answers its confirmation.
            .TabControlPersonen.SelectedTab = .Ehegatte
            Meldungen_beantworten(DialogResult.Yes)
            .btn_Ehegatte_löschen.PerformClick()
            Assert.False(.grp_Personendaten.Visible)
        End With

        ' New objects discard the data in memory, so the assertions check only what the files
        ' hold.
        Kundendaten = New Kundendaten1
        DatenVersicherung = New DatenVersicherung1
        ClassProgs.Kundendaten_einlesen()
        ClassProgs.DatenVersicherung_einlesen()
        With Kundendaten
            Assert.Equal("Musterstadt", .Antragsteller_Ort)
            Assert.Equal("Ben", .Kind2_Vorname)
            Assert.Equal("Muster", .Kind2_Nachname)
            Assert.Equal(80, .Kind2_Erst_Prozent_Beihilfe)
            ' Deleting the spouse clears the first name, the PKV code and the insurer name and
            ' removes the vaccination file, while the marital radio chosen earlier is kept.
            Assert.Equal("", .Ehegatte_Vorname)
            Assert.Equal(0, .Ehegatte_PKV)
            Assert.True(.Ehegatte_verheiratet)
            Assert.False(.Ehegatte_Lebenspartner)
        End With
        Assert.Equal("", DatenVersicherung.Ehegatte_VersicherungName)
        Assert.False(File.Exists(ProgVariablen.PfadDaten & "Impfdaten_Ehegatte.txt"))
        Menü.Hide()
    End Sub

    <Fact>
    Public Sub Versicherungsdaten_je_Person_speichern_und_wieder_einlesen()
        Menü_zeigen()
        ' A spouse with a PKV code of 2 makes the spouse radio visible; with no child, the Kind1
        ' radio stays hidden.
        Kundendaten.Ehegatte_Vorname = "Erika"
        Kundendaten.Ehegatte_PKV = 2
        With Menü
            Auslösen(Menü, "btn_Versicherung_Click", .btn_Versicherung)
            Assert.True(.rdb_VersDaten_VN.Checked)
            Assert.True(.rdb_VersDaten_Ehegatte.Visible)
            Assert.False(.rdb_VersDaten_Kind1.Visible)
            ' die Liste bietet die Versicherungen mit eigenem Formular
            .cbo_Versicherung.SelectedItem = "HUK"
            Assert.Equal("HUK", .cbo_Versicherung.Text)
            .tb_Erstattungskonto_IBAN.Text = "DE75 5121 0800 1245 1261 99"
            ' Yes answers the question whether to copy the refund account to the contribution
            ' account.
            Meldungen_beantworten(DialogResult.Yes)
            Auslösen(Menü, "btn_Erstattung_nach_Beitrag_Click", .btn_Erstattung_nach_Beitrag)
            Assert.Equal("DE75 5121 0800 1245 1261 99", .tb_Beitragskonto_IBAN.Text)
            Auslösen(Menü, "btn_Speichern_Versicherung_Click", .btn_Speichern_Versicherung)

            ' Switching the person radio loads that person's fields: the spouse starts empty, and
            ' switching back shows the applicant's saved insurer, so the first save survived the
            ' switch.
            .rdb_VersDaten_Ehegatte.Checked = True
            Assert.Equal("", .cbo_Versicherung.Text)
            .cbo_Versicherung.Text = "Debeka"
            .tb_Telefon.Text = "0261 4980"
            Auslösen(Menü, "btn_Speichern_Versicherung_Click", .btn_Speichern_Versicherung)
            .rdb_VersDaten_VN.Checked = True
            Assert.Equal("HUK", .cbo_Versicherung.Text)
            Auslösen(Menü, "btn_Versicherung_schließen_Click", .btn_Versicherung_schließen)
        End With

        DatenVersicherung = New DatenVersicherung1
        ' Account data lives in its own file and object, so it is reset and read separately.
        Kontodaten = New _Kontodaten
        ClassProgs.DatenVersicherung_einlesen()
        ClassProgs.Kontodaten_einlesen()
        Assert.Equal("HUK", DatenVersicherung.VersicherungName)
        Assert.Equal("Debeka", DatenVersicherung.Ehegatte_VersicherungName)
        Assert.Equal("0261 4980", DatenVersicherung.Ehegatte_VersicherungTelefon)
        Assert.Equal("DE75 5121 0800 1245 1261 99", Kontodaten.IBANBeitragskontoVers)
        Menü.Hide()
    End Sub

    <Fact>
    Public Sub Beihilfebereich_und_Abzugsregel_speichern_und_wieder_einlesen()
        Menü_zeigen()
        With Menü
            Auslösen(Menü, "btn_Beihilfe_Click", .btn_Beihilfe)
            ' Ein neuer Nutzer hat den Code 0, die Bundeswehr.
            Assert.True(.rdb_Beihilfebereich_BW.Checked)
            .rdb_Beihilfebereich_BadenWürttemberg.Checked = True
            ' Checking the radio stores code 29 straight away, before anything is saved.
            Assert.Equal(29, Kundendaten.Beihilfebereich)
            Assert.Equal("Baden Württemberg", .lbl_Beihilfebereich.Text)

            .rdb_Beihilfe_Abzug_Festbetrag_nachgelagert.Checked = True
            ' Setting Checked does not raise Click, so the click handler is called by hand.
            Auslösen(Menü, "rdb_Beihilfe_Abzug_Click", .rdb_Beihilfe_Abzug_Festbetrag_nachgelagert)
            ' "5,50" is read with a decimal comma, giving 5.5.
            .tb_Beihilfe_Festbetrag_Abzug.Text = "5,50"
            .tb_Beihilfe_Adresse1.Text = "Landesamt für Besoldung"
            .tb_Beihilfe_IBAN.Text = "DE75 5121 0800 1245 1261 99"
            Auslösen(Menü, "btn_Einstellungen_speichern_Click", .btn_Einstellungen_speichern)
            Auslösen(Menü, "btn_Einstellungen_Beihilfe_schließen_Click", .btn_Einstellungen_Beihilfe_schließen)
        End With

        Kundendaten = New Kundendaten1
        ClassProgs.Kundendaten_einlesen()
        With Kundendaten
            Assert.Equal(29, .Beihilfebereich)
            Assert.True(.flag_Festbetrag_Abschlag_Beihilfe_nachgelagert)
            ' Choosing the deferred fixed deduction turns the percentage deduction off.
            Assert.False(.flag_Beihilfe_Prozenzabzug)
            Assert.Equal(5.5, .dblFestbetrag_Abschlag_Beihilfe)
            Assert.Equal("Landesamt für Besoldung", .Beihilfe_Adresse1)
            Assert.Equal("DE75 5121 0800 1245 1261 99", .Beihilfe_IBAN)
        End With
        Auslösen(Menü, "btn_Beihilfe_Click", Menü.btn_Beihilfe)
        Assert.True(Menü.rdb_Beihilfebereich_BadenWürttemberg.Checked)
        ' On reopening, the amount is shown in the current culture's currency format.
        Assert.Equal((5.5).ToString("C"), Menü.tb_Beihilfe_Festbetrag_Abzug.Text)
        Auslösen(Menü, "btn_Einstellungen_Beihilfe_schließen_Click", Menü.btn_Einstellungen_Beihilfe_schließen)
        Menü.Hide()
    End Sub

    <Fact>
    Public Sub Antragsübersicht_Summen_Auswahl_und_Löschen()
        Menü_zeigen()
        ' The example: R-1 for 100 is already applied for, and R-2 for 40 is marked to submit,
        ' which gives 40 possible.
        Dim dtAntrag As Date = Today.AddDays(-10)
        With Rechnungen(0)
            .dtReDatum = dtAntrag : .ReNummer = "R-1" : .RePatient = "Antragsteller" : .dblReSumme = 100
            .dtBeihilfe_beantragt_am = dtAntrag
        End With
        With Rechnungen(1)
            .dtReDatum = dtAntrag : .ReNummer = "R-2" : .RePatient = "Antragsteller" : .dblReSumme = 40
            .flag_Beihilfe_einreichen = True
        End With
        maxAlleRechnungen = 1
        Antrag = New Antrag1
        With Antrag
            ' The Beihilfe application asks for 100 and expects 70 but has not been received, so
            ' 70 is open.
            .dtEingereicht = dtAntrag : .dblSummebeantragt = 100 : .dblSumme_erwartet = 70 : .flag_Beihilfe_eingereicht = True
        End With
        ClassProgs.Antrag_speichern("Beihilfe " & dtAntrag.ToShortDateString & ".txt")
        Antrag = New Antrag1
        With Antrag
            ' The insurer application was received after 30 days with 10 of 10 expected, so
            ' nothing is open there and the days label reads 30.
            .dtEingereicht = dtAntrag.AddDays(-30) : .dtErhalten = dtAntrag : .intDauer = 30
            .dblSummebeantragt = 50 : .dblSumme_erwartet = 10 : .dblErhalten = 10
        End With
        ClassProgs.Antrag_speichern("Vers. " & dtAntrag.AddDays(-30).ToShortDateString & ".txt")
        ' This computes the possible-submission sum that lbl_Beihilfe_möglich shows after the grid
        ' is filled.
        ClassProgs.mögliche_Einreichungen_prüfen()
        ClassProgs.Grid_Anträge_füllen()

        With Menü
            Assert.Equal(2, .DaGr_Anträge.RowCount)
            Assert.Equal((70).ToString("C"), .lbl_Beihilfe_offen.Text)
            Assert.Equal((0).ToString("C"), .lbl_Vers_offen.Text)
            Assert.Equal((40).ToString("C"), .lbl_Beihilfe_möglich.Text)
            Assert.Equal("30", .lbl_Tage_Vers.Text)

            ' links: die Rechnungen des Antrags in frm_Rechnungen
            Dim Zeile As Integer = (From r As DataGridViewRow In .DaGr_Anträge.Rows Where CStr(r.Cells("xbei").Value) = "Beihilfe").First.Index
            Meldungen_beantworten()
            ' A left click opens frm_Rechnungen showing only the invoices of this application (one
            ' visible row) and the button for marking it refunded.
            Auslösen(Menü, "DaGr_Anträge_CellMouseClick", .DaGr_Anträge, New DataGridViewCellMouseEventArgs(2, Zeile, 5, 5, Maus))
            With Beihilfe.My.MyProject.Forms.frm_Rechnungen
                Assert.Equal(1, .DaGr_Rechnungen.Rows.GetRowCount(DataGridViewElementStates.Visible))
                Assert.True(.btn_Antrag_als_erstattet_setzen.Visible)
                .Hide()
            End With
            ' frm_Rechnungen is only hidden, so the menu is enabled again by hand.
            .Enabled = True

            ' rechts: der Antrag verschwindet aus der Tabelle
            Meldungen_beantworten(DialogResult.Yes)
            ' A right click with the Yes answer deletes the application: its file goes and the
            ' open Beihilfe sum drops from 70 to 0.
            Auslösen(Menü, "DaGr_Anträge_CellMouseClick", .DaGr_Anträge, New DataGridViewCellMouseEventArgs(2, Zeile, 5, 5, New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)))
            Application.DoEvents()
            Assert.Equal(1, .DaGr_Anträge.RowCount)
            Assert.Equal((0).ToString("C"), .lbl_Beihilfe_offen.Text)
            Assert.False(File.Exists(ProgVariablen.PfadEinreichungen & "Beihilfe " & dtAntrag.ToShortDateString & ".txt"))
        End With
        Menü.Hide()
    End Sub

    ''' <summary>
    ''' The radios without a code of their own: "noch nicht im Programm vorhanden" and "nur PKV".
    ''' </summary>
    <Fact>
    Public Sub Beihilfebereich_ohne_Code_und_nur_PKV()
        Menü_zeigen()
        With Menü
            Auslösen(Menü, "btn_Beihilfe_Click", .btn_Beihilfe)
            ' "nur PKV" sets the global flag and shows its label; choosing "ohne" afterwards
            ' clears both.
            .rdb_nur_PKV_verwalten.Checked = True
            Assert.True(Einstellungen.flag_nur_PKV)
            Assert.Equal("Nur PKV, keine Beihilfe", .lbl_Beihilfebereich.Text)
            Assert.True(.lbl_nurPKV.Visible)
            .rdb_Beihilfebereich_ohne.Checked = True
            Assert.False(Einstellungen.flag_nur_PKV)
            Assert.Equal("Noch nicht gewählt", .lbl_Beihilfebereich.Text)
            Assert.False(.lbl_nurPKV.Visible)
            Auslösen(Menü, "btn_Einstellungen_Beihilfe_schließen_Click", .btn_Einstellungen_Beihilfe_schließen)
        End With
        Menü.Hide()
    End Sub

    ''' <summary>
    ''' What the boxes check: digits only in a postcode, a percentage, a BIC's length, an IBAN's
    ''' form and an e-mail address (also one without a domain).
    ''' </summary>
    <Fact>
    Public Sub Eingaben_werden_geprüft()
        Menü_zeigen()
        With Menü
            ' The handler sets KeyChar to Chr(0), which suppresses the letter typed into a
            ' digits-only box.
            Dim Taste As New KeyPressEventArgs("a"c)
            Auslösen(Menü, "NurZahlen1_9_KeyPress", .tb_Antragsteller_PLZ, Taste)
            Assert.Equal(ChrW(0), Taste.KeyChar)

            ' "7x0" is not a number, so the box becomes "0" instead of having its letter stripped
            ' to "70".
            .tb_Antragsteller_Erstattung_Beihilfe.Text = "7x0"
            Auslösen(Menü, "Prozent_Leave", .tb_Antragsteller_Erstattung_Beihilfe)
            Assert.Equal("0", .tb_Antragsteller_Erstattung_Beihilfe.Text)

            ' On leaving, the IBAN is upper-cased and split into groups of four.
            .tb_Beitragskonto_IBAN.Text = "de89370400440532013000"
            Auslösen(Menü, "IBAN_Leave", .tb_Beitragskonto_IBAN)
            Assert.Equal("DE89 3704 0044 0532 0130 00", .tb_Beitragskonto_IBAN.Text)

            Meldungen_beantworten()
            ' A three-character BIC is rejected: the box is cleared and the message mentions BIC.
            .tb_Beitragskonto_BIC.Text = "ABC"
            Auslösen(Menü, "BIC_Leave", .tb_Beitragskonto_BIC)
            Assert.Equal("", .tb_Beitragskonto_BIC.Text)
            Assert.Contains("BIC", Meldungen(0))

            Meldungen_beantworten()
            ' An address without a domain sets Cancel, so the box is not left, and shows the
            ' invalid-address message.
            .tb_Antragsteller_Mail.Text = "max.muster@"
            Dim Prüfung As New System.ComponentModel.CancelEventArgs
            Auslösen(Menü, "Mail_Validating", .tb_Antragsteller_Mail, Prüfung)
            Assert.True(Prüfung.Cancel)
            Assert.Equal("keine gültige E-Mail Adresse", Meldungen(0))
        End With
        Menü.Hide()
    End Sub

End Class
