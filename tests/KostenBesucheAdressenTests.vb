Imports System.Reflection
Imports Beihilfe

''' <summary>
''' Costs and travel costs, doctor visits and addresses through their forms, then
''' the rules they rest on: the co-payment bands of § 33 EStG, the travel-cost amounts and the
''' filters of the lists.
''' </summary>
Public Class KostenBesucheAdressenTests

    ''' <summary>
    ''' Each form property reads the default instance from the program's My.Forms collection, so
    ''' every test drives the same form objects the program itself shows.
    ''' </summary>
    Private ReadOnly Property Hauptmenü As frm_Hauptmenü
        Get
            Return Beihilfe.My.MyProject.Forms.frm_Hauptmenü
        End Get
    End Property

    Private ReadOnly Property Kosten_Form As frm_Kosten
        Get
            Return Beihilfe.My.MyProject.Forms.frm_Kosten
        End Get
    End Property

    Private ReadOnly Property Besuche_Form As frm_Arztbesuche
        Get
            Return Beihilfe.My.MyProject.Forms.frm_Arztbesuche
        End Get
    End Property

    Private ReadOnly Property Adressen_Form As frm_Adressen
        Get
            Return Beihilfe.My.MyProject.Forms.frm_Adressen
        End Get
    End Property

    ''' <summary>
    ''' Builds the cell mouse event a grid handler expects: column and row pick the cell, the
    ''' offsets inside the cell are 0, and the mouse event carries the given button as a single
    ''' click at position 0,0.
    ''' </summary>
    Private Shared Function Mausklick(Spalte As Integer, Reihe As Integer, Taste As MouseButtons) As DataGridViewCellMouseEventArgs
        Return New DataGridViewCellMouseEventArgs(Spalte, Reihe, 0, 0, New MouseEventArgs(Taste, 1, 0, 0, 0))
    End Function

    ''' <summary>Two doctors with distance and fares, the lists of cost types, and the km rate 0,30.</summary>
    Private Sub Daten_anlegen()
        ' Neuer_Datenordner comes first, so the addresses, the customer data and the list files
        ' below are set up in a fresh data folder.
        Neuer_Datenordner()
        Kundendaten.Antragsteller_Name = "Muster" : Kundendaten.Antragsteller_Vorname = "Max"
        With Adresse(0)
            .Name = "Dr. Zahn" : .Fachrichtung = "Zahnarzt" : .intKM = 24 : .dblTaxi = 38.5 : .dblÖPNV = 5.6
        End With
        With Adresse(1)
            .Name = "Dr. Auge" : .Fachrichtung = "Augenarzt" : .intKM = 12 : .dblTaxi = 22 : .dblÖPNV = 3.2
        End With
        ' maxAdressen holds the highest used index, so 1 means both addresses 0 and 1 count as
        ' present.
        maxAdressen = 1
        ' Kostenart.txt gets two lines, which is why the first test expects two entries in
        ' lst_Kostenart; both files use Encoding.Default.
        File.WriteAllLines(ProgVariablen.PfadDaten_allgemein & "Kostenart.txt", {"Brille", "Fahrtkosten"}, Text.Encoding.Default)
        File.WriteAllLines(ProgVariablen.PfadDaten_allgemein & "Kostengrund.txt", {"Sehhilfe"}, Text.Encoding.Default)
        ' the lists are read when the form loads, as at the program's first opening of the costs
        Beihilfe.My.MyProject.Forms.frm_Kosten = Nothing
    End Sub

    ''' <summary>
    ''' Calls the main menu's btn_Fahrtkosten_click handler with btn_Kosten as sender, as if that
    ''' button had been clicked; the tests then expect the costs form to be visible.
    ''' </summary>
    Private Sub Kosten_öffnen()
        Hauptmenü.btn_Fahrtkosten_click(Hauptmenü.btn_Kosten, EventArgs.Empty)
    End Sub

    ''' <summary>Closes a form with its button; that shows the main menu again, which is hidden here.</summary>
    Private Sub Schließen(Knopf As Button)
        ' Pending messages are answered with the default answer before the click, so a question
        ' raised while closing does not stop the test.
        Meldungen_beantworten()
        ' The click happens only while the form is still visible, so a form that is already closed
        ' is not closed a second time.
        If Knopf.FindForm().Visible Then Knopf.PerformClick()
        Hauptmenü.Hide()
        Hauptmenü.Enabled = True
    End Sub

    Private Function Zeile(Grid As DataGridView, DS As Integer) As Integer
        ' Returns the grid row whose first cell holds the record index DS, so the tests do not
        ' depend on the order the rows are shown in; First throws if no row has that index.
        Return Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells(0).Value) = DS).Index
    End Function

    Private Sub Kosten_schließen()
        ' The archive view is switched off before the close, so the form closes in its normal list
        ' view.
        Kosten_Form.chk_Archiv_anzeigen.Checked = False
        Schließen(Kosten_Form.btn_schließen)
    End Sub

    <Fact>
    Public Sub Kosten_neu_bearbeitet_gefiltert_archiviert_und_gespeichert()
        Daten_anlegen()
        Kosten_öffnen()
        Try
            With Kosten_Form
                Assert.True(.Visible)
                ' Two entries, the two lines Daten_anlegen wrote to Kostenart.txt.
                Assert.Equal(2, .lst_Kostenart.Items.Count)
                ' ein eigener Beleg, zuerst ohne Patient: das Programm fragt nach ihm
                .btn_NeuerDatensatz.PerformClick()
                .tb_Kostenart.Text = "Brille"
                .cbo_Rechnungsgeber.Text = "Optiker"
                .tb_Summe.Text = "245"
                .tb_Summe_nicht_erstattet.Text = "180"
                Meldungen_beantworten()
                .btn_Kosten_speichern.PerformClick()
                ' Saving without a patient only raises the question about the missing patient;
                ' maxKosten stays at -1, meaning no cost record exists yet.
                Assert.Contains("keinen Patient", Meldungen(0))
                Assert.Equal(-1, maxKosten)
                .cbo_Patient.Text = "Antragsteller"
                Meldungen_beantworten(DialogResult.Yes)
                .btn_Kosten_speichern.PerformClick()
                ' With a patient set and the question answered Yes, the receipt is stored in slot
                ' 0 with the receipt number "1-E-0" and the amount 245.
                Assert.Equal("1-E-0", Kosten(0).strBelegNr)
                Assert.Equal(245.0, Kosten(0).dblKosten)

                ' ein Fahrtkostenbeleg zu Dr. Zahn: PKW, dann Taxi
                .btn_NeuerDatensatz.PerformClick()
                .cbo_Patient.Text = "Antragsteller"
                .cbo_Rechnungsgeber.SelectedIndex = .cbo_Rechnungsgeber.FindStringExact("Dr. Zahn")
                .btn_Fahrtkosten.PerformClick()
                ' PKW is the first fare worked out: 24 km of the chosen address × the rate 0,30 =
                ' 7,20 €.
                Assert.Equal("7,20 €", .tb_Summe.Text)
                .rdb_Taxi.PerformClick()
                ' Taxi takes the address's stored fare of 38,50 instead of a km amount.
                Assert.Equal("38,50 €", .tb_Summe.Text)
                Meldungen_beantworten(DialogResult.Yes)
                .btn_Kosten_speichern.PerformClick()
                Assert.Equal("Taxi", Kosten(1).Belegart)
                Assert.Equal(2, .DaGr_Kosten.RowCount)
                ' The total covers both rows: 245 + 38,50 = 283,50.
                Assert.Equal("283,50", .lbl_Gesamtsumme.Text)

                ' bearbeiten: Doppelklick lädt den Beleg, eine Änderung gibt Speichern frei
                Auslösen(Kosten_Form, "DaGr_Kosten_CellMouseDoubleClick", .DaGr_Kosten, Mausklick(10, Zeile(.DaGr_Kosten, 0), MouseButtons.Left))
                Assert.True(.grp_Kosten.Visible)
                Assert.Equal("Brille", .tb_Kostenart.Text)
                ' Save stays disabled right after loading; only the change to tb_Bemerkung enables
                ' it again.
                Assert.False(.btn_Kosten_speichern.Enabled)
                .tb_Bemerkung.Text = "Gleitsicht"
                .btn_Kosten_speichern.PerformClick()
                Assert.Equal("Gleitsicht", Kosten(0).Bemerkung)
                ' die Fahrtkostenteile des neuen Belegs und des Ladens galten nicht dem Brillenbeleg
                Assert.Equal(0, Kosten(0).Entfernung)

                ' Rechtsklick auf "Taxi" filtert, Reset zeigt wieder alle
                Auslösen(Kosten_Form, "DaGr_Kosten_CellMouseClick", .DaGr_Kosten, Mausklick(5, Zeile(.DaGr_Kosten, 1), MouseButtons.Right))
                ' A right-click in column 5 of the taxi row keeps only the rows that share that
                ' cell's value, so the total falls to 38,50.
                Assert.Equal("38,50", .lbl_Gesamtsumme.Text)
                .btn_Reset_Grid.PerformClick()
                Assert.Equal("283,50", .lbl_Gesamtsumme.Text)

                ' der Taxibeleg ins Archiv (Spalte 17), im Archivmodus steht nur er
                Auslösen(Kosten_Form, "DaGr_Kosten_CellMouseClick", .DaGr_Kosten, Mausklick(17, Zeile(.DaGr_Kosten, 1), MouseButtons.Left))
                .chk_Archiv_anzeigen.Checked = True
                Assert.Equal(1, .DaGr_Kosten.RowCount)
                ' In archive mode only one row remains, and its first cell holds record index 1,
                ' the archived taxi receipt.
                Assert.Equal(1, CInt(.DaGr_Kosten.Item(0, 0).Value))
                ' das archivierte Kästchen hält den nächsten Beleg nicht mehr vom Laden ab
                Auslösen(Kosten_Form, "DaGr_Kosten_CellMouseDoubleClick", .DaGr_Kosten, Mausklick(10, 0, MouseButtons.Left))
                ' Loading the archived receipt checks chk_Archiv; the double-click after leaving
                ' archive mode must still load the glasses receipt.
                Assert.True(.chk_Archiv.Checked)
                .chk_Archiv_anzeigen.Checked = False
                Auslösen(Kosten_Form, "DaGr_Kosten_CellMouseDoubleClick", .DaGr_Kosten, Mausklick(10, 0, MouseButtons.Left))
                Assert.Equal("Brille", .tb_Kostenart.Text)

                Schließen(.btn_schließen)
                Assert.False(.Visible)
            End With
            ' Reading the costs back from disk shows what was saved: maxKosten 1 means two
            ' records, and the archive flag and the taxi amount of 38,50 were kept.
            ClassProgs.Kosten_einlesen()
            Assert.Equal(1, maxKosten)
            Assert.True(Kosten(1).flag_im_Archiv)
            Assert.Equal(38.5, Kosten(1).dblKosten)
        Finally
            ' Kosten_schließen runs even when an assertion fails, so the next test does not find
            ' the costs form still open.
            Kosten_schließen()
        End Try
    End Sub

    <Fact>
    Public Sub Fahrtkosten_aus_Rechnung_mit_Verweis_löschen_und_als_allgemeiner_Beleg()
        Daten_anlegen()
        Dim Rechnungen_Form As frm_Rechnungen = Beihilfe.My.MyProject.Forms.frm_Rechnungen
        Dim Fahrtkosten_Form As frm_Fahrtkosten = Beihilfe.My.MyProject.Forms.frm_Fahrtkosten
        With Rechnungen(0)
            ' The invoice is issued by the 24 km address and names "Ehegatte" as patient; the test
            ' later finds both values again in the cost record.
            .dtReDatum = New Date(Today.Year, 3, 4) : .ReGeber = "Dr. Zahn" : .RePatient = "Ehegatte"
            .ReTypBeihilfe = "Z" : .dblReSumme = 120 : .dblDifferenz_Summe = 60
        End With
        ' maxAlleRechnungen 0 means exactly one invoice, in slot 0.
        maxAlleRechnungen = 0
        ' The Leistungsart list gets a line for type "Z", the type set on the invoice.
        File.WriteAllLines(ProgVariablen.PfadDaten_allgemein & "Leistungsart_allgemein.txt", {"Z  Zahnarzt"}, Text.Encoding.Default)
        Auslösen(Hauptmenü, "btn_Rechnungen_Click", Hauptmenü.btn_Rechnungen)
        Try
            ' The global record pointer DS and Datensatz_setzen(0) both point at invoice 0 before
            ' the button is clicked.
            DS = 0
            Rechnungen_Form.Datensatz_setzen(0)
            ' The button opens the fares form for this invoice and disables the invoice group
            ' until the fare is decided.
            Auslösen(Rechnungen_Form, "btn_zur_Verwaltung_Click", Rechnungen_Form.btn_zur_Verwaltung)
            Assert.True(Fahrtkosten_Form.Visible)
            ' The distance shown comes from the address whose name matches the invoice's ReGeber.
            Assert.Equal("24 km", Fahrtkosten_Form.lbl_Entfernung.Text)
            Assert.False(Rechnungen_Form.grp_Rechnungen.Enabled)
            Meldungen_beantworten()
            ' Clicking PKW writes the cost record at once: 24 × 0,30 = 7,20, with byQuelle 1,
            ' DS_Quelle 0 for invoice 0, and the patient taken from the invoice.
            Fahrtkosten_Form.rdb_PKW.PerformClick()
            With Kosten(0)
                Assert.Equal("Fahrtkosten", .KostenArt)
                Assert.Equal(7.2, .dblKosten, 6)
                Assert.Equal(1, .byQuelle)
                Assert.Equal(0, .DS_Quelle)
                Assert.Equal("Ehegatte", .Patient)
            End With
            Assert.True(Rechnungen(0).flag_inKosten)
            Assert.True(Rechnungen_Form.grp_Rechnungen.Enabled)
            ' Once the invoice is in the costs, the button turns LightSalmon and the invoice group
            ' is enabled again.
            Assert.Equal(Drawing.Color.LightSalmon, Rechnungen_Form.btn_zur_Verwaltung.BackColor)

            ' der Knopf löscht den Beleg wieder und gibt die Rechnung frei
            Meldungen_beantworten(DialogResult.Yes)
            ' With the invoice already in the costs and the question answered Yes, the same button
            ' deletes the cost record: strBelegNr "|" marks slot 0 as free, and flag_inKosten is
            ' cleared.
            Auslösen(Rechnungen_Form, "btn_zur_Verwaltung_Click", Rechnungen_Form.btn_zur_Verwaltung)
            Assert.Equal("|", Kosten(0).strBelegNr)
            Assert.False(Rechnungen(0).flag_inKosten)

            ' beim nächsten Öffnen ist keine Fahrtart mehr gewählt: allgemeiner Beleg der Rechnung
            Auslösen(Rechnungen_Form, "btn_zur_Verwaltung_Click", Rechnungen_Form.btn_zur_Verwaltung)
            Assert.False(Fahrtkosten_Form.rdb_PKW.Checked)
            Meldungen_beantworten()
            ' With no fare type chosen, the fares form's own button stores the invoice itself:
            ' receipt number "1-R-0" and the invoice sum of 120 instead of a fare.
            Fahrtkosten_Form.btn_zur_Verwaltung.PerformClick()
            Assert.Equal("1-R-0", Kosten(0).strBelegNr)
            Assert.Equal(120.0, Kosten(0).dblKosten)
        Finally
            ' The forms are only hidden, since they are shared default instances, and the main
            ' menu is enabled again so later tests can use it.
            Fahrtkosten_Form.Hide()
            Rechnungen_Form.Hide()
            Hauptmenü.Enabled = True
        End Try
    End Sub

    <Fact>
    Public Sub Arztbesuch_neu_mit_Termin_Fahrtkosten_Kalender_und_gelöscht()
        Daten_anlegen()
        ' der Outlook-Ersatz hängt den Termin an Kalender.ics in den Dokumenten des Nutzers an
        Dim Kalenderdatei As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Outlook", "Kalender.ics")
        ' The calendar file's current length is noted so the assertions below check only the text
        ' added in this test.
        Dim Länge As Long = If(File.Exists(Kalenderdatei), New FileInfo(Kalenderdatei).Length, 0)
        Auslösen(Hauptmenü, "btn_Arztbesuche_Click", Hauptmenü.btn_Arztbesuche)
        Try
            With Besuche_Form
                Assert.True(.Visible)
                ' ein Besuch bei Dr. Auge übermorgen um 10:30
                .btn_NeuerDatensatz.PerformClick()
                .tb_Besuchs_Datum.Text = Today.AddDays(2).ToShortDateString
                .cbo_Bei.Text = "Dr. Auge"
                .cbo_Patient.Text = "Antragsteller"
                ' The hour is set with the button labelled "10" in grp_Termin; the minute is set
                ' separately below.
                .grp_Termin.Controls.OfType(Of Button)().First(Function(b) b.Text = "10").PerformClick()
                ' eine getippte Minute "07" bleibt zweistellig
                .tb_Minute.Text = "07"
                ' The minute is taken only when tb_Minute is left, so the Leave handler is raised
                ' by hand after the text is typed.
                Auslösen(Besuche_Form, "tb_Minute_Leave", .tb_Minute)
                Assert.Equal("Termin: 10:07", .grp_Termin.Text)
                ' A click on the "30" minute label replaces the typed minute 07 with 30.
                Auslösen(Besuche_Form, "lbl_Minute_Click", .lbl_Minute30)
                Assert.Equal("Termin: 10:30", .grp_Termin.Text)
                ' ein ungültiges Datum wird nicht gespeichert
                .tb_Besuchs_Datum.Text = "32.13.2026"
                Meldungen_beantworten(DialogResult.Yes)
                ' The invalid date blocks saving even though the question is answered Yes, so
                ' maxBesuche stays at -1.
                .btn_Arztbesuch_speichern.PerformClick()
                Assert.Equal(-1, maxBesuche)
                .tb_Besuchs_Datum.Text = Today.AddDays(2).ToShortDateString
                Meldungen_beantworten(DialogResult.Yes)
                .btn_Arztbesuch_speichern.PerformClick()
                Assert.Equal(0, maxBesuche)
                Assert.Equal("10:30", Besuche(0).Termin)

                ' Fahrt mit dem PKW, dann in die Kostenverwaltung übernommen
                .rdb_PKW.PerformClick()
                ' PKW for this visit: 12 km × 0,30 = 3,60 €.
                Assert.Equal("3,60 €", .tb_Fahrtkosten.Text)
                .btn_Arztbesuch_speichern.PerformClick()
                Assert.Equal(3.6, Besuche(0).dblFahrtkosten, 6)
                ' Saving stores the fare and the code 3 for PKW on the visit.
                Assert.Equal(3, Besuche(0).byFahrtkosten)
                .chk_Steuerrelevant.Checked = True
                Meldungen_beantworten()
                ' The MouseUp handler of chk_Steuerrelevant, not the Checked change, hands the
                ' fare on to the costs: receipt "1-F-0", byQuelle 2, and fare type 3 copied from
                ' the visit.
                Auslösen(Besuche_Form, "chk_Steuerrelevant_MouseUp", .chk_Steuerrelevant, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                With Kosten(0)
                    Assert.Equal("1-F-0", .strBelegNr)
                    Assert.Equal(2, .byQuelle)
                    Assert.Equal(3, .byFahrtkostenArt)
                    Assert.Equal("Arztbesuch bei Dr. Auge", .KostenGrund)
                End With

                ' ein neuer Besuch mit vergangenem Datum lässt den Termin des gezeigten stehen
                .btn_NeuerDatensatz.PerformClick()
                ' Picking yesterday in the calendar for the new, unsaved visit must leave the time
                ' of saved visit 0 at 10:30.
                Auslösen(Besuche_Form, "monthcalender1_datachanged", .MonthCalendar1, New DateRangeEventArgs(Today.AddDays(-1), Today.AddDays(-1)))
                Assert.Equal("10:30", Besuche(0).Termin)
                .btn_Arztbesuche_schließen.PerformClick()

                ' aus der Tabelle gewählt trägt Outlook den gespeicherten Termin ein, 60 Minuten
                Auslösen(Besuche_Form, "DaGr_Besuche_CellMouseClick", .DaGr_Besuche, Mausklick(4, 0, MouseButtons.Left))
                Meldungen_beantworten()
                .btn_Outlook.PerformClick()
                Dim Kalender As String = File.ReadAllText(Kalenderdatei).Substring(CInt(Länge))
                ' The entry starts at 10:30 on the visit's date and ends at 11:30, one hour later.
                Assert.Contains("DTSTART:" & Today.AddDays(2).ToString("yyyyMMdd") & "T103000", Kalender)
                Assert.Contains("DTEND:" & Today.AddDays(2).ToString("yyyyMMdd") & "T113000", Kalender)
                Assert.Contains("SUMMARY:Arzt: Antragsteller*Dr. Auge", Kalender)
                ' Google mit der Kundendatei neben dem Programm: primary.ics des Google-Ersatzes
                Dim Google As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Google-Kalender", "primary.ics")
                Länge = If(File.Exists(Google), New FileInfo(Google).Length, 0)
                .btn_GoogleCalendar.PerformClick()
                Assert.Contains("DTSTART:" & Today.AddDays(2).ToString("yyyyMMdd") & "T103000", File.ReadAllText(Google).Substring(CInt(Länge)))

                ' löschen nimmt den Fahrtkostenbeleg mit
                Meldungen_beantworten(DialogResult.Yes)
                ' Deleting the visit also frees its fare receipt: strBelegNr becomes "|".
                .btn_DatensatzLöschen.PerformClick()
                Assert.Equal(0, .DaGr_Besuche.RowCount)
                Assert.Equal("|", Kosten(0).strBelegNr)
                Schließen(.btn_schließen)
                Assert.False(.Visible)
            End With
            ClassProgs.Besuche_einlesen()
            ' After reading the visits back from disk, slot 0 has no date left, so the deletion
            ' was saved.
            Assert.Equal(Nothing, Besuche(0).Besuchsdatum)
        Finally
            Besuche_Form.Hide()
            Hauptmenü.Enabled = True
        End Try
    End Sub

    <Fact>
    Public Sub Adresse_neu_Fahrtkosten_Demo_Grenze_löschen_und_Rücksprung()
        Neuer_Datenordner()
        Auslösen(Hauptmenü, "btn_Adressen_Click", Hauptmenü.btn_Adressen)
        Try
            With Adressen_Form
                ' Neu raises Leave for the km box and Enter and Leave for the taxi box, as moving
                ' the focus would, because these handlers move the typed text into the address;
                ' "38,5" uses the decimal comma.
                Dim Neu = Sub(Name As String, KM As String, Taxi As String)
                              .btn_NeuerDatensatz.PerformClick()
                              .tb_Adresse_Name.Text = Name
                              .tb_KM.Text = KM
                              Auslösen(Adressen_Form, "tb_KM_Leave", .tb_KM)
                              Auslösen(Adressen_Form, "tb_Taxikosten_Enter", .tb_Taxikosten)
                              .tb_Taxikosten.Text = Taxi
                              Auslösen(Adressen_Form, "tb_Taxikosten_Leave", .tb_Taxikosten)
                              Meldungen_beantworten(DialogResult.Yes)
                              .btn_Adresse_speichern.PerformClick()
                          End Sub
                Neu("Dr. Zahn", "24", "38,5")
                ' Clicking column 1 of row 0 selects the saved first address, so the opening hours
                ' typed next are saved with it.
                Auslösen(Adressen_Form, "DaGr_Adressen_CellClick", .DaGr_Adressen, New DataGridViewCellEventArgs(1, 0))
                .tb_Öffnungszeiten.Text = "Mo 8-12"
                .btn_Adresse_speichern.PerformClick()
                Neu("Dr. Auge", "12", "22")
                Assert.Equal(1, maxAdressen)
                Assert.Equal(2, .DaGr_Adressen.RowCount)
                ' die Eingaben der neuen Adresse lassen die vorige unverändert
                Assert.Equal(24, Adresse(0).intKM)
                Assert.Equal(38.5, Adresse(0).dblTaxi)
                Assert.Equal(12, Adresse(1).intKM)
                ' geleerte Kästen gelten als 0
                .tb_KM.Text = "" : Auslösen(Adressen_Form, "tb_KM_Leave", .tb_KM)
                .tb_Taxikosten.Text = "" : Auslösen(Adressen_Form, "tb_Taxikosten_Leave", .tb_Taxikosten)
                Assert.Equal(0, Adresse(1).intKM)
                Assert.Equal(0, Adresse(1).dblTaxi)
                ' The opening hours of address 0 are stored in their own file, RTB_0.txt.
                Assert.Equal("Mo 8-12", File.ReadAllText(ProgVariablen.PfadDaten_allgemein & "RTB_0.txt", Text.Encoding.Default).Trim())

                ' Fahrt zu Dr. Zahn mit dem PKW in die Kostenverwaltung
                Besuche(0).Besuchbei = "Dr. Zahn" : Besuche(0).Besuchsdatum = Today.AddDays(-3) : Besuche(0).BesuchPatient = "Ehegatte"
                maxBesuche = 0
                ' Grid row 1 shows address 0 here, so the grid's order differs from the array
                ' order.
                Auslösen(Adressen_Form, "DaGr_Adressen_CellClick", .DaGr_Adressen, New DataGridViewCellEventArgs(1, 1))
                Assert.Equal("Dr. Zahn", .tb_Adresse_Name.Text)
                ' The patient of the last visit to this address is shown in
                ' lbl_letzter_Besuch_Patient.
                Assert.Equal("Ehegatte", .lbl_letzter_Besuch_Patient.Text)
                .cbo_Patient.Text = "Antragsteller"
                Meldungen_beantworten(DialogResult.Yes)
                ' The PKW button writes 24 × 0,30 = 7,20 into the costs with byQuelle 3 and
                ' DS_Quelle 0 for address 0, and marks the address "Ja" in inKV.
                .btn_Fahrtkosten_PKW_in_KV.PerformClick()
                With Kosten(0)
                    Assert.Equal(7.2, .dblKosten, 6)
                    Assert.Equal(3, .byQuelle)
                    Assert.Equal(0, .DS_Quelle)
                    Assert.Equal("Fahrt zu Dr. Zahn", .KostenGrund)
                End With
                Assert.Equal("Ja", Adresse(0).inKV)
                ' in der Kostenverwaltung gelöscht, ist die Adresse nicht mehr "in KV"
                Kosten_öffnen()
                ' The new receipt is the only row, so row 0 is it; deleting it in the costs form
                ' clears the address's inKV back to "".
                Auslösen(Kosten_Form, "DaGr_Kosten_CellMouseDoubleClick", Kosten_Form.DaGr_Kosten, Mausklick(10, 0, MouseButtons.Left))
                Meldungen_beantworten(DialogResult.Yes)
                Kosten_Form.btn_DatensatzLöschen.PerformClick()
                Assert.Equal("", Adresse(0).inKV)
                Kosten_Form.Hide()

                ' die Demo nimmt keine sechste Adresse
                maxAdressen = 5
                Meldungen_beantworten()
                .btn_NeuerDatensatz.PerformClick()
                Assert.Contains("DEMO", Meldungen(0))
                maxAdressen = 1

                ' löschen gibt den Platz frei, die Öffnungszeiten gehen mit
                Meldungen_beantworten(DialogResult.Yes)
                ' Deleting the address marks slot 0 free with Name "|" and removes its RTB_0.txt.
                .btn_Löschen.PerformClick()
                Assert.Equal("|", Adresse(0).Name)
                Assert.False(File.Exists(ProgVariablen.PfadDaten_allgemein & "RTB_0.txt"))

                ' aus den Arztbesuchen gekommen, geht es dorthin zurück
                flag_Rücksprung_nach_Arztbesuche = True
                Meldungen_beantworten()
                .btn_schließen.PerformClick()
                Assert.False(.Visible)
                Assert.True(Besuche_Form.Visible)
                Assert.False(flag_Rücksprung_nach_Arztbesuche)
            End With
        Finally
            Besuche_Form.Hide()
            Adressen_Form.Hide()
            Hauptmenü.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' § 33 Abs. 3 EStG stufenweise: 15.340 und 51.130 € trennen die Stufen; ohne Kinder Grund-
    ''' (5/6/7 %) oder Splittingtabelle (4/5/6 %), 1–2 Kinder 2/3/4 %, ab 3 Kindern 1/1/2 %.
    ''' </summary>
    <Fact>
    Public Sub Zumutbare_Belastung_je_Stufe_Tabelle_und_Kinderzahl()
        Daten_anlegen()
        Kosten_öffnen()
        Try
            With Kosten_Form
                ' A click on this label opens the calculation; each call of Berechnen then sets
                ' the income and the radio button and raises the calculation handler with
                ' tb_Einkünfte as sender.
                Auslösen(Kosten_Form, "lbl_zumutbare_Belastung_berechnen_Click", .lbl_zumutbare_Belastung_berechnen)
                Dim Berechnen = Function(Einkünfte As String, Knopf As RadioButton) As String
                                    .tb_Einkünfte.Text = Einkünfte
                                    Knopf.Checked = True
                                    Auslösen(Kosten_Form, "zumutbare_Belastung_berechnen", .tb_Einkünfte)
                                    Return .lbl_Summe_zumutbare_Belastung.Text
                                End Function
                .rdb_Kinder0.Checked = True
                ' Only the first band applies: 15.340 × 5 % = 767,00, so band 2 stays 0,00.
                Assert.Equal("767,00 €", Berechnen("15340", .rdb_Grundtabelle))
                Assert.Equal("5", .lbl_Prozent_Stufe1.Text)
                Assert.Equal("0,00 €", .lbl_zumutbar_Stufe2.Text)
                ' Splitting table: 15.340 × 4 % = 613,60, plus (40.000 − 15.340) = 24.660 × 5 % =
                ' 1.233,00, in total 1.846,60.
                Assert.Equal("1.846,60 €", Berechnen("40000", .rdb_Splittingtabelle))
                Assert.Equal("1.233,00 €", .lbl_zumutbar_Stufe2.Text)
                ' über der zweiten Grenze: 51.130 - 15.340 = 35.790 mit dem mittleren Satz
                Assert.Equal("3.535,30 €", Berechnen("60000", .rdb_Grundtabelle))
                Assert.Equal("620,90 €", .lbl_zumutbar_Stufe3.Text)
                ' mit Kindern gilt keine der Tabellen
                Assert.Equal("1.046,60 €", Berechnen("40000", .rdb_Kinder1))
                ' Three children: 153,40 + 35.790 × 1 % = 357,90 + 8.870 × 2 % = 177,40, in total
                ' 688,70; the Selbstbehalt label shows the same amount.
                Assert.Equal("688,70 €", Berechnen("60000", .rdb_Kinder3))
                Assert.Equal("688,70 €", .lbl_Summe_Selbstbehalt.Text)
                ' ohne Zahl bleibt die letzte Rechnung stehen
                Assert.Equal("688,70 €", Berechnen("", .rdb_Kinder3))
                ' Closing the calculation stores the last result in
                ' Kundendaten.Steuer_Selbstbehalt.
                .btn_Berechnung_zumutbare_Belastung_schließen.PerformClick()
                Assert.Equal(688.7, Kundendaten.Steuer_Selbstbehalt, 6)
            End With
        Finally
            Kosten_schließen()
        End Try
    End Sub

    ''' <summary>
    ''' PKW = Entfernung × km-Pauschale der Einstellungen, Taxi und ÖPNV die Preise der Adresse, in
    ''' der Kostenverwaltung wie bei den Arztbesuchen; "keine" setzt beim Besuch 0 €.
    ''' </summary>
    <Fact>
    Public Sub Fahrtkosten_nach_Verkehrsmittel_und_km_Pauschale()
        Daten_anlegen()
        ' The km rate is raised to 0,38, so every PKW amount below is based on it.
        Einstellungen.dbl_KM_Pauschale = 0.38
        Kosten_öffnen()
        Auslösen(Hauptmenü, "btn_Arztbesuche_Click", Hauptmenü.btn_Arztbesuche)
        Try
            With Kosten_Form
                .btn_NeuerDatensatz.PerformClick()
                .cbo_Rechnungsgeber.SelectedIndex = .cbo_Rechnungsgeber.FindStringExact("Dr. Zahn")
                .btn_Fahrtkosten.PerformClick()
                ' 24 km × 0,38 = 9,12 €; the non-refunded box shows the same amount negated.
                Assert.Equal("9,12 €", .tb_Summe.Text)
                Assert.Equal("-9,12 €", .tb_Summe_nicht_erstattet.Text)
                Assert.Equal("PKW", .lbl_Belegart.Text)
                .rdb_ÖPNV.PerformClick()
                ' ÖPNV takes the address's stored fare of 5,60, whatever the km rate.
                Assert.Equal("5,60 €", .tb_Summe.Text)
                Assert.Equal("ÖPNV", .lbl_Belegart.Text)
            End With
            With Besuche_Form
                .btn_NeuerDatensatz.PerformClick()
                .cbo_Bei.Text = "Dr. Auge"
                .cbo_Patient.Text = "Antragsteller"
                Meldungen_beantworten(DialogResult.Yes)
                .btn_Arztbesuch_speichern.PerformClick()
                .rdb_PKW.PerformClick()
                ' 12 km × 0,38 = 4,56 €; with a fare chosen, the tax box is enabled.
                Assert.Equal("4,56 €", .tb_Fahrtkosten.Text)
                Assert.True(.chk_Steuerrelevant.Enabled)
                .rdb_Taxi.PerformClick()
                Assert.Equal("22,00 €", .tb_Fahrtkosten.Text)
                Assert.Equal(2, Besuche(0).byFahrtkosten)
                ' "keine" sets the fare to 0,00 €, stores code 0 on the visit and disables the tax
                ' box.
                .rdb_keineFahrtkosten.PerformClick()
                Assert.Equal("0,00 €", .tb_Fahrtkosten.Text)
                Assert.False(.chk_Steuerrelevant.Enabled)
                Assert.Equal(0, Besuche(0).byFahrtkosten)
            End With
        Finally
            Besuche_Form.Hide()
            Kosten_schließen()
        End Try
    End Sub

    ''' <summary>
    ''' Rechtsklick-Filter engen ein, sie heben sich nicht auf; die Summen und Zählungen gelten den
    ''' sichtbaren Zeilen, Reset bringt alle zurück (Kosten und Arztbesuche).
    ''' </summary>
    <Fact>
    Public Sub Filter_engen_ein_und_Reset_zeigt_alle()
        Daten_anlegen()
        ' Each receipt gets a number and a date one day further back, the current year and
        ' strNutzer as entitled person.
        Dim Beleg = Sub(i As Integer, Art As String, Geber As String, Betrag As Double)
                        Kosten(i).strBelegNr = "1-E-" & i : Kosten(i).KostenArt = Art : Kosten(i).Rechnungsgeber = Geber
                        Kosten(i).dblKosten = Betrag : Kosten(i).dtDatum = Today.AddDays(-i) : Kosten(i).Jahr = Today.Year
                        Kosten(i).Beihilfeberechtigter = strNutzer
                    End Sub
        Beleg(0, "Fahrtkosten", "Dr. Zahn", 7.2)
        Beleg(1, "Fahrtkosten", "Dr. Auge", 3.6)
        Beleg(2, "Brille", "Dr. Auge", 245)
        maxKosten = 2
        ' The visits lie one to three days back; the third one has no fare.
        Dim Besuch = Sub(i As Integer, Bei As String, Fahrt As Double)
                         Besuche(i).Besuchsdatum = Today.AddDays(-i - 1) : Besuche(i).Besuchbei = Bei : Besuche(i).dblFahrtkosten = Fahrt
                     End Sub
        Besuch(0, "Dr. Zahn", 7.2)
        Besuch(1, "Dr. Auge", 3.6)
        Besuch(2, "Dr. Auge", 0)
        maxBesuche = 2
        Kosten_öffnen()
        Auslösen(Hauptmenü, "btn_Arztbesuche_Click", Hauptmenü.btn_Arztbesuche)
        Try
            With Kosten_Form
                ' The right-click in column 10 of record 1's row keeps both fare receipts: 7,20 +
                ' 3,60 = 10,80.
                Auslösen(Kosten_Form, "DaGr_Kosten_CellMouseClick", .DaGr_Kosten, Mausklick(10, Zeile(.DaGr_Kosten, 1), MouseButtons.Right))
                Assert.Equal("10,80", .lbl_Gesamtsumme.Text)
                ' The second filter works on the rows left by the first: only record 1 is both a
                ' fare and from its issuer, 3,60, and the glasses receipt of the same issuer stays
                ' hidden.
                Auslösen(Kosten_Form, "DaGr_Kosten_CellMouseClick", .DaGr_Kosten, Mausklick(13, Zeile(.DaGr_Kosten, 1), MouseButtons.Right))
                Assert.Equal("3,60", .lbl_Gesamtsumme.Text)
                Assert.False(.DaGr_Kosten.Rows(Zeile(.DaGr_Kosten, 2)).Visible)
                .btn_Reset_Grid.PerformClick()
                ' Reset brings back all three: 7,20 + 3,60 + 245 = 255,80.
                Assert.Equal("255,80", .lbl_Gesamtsumme.Text)
            End With
            With Besuche_Form
                ' Filtering on column 4 of visit 1 keeps the two visits with that value; their
                ' fares add up to 3,60 + 0 = 3,60 €.
                Auslösen(Besuche_Form, "DaGr_Besuche_CellMouseClick", .DaGr_Besuche, Mausklick(4, Zeile(.DaGr_Besuche, 1), MouseButtons.Right))
                Assert.Equal("angezeigte Besuche: 2", .lbl_Besuche.Text)
                Assert.Equal("Fahrtkosten: 3,60 €", .lbl_Fahrtkosten.Text)
                ' The archive button is shown only while a filter is active and is hidden again by
                ' Reset.
                Assert.True(.btn_Ins_Archiv_verschieben.Visible)
                .btn_Reset_Grid.PerformClick()
                Assert.Equal("angezeigte Besuche: 3", .lbl_Besuche.Text)
                Assert.False(.btn_Ins_Archiv_verschieben.Visible)

                ' die gefilterten Besuche ins Archiv; mit "alle Besuche" endgültig gelöscht
                Auslösen(Besuche_Form, "DaGr_Besuche_CellMouseClick", .DaGr_Besuche, Mausklick(4, Zeile(.DaGr_Besuche, 1), MouseButtons.Right))
                Meldungen_beantworten(DialogResult.Yes)
                ' Archiving the filtered visits leaves one visit in the normal view.
                .btn_Ins_Archiv_verschieben.PerformClick()
                Assert.Equal("angezeigte Besuche: 1", .lbl_Besuche.Text)
                Assert.True(Besuche(2).flag_Archiv)
                .chk_Archiv_anzeigen.Checked = True
                ' In archive view the same filter and button delete the shown visits for good:
                ' visit 1 loses its date.
                Auslösen(Besuche_Form, "DaGr_Besuche_CellMouseClick", .DaGr_Besuche, Mausklick(4, Zeile(.DaGr_Besuche, 2), MouseButtons.Right))
                Meldungen_beantworten(DialogResult.Yes)
                .btn_Ins_Archiv_verschieben.PerformClick()
                Assert.Equal("angezeigte Besuche: 1", .lbl_Besuche.Text)
                Assert.Equal(Nothing, Besuche(1).Besuchsdatum)
                .chk_Archiv_anzeigen.Checked = False
            End With
        Finally
            Besuche_Form.Hide()
            Kosten_schließen()
        End Try
    End Sub

End Class
