Imports System.Reflection
Imports Beihilfe

''' <summary>
''' Forecast and evaluation, medications and vaccination status, and the sums the
''' evaluation grids of frm_Prognose rest on.
''' </summary>
Public Class PrognoseMedikamenteImpfTests

    ''' <summary>
    ''' Returns the default instance from My.Forms, so every test in this class drives the same
    ''' frm_Hauptmenü object; its Enabled state carries over from one test to the next unless a
    ''' Finally block sets it back.
    ''' </summary>
    Private ReadOnly Property Hauptmenü As frm_Hauptmenü
        Get
            Return Beihilfe.My.MyProject.Forms.frm_Hauptmenü
        End Get
    End Property

    ''' <summary>
    ''' Also the shared default instance, so the forecast keeps its check boxes, radio buttons and
    ''' visible groups between tests; the Finally blocks hide it and reset those options.
    ''' </summary>
    Private ReadOnly Property Prognose As frm_Prognose
        Get
            Return Beihilfe.My.MyProject.Forms.frm_Prognose
        End Get
    End Property

    ''' <summary>
    ''' Writes one invoice straight into the global Rechnungen array at index n, without going
    ''' through the invoice form, with a fixed issuer and service type "A" for both Beihilfe and
    ''' insurer.
    ''' </summary>
    Private Shared Sub Rechnung(n As Integer, Datum As Date, Patient As String, Summe As Double, beihilfefähig As Double,
                                Beihilfe_erstattet As Double, Vers_erstattet As Double)
        ' With the invoices below, the insurer percentage comes out as 90 * 100 / 200 = 45, 30 *
        ' 100 / 120 = 25 and 0 for the third; Summe must not be 0, because the quotient would then
        ' not be finite and CInt cannot convert it.
        With Rechnungen(n)
            .dtReDatum = Datum : .ReGeber = "Dr. Zahn" : .RePatient = Patient : .ReTypBeihilfe = "A" : .ReTypVers = "A"
            .dblReSumme = Summe : .dblBeihilfe_erstattungsfähig = beihilfefähig
            ' Both submission dates lie five days after the invoice date, so each invoice counts
            ' as already submitted to both payers.
            .dtBeihilfe_beantragt_am = Datum.AddDays(5) : .dblBeihilfe_erst_Summe = Beihilfe_erstattet
            .dtVers_beantragt_am = Datum.AddDays(5) : .dblVers_erst_Summe = Vers_erstattet
            ' wie die Rechnungsverwaltung: der erreichte Prozentsatz der Versicherung
            .intProzentVers = CInt(Vers_erstattet * 100 / Summe)
        End With
        ' maxAlleRechnungen keeps the highest index in use; it is only ever raised here, so
        ' writing indexes in any order still leaves it at the largest one.
        If n > maxAlleRechnungen Then maxAlleRechnungen = n
    End Sub

    ''' <summary>
    ''' Antragsteller 50/50 %, Ehegatte 70/30 %; an invoice of last year and two of this year.
    ''' </summary>
    Private Sub Daten_anlegen()
        Neuer_Datenordner()
        With Kundendaten
            .Antragsteller_Name = "Muster" : .Antragsteller_Vorname = "Max"
            .Antragsteller_Erst_Prozent_Beihilfe = 50 : .Antragsteller_Erst_Prozent_Vers = 50
            .Ehegatte_Name = "Muster" : .Ehegatte_Vorname = "Erika"
            .Ehegatte_Erst_Prozent_Beihilfe = 70 : .Ehegatte_Erst_Prozent_Vers = 30
        End With
        ' The dates are built from the current year, so one invoice always falls in the previous
        ' year and two in the current one, whatever day the tests run.
        Dim J As Integer = Today.Year
        ' Figures the assertions rely on: invoiced 200 + 120 + 45.50 = 365.50, eligible 200 + 100
        ' + 45.50 = 345.50, Beihilfe refunds 100 + 70 + 0 = 170 and insurer refunds 90 + 30 + 0 =
        ' 120.
        Rechnung(0, New Date(J - 1, 2, 10), "Antragsteller", 200, 200, 100, 90)
        Rechnung(1, New Date(J, 3, 2), "Ehegatte", 120, 100, 70, 30)
        Rechnung(2, New Date(J, 1, 14), "Antragsteller", 45.5, 45.5, 0, 0)
        ' The forecast is opened through the main menu's button handler, so its grids are filled
        ' from the three invoices written above.
        Auslösen(Hauptmenü, "btn_Prognose_Click", Hauptmenü.btn_Prognose)
    End Sub

    ''' <summary>
    ''' Returns the index of the first row whose cell in column Spalte equals Wert, or -1; Equals
    ''' also compares the boxed type, so an Integer 1 does not match a Double 1.0, and every scanned
    ''' cell must hold a value.
    ''' </summary>
    Private Function Zeile(Grid As DataGridView, Spalte As Integer, Wert As Object) As Integer
        For Each Reihe As DataGridViewRow In Grid.Rows
            If Reihe.Cells(Spalte).Value.Equals(Wert) Then Return Reihe.Index
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Builds the arguments of a single right click (click count 1) on the given cell, at local
    ''' point 0,0.
    ''' </summary>
    Private Shared Function Rechtsklick(Spalte As Integer, Reihe As Integer) As DataGridViewCellMouseEventArgs
        Return New DataGridViewCellMouseEventArgs(Spalte, Reihe, 0, 0, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
    End Function

    <Fact>
    Public Sub Prognose_zeigt_Auswertungen_BRE_und_Grafik()
        Daten_anlegen()
        Try
            With Prognose
                Assert.True(.Visible)
                Assert.False(Hauptmenü.Enabled)
                ' One row per invoice in the Beihilfe evaluation.
                Assert.Equal(3, .DaGr_Beihilfe.RowCount)
                .btn_Auswertung_Versicherung.PerformClick()
                Assert.True(.grp_Vers.Visible)
                Assert.Equal(3, .DaGr_Vers.RowCount)
                .btn_BRE.PerformClick()
                Assert.True(.grp_BRE2.Visible)
                Assert.Equal(1, .DaGr_BRE.RowCount)
                .btn_Auswertung_Beihilfe.PerformClick()
                .btn_Grafik.PerformClick()
                Assert.True(.grp_Grafik.Visible)
                ' The default chart shows four series of 12 points each, titled "alle".
                Assert.Equal(4, .Chart.Series.Count)
                Assert.Equal(12, .Chart.Series(0).Points.Count)
                Assert.Equal("alle", .Chart.Titles(0).Text)
                .btn_alle_Jahre.PerformClick()
                ' Switching to all years leaves two points, one for each of the two calendar years
                ' the invoices fall in.
                Assert.Equal(2, .Chart.Series(0).Points.Count)
                .rdb_Ehegatte.Checked = True
                Assert.Equal("Ehegatte - alle Jahre", .Chart.Titles(0).Text)
                .btn_Grafik_schließen.PerformClick()
                Assert.False(.grp_Grafik.Visible)
                ' Doppelklick springt in die Rechnung
                Dim Reihe As Integer = Zeile(.DaGr_Beihilfe, 0, 1)
                ' A left double click (click count 2) on column 2 of the row holding invoice index
                ' 1 hides the forecast and opens the invoice form on that record, which its group
                ' caption "DS: 1 " confirms.
                Auslösen(Prognose, "DaGr_Beihilfe_CellMouseDoubleClick", .DaGr_Beihilfe, New DataGridViewCellMouseEventArgs(2, Reihe, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
                Assert.False(.Visible)
                Assert.True(Beihilfe.My.MyProject.Forms.frm_Rechnungen.grp_Rechnungen.Text.StartsWith("DS: 1 "))
                ' wieder geöffnet: die Auswertung, nicht die zuletzt gezeigte Grafik
                Auslösen(Hauptmenü, "btn_Prognose_Click", Hauptmenü.btn_Prognose)
                ' The chart was closed before the jump, and reopening from the menu must show the
                ' Beihilfe group with the chart group hidden.
                Assert.True(.grp_Beihilfe.Visible)
                Assert.False(.grp_Grafik.Visible)
            End With
        Finally
            ' The jump left frm_Rechnungen visible and the menu disabled; both are undone so later
            ' tests start from a closed form and an enabled menu.
            Beihilfe.My.MyProject.Forms.frm_Rechnungen.Hide()
            Prognose.Hide()
            Hauptmenü.Enabled = True
        End Try
    End Sub

    <Fact>
    Public Sub Medikamente_neu_geändert_gelöscht_und_nach_Neustart_gelesen()
        Neuer_Datenordner()
        ' One address at index 0 with maxAdressen 0 as the highest index, so the issuer typed
        ' below has an entry that btn_Arzt_anzeigen can open in frm_Adressen.
        Adresse(0).Name = "Dr. Zahn" : maxAdressen = 0
        Dim Form As frm_Medikamente = Beihilfe.My.MyProject.Forms.frm_Medikamente
        Dim Adressen As frm_Adressen = Beihilfe.My.MyProject.Forms.frm_Adressen
        Auslösen(Hauptmenü, "btn_Medikamente_Click", Hauptmenü.btn_Medikamente)
        Try
            With Form
                Assert.True(.Visible)
                Assert.False(Hauptmenü.Enabled)
                .btn_NeuerDatensatz.PerformClick()
                Meldungen_beantworten()
                ' Saving a new record without a name is refused: the first recorded message asks
                ' for the medication's name, and no row is added.
                .btn_Medikament_speichern.PerformClick()
                Assert.Contains("Namen des Medikaments", Meldungen(0))
                ' The price is typed with a decimal comma; after reading back it must be 12.5.
                .tb_Name.Text = "Ibuprofen" : .cbo_Von.Text = "Dr. Zahn" : .cbo_Für.Text = "Antragsteller" : .tb_Preis.Text = "12,50"
                .btn_Medikament_speichern.PerformClick()
                .btn_NeuerDatensatz.PerformClick()
                .tb_Name.Text = "Cetirizin"
                ' A record with only a name is accepted, which gives two rows.
                .btn_Medikament_speichern.PerformClick()
                Assert.Equal(2, .DaGr_Medikamente.RowCount)

                ' Clicking the first row found with this name loads that record, so the next save
                ' changes it instead of adding a third one.
                Auslösen(Form, "DaGr_Medikamente_CellClick", .DaGr_Medikamente, New DataGridViewCellEventArgs(1, Zeile(.DaGr_Medikamente, 1, "Ibuprofen")))
                .tb_Name.Text = "Ibuprofen 400"
                .btn_Medikament_speichern.PerformClick()
                Auslösen(Form, "DaGr_Medikamente_CellClick", .DaGr_Medikamente, New DataGridViewCellEventArgs(1, Zeile(.DaGr_Medikamente, 1, "Cetirizin")))
                ' The delete confirmation is answered Yes in advance, and one row remains.
                Meldungen_beantworten(DialogResult.Yes)
                .btn_Medikament_löschen.PerformClick()
                Assert.Equal(1, .DaGr_Medikamente.RowCount)

                ' zum Arzt in den Adressen und zurück
                Auslösen(Form, "DaGr_Medikamente_CellClick", .DaGr_Medikamente, New DataGridViewCellEventArgs(1, 0))
                ' Showing the doctor hides the medication form behind frm_Adressen; closing the
                ' addresses brings it back, and closing the medications enables the main menu
                ' again.
                .btn_Arzt_anzeigen.PerformClick()
                Assert.True(Adressen.Visible)
                Assert.False(.Visible)
                Adressen.btn_schließen.PerformClick()
                Assert.True(.Visible)
                .btn_schließen.PerformClick()
                Assert.True(Hauptmenü.Enabled)
            End With

            ' The array is wiped and maxMedikamente set to -1 (no entries), so
            ' Medikamente_einlesen has to rebuild everything from the saved file; a single record
            ' (highest index 0) with the edited name, issuer and price shows that both the edit
            ' and the deletion were written.
            Array.Clear(Medikamente, 0, Medikamente.Length)
            maxMedikamente = -1
            ClassProgs.Medikamente_einlesen()
            Assert.Equal(0, maxMedikamente)
            Assert.Equal("Ibuprofen 400", Medikamente(0).MediName)
            Assert.Equal("Dr. Zahn", Medikamente(0).MediVon)
            Assert.Equal(12.5, Medikamente(0).Medi_Preis)
        Finally
            Adressen.Hide()
            Form.Hide()
            Hauptmenü.Enabled = True
        End Try
    End Sub

    <Fact>
    Public Sub Impfstatus_je_Person_gespeichert_und_gelesen()
        Neuer_Datenordner()
        With Kundendaten
            .Antragsteller_Name = "Muster" : .Antragsteller_Vorname = "Max"
            .Kind1_Nachname = "Muster" : .Kind1_Vorname = "Lena"
        End With
        Dim Form As frm_Impfstatus = Beihilfe.My.MyProject.Forms.frm_Impfstatus
        ' The same handler serves every person; the sender button decides whose data is loaded,
        ' here the first child's.
        Auslösen(Hauptmenü, "btn_Impfstatus_Click", Hauptmenü.btn_Impfstatus_Kind1)
        Try
            With Form
                Assert.True(.Visible)
                Assert.Equal("Impfstatus:  Lena Muster", .lbl_Person.Text)
                ' Row values go, in column order, to name, date, an empty third column and "MMR"
                ' in the fourth.
                .DaGr_Impfungen.Rows.Add("Masern", "02.02.2021", "", "MMR")
                .btn_Impfdaten_speichern.PerformClick()
                ' After saving, switching to the applicant and back checks that the child's entry
                ' is kept per person and reloaded for the child.
                Auslösen(Hauptmenü, "btn_Impfstatus_Click", Hauptmenü.btn_Impfstatus_Antragsteller)
                Assert.Equal("Impfstatus:  Max Muster", .lbl_Person.Text)
                Assert.Equal(1, .DaGr_Impfungen.RowCount)
                Auslösen(Hauptmenü, "btn_Impfstatus_Click", Hauptmenü.btn_Impfstatus_Kind1)
                Assert.Equal("Masern", .DaGr_Impfungen(0, 0).Value)
                Assert.Equal("MMR", .DaGr_Impfungen(3, 0).Value)
            End With
            ' Each vaccination takes four lines in the file; the grid's fourth column is written
            ' third and its third column fourth, which is the Impfung, Datum, Bemerkung,
            ' Auffrischung order the conversion test reads back.
            Assert.Equal({"Masern", "02.02.2021", "MMR", ""}, File.ReadAllLines(ProgVariablen.PfadDaten & "Impfdaten_Kind1.txt", Text.Encoding.Default))
        Finally
            Form.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub Erster_Start_stellt_die_Impfdateien_aller_Personen_um()
        Neuer_Datenordner()
        Kundendaten.Antragsteller_Name = "Muster"
        Adresse(0).Name = "Dr. Zahn" : maxAdressen = 0
        ' Version 0: je Impfung Impfung, Datum, Bemerkung
        File.WriteAllLines(ProgVariablen.PfadDaten & "Impfdaten_Ehegatte.txt", {"Tetanus", "01.01.2015", "Boostrix", "Masern", "01.05.1990", ""}, Text.Encoding.Default)
        ' File version 0 makes the main menu's Load handler convert the vaccination files, after
        ' which the version is 1.
        Einstellungen.byVersionDateiImpfen = 0
        Meldungen_beantworten()
        Try
            Auslösen(Hauptmenü, "frm_Hauptmenü_Load", Hauptmenü)
        Finally
            ' The Load handler can leave frm_Rechnungen shown, so it is hidden whatever happens.
            Beihilfe.My.MyProject.Forms.frm_Rechnungen.Hide()
        End Try
        Assert.Equal(1, Einstellungen.byVersionDateiImpfen)
        ' Persons without a file end with maxImpfungen -1, meaning no entries.
        For Each Person As String In {"Antragsteller", "Kind1", "Kind2", "Kind3", "Kind4", "Kind5", "Kind6"}
            Hauptmenü.Impfdaten_einlesen(Person)
            Assert.Equal(-1, Hauptmenü.maxImpfungen)
        Next
        ' The spouse's two converted entries give highest index 1; the remark stays in Bemerkung
        ' and Auffrischung is empty text.
        Hauptmenü.Impfdaten_einlesen("Ehegatte")
        Assert.Equal(1, Hauptmenü.maxImpfungen)
        Assert.Equal("Boostrix", Hauptmenü.Impfungen(0).Bemerkung)
        Assert.Equal("Masern", Hauptmenü.Impfungen(1).Impfung)
        Assert.Equal("", Hauptmenü.Impfungen(1).Auffrischung)
    End Sub

    <Fact>
    Public Sub Beihilfe_Summen_aller_Jahre_und_eines_Jahres()
        Daten_anlegen()
        Try
            With Prognose
                ' All years: 365.50 invoiced, deduction 120 - 100 = 20.00 on the spouse's invoice,
                ' 345.50 eligible, expected 200 * 50 % + 100 * 70 % + 45.50 * 50 % = 100 + 70 +
                ' 22.75 = 192.75, refunded 100 + 70 = 170.
                Assert.Equal("365,50", .lbl_Beihilfe_RE_Summe.Text)
                Assert.Equal("20,00", .lbl_Beihilfe_Abzug.Text)
                Assert.Equal("345,50", .lbl_Beihilfe_beihilfefähig.Text)
                Assert.Equal("192,75", .lbl_Beihilfe_erwartet.Text)
                Assert.Equal("170,00", .lbl_Beihilfe_erstattet.Text)
                ' rechts auf das Jahr einer Rechnung dieses Jahres
                Auslösen(Prognose, "DaGr_Beihilfe_CellMouseClick", .DaGr_Beihilfe, Rechtsklick(13, Zeile(.DaGr_Beihilfe, 0, 1)))
                Assert.Equal("Auswertung (Tabelle Reset)", .btn_Auswertung_Beihilfe.Text)
                Assert.Equal("165,50", .lbl_Beihilfe_RE_Summe.Text)
                Assert.Equal("145,50", .lbl_Beihilfe_beihilfefähig.Text)
                Assert.Equal("92,75", .lbl_Beihilfe_erwartet.Text)
                Assert.Equal("70,00", .lbl_Beihilfe_erstattet.Text)
                Assert.Equal("35", .lbl_Beihilfe_erstattet_Prozent.Text)
                Assert.False(.DaGr_Beihilfe.Rows(Zeile(.DaGr_Beihilfe, 0, 0)).Visible)
                ' The reset shows all three rows again and restores the all-year totals.
                .btn_Auswertung_Beihilfe.PerformClick()
                Assert.Equal("365,50", .lbl_Beihilfe_RE_Summe.Text)
                Assert.Equal(3, .DaGr_Beihilfe.Rows.GetRowCount(DataGridViewElementStates.Visible))
            End With
        Finally
            Prognose.Hide()
            Hauptmenü.Enabled = True
        End Try
    End Sub

    <Fact>
    Public Sub Versicherung_erwartet_nach_Anspruch_der_Person_und_Differenz_eines_Jahres()
        Daten_anlegen()
        Try
            With Prognose
                .btn_Auswertung_Versicherung.PerformClick()
                Dim Ehegatte As Integer = Zeile(.DaGr_Vers, 0, 1)
                ' The spouse row carries her insurer share of 30 %, so 120 * 30 % = 36 is
                ' expected.
                Assert.Equal(30, .DaGr_Vers("xxAnspruch", Ehegatte).Value)
                Assert.Equal(36.0, .DaGr_Vers("xxVers_erwartet", Ehegatte).Value)
                ' Expected 100 + 36 + 22.75 = 158.75 against 90 + 30 + 0 = 120 received; the
                ' difference is received minus expected, -38.75.
                Assert.Equal("158,75 €", .lbl_Vers_erwartet_Summe.Text)
                Assert.Equal("120,00 €", .lbl_Vers_erstattet.Text)
                Assert.Equal("-38,75 €", .lbl_Vers_Diff.Text)
                ' rechts auf das Jahr der Rechnung des Vorjahres
                Auslösen(Prognose, "DaGr_Vers_CellMouseClick", .DaGr_Vers, Rechtsklick(12, Zeile(.DaGr_Vers, 0, 0)))
                Assert.Equal("200,00 €", .lbl_Vers_RE_Summe.Text)
                Assert.Equal("100,00 €", .lbl_Vers_erwartet_Summe.Text)
                Assert.Equal("-10,00 €", .lbl_Vers_Diff.Text)
            End With
        Finally
            Prognose.Hide()
            Hauptmenü.Enabled = True
        End Try
    End Sub

    <Fact>
    Public Sub BRE_Prognose_je_Person_Jahr_und_Schalter()
        Daten_anlegen()
        ' Applicant amounts 300 and 100; the current-year view adds the 300 to the result (-22.75
        ' + 300 = 277.25) and compares the insurer's share with the 100.
        Kundendaten.Antragsteller_dbl_BRE2 = 300
        Kundendaten.Antragsteller_dbl_Selbstbehalt2 = 100
        Try
            With Prognose
                .btn_BRE.PerformClick()
                ' laufendes Jahr, Antragsteller: 45,50 €, Vers. 22,75 € unter dem Selbstbehalt
                Assert.Equal("45,50 €", .lbl_Rechnungsumme.Text)
                Assert.Equal("0,00 €", .lbl_Summe_von_Vers.Text)
                Assert.True(.lbl_Vers_einreichen.Visible)
                ' Beihilfe pays 50 % of 45.50 = 22.75; the insurer's equal 22.75 stays below the
                ' deductible of 100, so it counts 0, the result is -22.75, and with the 300 it
                ' becomes 277.25, which is why submitting to the insurer is advised against.
                Assert.Equal("22,75 €", .lbl_Erstattung_Beihilfe.Text)
                Assert.Equal("-22,75 €", .lbl_Ergebnis.Text)
                Assert.Equal("277,25 €", .lbl_Ergebnis_mit_BRE.Text)
                Assert.Equal("nicht bei der Vers. einreichen", .lbl_Einreichen.Text)
                .chk_mit_BRE.Checked = False
                ' Without that amount the result stays -22.75 and submitting is advised.
                Assert.Equal("-22,75 €", .lbl_Ergebnis_mit_BRE.Text)
                Assert.Equal("bei der Vers. einreichen", .lbl_Einreichen.Text)
                .chk_mit_SB.Checked = False
                ' Setting Checked in code does not raise Click, so the Click handler is run
                ' explicitly; without the deductible the insurer's 22.75 is counted.
                Auslösen(Prognose, "chk_mit_SB_Click", .chk_mit_SB)
                Assert.Equal("22,75 €", .lbl_Summe_von_Vers.Text)

                .rdb_BRE_Ehegatte.Checked = True
                Auslösen(Prognose, "rdb_BRE_CheckedChanged", .rdb_BRE_Ehegatte)
                ' Spouse in the current year: 120 invoiced, Beihilfe 70 % of the 100 eligible =
                ' 70.
                Assert.Equal("120,00 €", .lbl_Rechnungsumme.Text)
                Assert.Equal("70,00 €", .lbl_Erstattung_Beihilfe.Text)
                .rdb_BRE_Antragsteller.Checked = True
                Auslösen(Prognose, "rdb_BRE_CheckedChanged", .rdb_BRE_Antragsteller)
                .rdb_BRE1.Checked = True
                Auslösen(Prognose, "rdb_BRE_Jahr_Click", .rdb_BRE1)
                ' rdb_BRE1 moves to the previous year, where the applicant has the 200 invoice.
                Assert.Equal("200,00 €", .lbl_Rechnungsumme.Text)

                ' nur Ziffern und Komma in den BRE- und Selbstbehaltsfeldern
                Dim Taste As New KeyPressEventArgs("x"c)
                ' nurZahlen turns a rejected key into Chr(0), which suppresses it, and lets a
                ' comma through unchanged.
                Auslösen(Prognose, "nurZahlen", .tb_BRE1, Taste)
                Assert.Equal(Chr(0), Taste.KeyChar)
                Taste = New KeyPressEventArgs(","c)
                Auslösen(Prognose, "nurZahlen", .tb_Selbstbehalt3, Taste)
                Assert.Equal(","c, Taste.KeyChar)
            End With
        Finally
            ' Restored because the form instance is shared and later tests expect both options on
            ' and rdb_BRE0 selected.
            Prognose.chk_mit_BRE.Checked = True
            Prognose.chk_mit_SB.Checked = True
            Prognose.rdb_BRE0.Checked = True
            Prognose.Hide()
            Hauptmenü.Enabled = True
        End Try
    End Sub

End Class
