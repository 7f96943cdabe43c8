Imports System.Reflection
Imports Beihilfe

''' <summary>
''' Invoices, prescription sums and refunds and submissions through frm_Rechnungen,
''' then the deduction and refund rules they rest on.
''' </summary>
Public Class RechnungenTests

    ''' <summary>
    ''' The default My.Forms instance, shared by every test here; Schließen puts its visibility and
    ''' the menu back after each test.
    ''' </summary>
    Private ReadOnly Property Hauptmenü As frm_Hauptmenü
        Get
            Return Beihilfe.My.MyProject.Forms.frm_Hauptmenü
        End Get
    End Property

    ''' <summary>
    ''' The same shared instance of frm_Rechnungen, so the current record (DS) and grid contents
    ''' persist until the next Öffnen starts a fresh data folder.
    ''' </summary>
    Private ReadOnly Property Form As frm_Rechnungen
        Get
            Return Beihilfe.My.MyProject.Forms.frm_Rechnungen
        End Get
    End Property

    ''' <summary>
    ''' Antragsteller 50/50 %, Ehegatte 70/30 %, Kind Paul 80/20 % with an own insurer; two issuers,
    ''' the types of service; the invoices opened from the main menu.
    ''' </summary>
    Private Sub Öffnen(Optional Abzug As Action = Nothing)
        Neuer_Datenordner()
        With Kundendaten
            .Antragsteller_Name = "Muster" : .Antragsteller_Vorname = "Max"
            .Antragsteller_Erst_Prozent_Beihilfe = 50 : .Antragsteller_Erst_Prozent_Vers = 50
            .Ehegatte_Name = "Muster" : .Ehegatte_Vorname = "Erika" : .Ehegatte_BH_Berechtigt = True
            .Ehegatte_Erst_Prozent_Beihilfe = 70 : .Ehegatte_Erst_Prozent_Vers = 30
            ' The child has Kind1_PKV set, which later gives him his own insurer button in the
            ' insurer submission, while the spouse gets none.
            .Kind1_Nachname = "Muster" : .Kind1_Vorname = "Paul" : .Kind1_BH_Berechtigt = True : .Kind1_PKV = 2
            .Kind1_Erst_Prozent_Beihilfe = 80 : .Kind1_Erst_Prozent_Vers = 20
            .Beihilfebereich = 17
            .flag_Beihilfe_Prozenzabzug = True
        End With
        ' Abzug runs after the defaults, so a test can switch off the percentage deduction and
        ' turn on a fixed amount before the form opens.
        If Abzug IsNot Nothing Then Abzug()
        ' Two address entries, highest index 1, supply the two issuers.
        Adresse(0).Name = "Dr. Zahn" : Adresse(1).Name = "Apotheke" : maxAdressen = 1
        ' Each line is a service code, two spaces and a label; Eingeben searches for the code plus
        ' those two spaces, so only a whole code matches.
        File.WriteAllLines(ProgVariablen.PfadDaten_allgemein & "Leistungsart_allgemein.txt", {"A  Arzt", "R  Rezept", "Z  Zahnarzt"}, Text.Encoding.Default)
        Hauptmenü.Listfeld_Leistungsart_Beihilfe_belegen("Leistungsart_allgemein.txt")
        ' Opening through the main menu's handler disables the menu, which every test checks or
        ' relies on.
        Auslösen(Hauptmenü, "btn_Rechnungen_Click", Hauptmenü.btn_Rechnungen)
    End Sub

    ''' <summary>A new invoice typed into the form; the refunds are left to the caller.</summary>
    Private Sub Eingeben(Geber As String, Patient As String, Nummer As String, Summe As String, Art As String)
        ' Each call starts a new record, so the invoice gets the next free index.
        With Form
            .btn_NeuerDatensatz.PerformClick()
            .cbo_von.Text = Geber
            ' FindStringExact picks the patient by the whole list text, such as the child's
            ' "surname, first name" entry; a name not in the list gives -1 and clears the
            ' selection.
            .cbo_Patient.SelectedIndex = .cbo_Patient.FindStringExact(Patient)
            .tb_Re_Nummer.Text = Nummer
            .tb_ReSumme.Text = Summe
            ' Setting Text never raises Leave, so the Leave handler is run by hand to take the sum
            ' over.
            Auslösen(Form, "tb_ReSumme_Leave", .tb_ReSumme)
            ' Choosing "R" makes the invoice a prescription invoice, and grp_Rezeptsummen is then
            ' shown.
            .lst_Leistungsart_Beihilfe.SelectedIndex = .lst_Leistungsart_Beihilfe.FindString(Art & "  ")
        End With
    End Sub

    Private Sub Rezept(n As Integer, Betrag As String)
        ' The box is found by name inside grp_Rezeptsummen; Controls(key) gives Nothing for an
        ' unknown name, so n must name an existing tb_Rezept box, and Leave is run afterwards so
        ' the amount is taken over and the eligible sum recalculated.
        Dim tb As TextBox = Form.grp_Rezeptsummen.Controls("tb_Rezept" & n)
        tb.Text = Betrag
        Auslösen(Form, "tb_Rezept_Leave", tb)
    End Sub

    ''' <summary>
    ''' Hides the submissions group and the form and enables the menu; every test calls this in
    ''' Finally so the shared instances start clean.
    ''' </summary>
    Private Sub Schließen()
        Form.grp_Einreichungen.Visible = False
        Form.Hide()
        Hauptmenü.Enabled = True
    End Sub

    <Fact>
    Public Sub Rechnung_neu_gespeichert_in_Tabelle_Datei_und_Terminüberwachung()
        Öffnen()
        Einstellungen.flag_Rechnungen_Info1 = True
        Try
            With Form
                Assert.True(.Visible)
                Assert.False(Hauptmenü.Enabled)
                Eingeben("Dr. Zahn", "Ehegatte", "Z-7", "", "Z")
                Meldungen_beantworten()
                ' With an empty sum the save is refused, the first message names the missing
                ' invoice sum, and maxAlleRechnungen stays -1.
                .btn_Rechnung_speichern.PerformClick()
                Assert.Contains("- Rechnungssumme", Meldungen(0))
                Assert.Equal(-1, maxAlleRechnungen)

                .tb_ReSumme.Text = "300"
                Auslösen(Form, "tb_ReSumme_Leave", .tb_ReSumme)
                ' A due date two days ago makes the invoice due, which the reminder file read at
                ' the end reflects.
                .chk_fällig_am.Checked = True
                .dtp_fällig_am.Value = Today.AddDays(-2)
                ' The caption uses the patient's rate: 70 % for the spouse; 70 % and 30 % of 300
                ' give the 210 and 90 checked below.
                Assert.Equal("70 % Beihilfe setzen", .btn_Summe_Erst_Beihilfe_setzen.Text)
                .btn_Summe_Erst_Beihilfe_setzen.PerformClick()
                .btn_Summe_Erst_Vers_setzen.PerformClick()
                .btn_Rechnung_speichern.PerformClick()
                Assert.Equal(0, maxAlleRechnungen)
                Assert.Equal(1, .DaGr_Rechnungen.RowCount)
                Assert.Equal("Dr. Zahn", .DaGr_Rechnungen.Item("xgeber", 0).Value)
                Assert.Equal(210.0, .DaGr_Rechnungen.Item("xbeihilfeerstattet", 0).Value)
                Assert.Equal(90.0, .DaGr_Rechnungen.Item("xverserstattet", 0).Value)
                Assert.Equal("300,00", .lbl_Summe_Rechnungen.Text)

                ' a second invoice takes the next place; deleting it frees the place again
                Eingeben("Apotheke", "Antragsteller", "A-1", "20", "A")
                .btn_Rechnung_speichern.PerformClick()
                ' The second invoice becomes record 1; deleting it resets the Date in its slot to
                ' the empty Date value and leaves one row.
                Assert.Equal(1, DS)
                Meldungen_beantworten(DialogResult.Yes)
                .btn_DatensatzLöschen.PerformClick()
                Assert.Equal(1, .DaGr_Rechnungen.RowCount)
                Assert.Equal(Nothing, Rechnungen(1).dtReDatum)
            End With
            ' Read back from the file; a saved new invoice is marked for submission to both
            ' payers.
            ClassProgs.Rechnungen_einlesen()
            Assert.Equal("Z-7", Rechnungen(0).ReNummer)
            Assert.Equal("Ehegatte", Rechnungen(0).RePatient)
            Assert.Equal("Z", Rechnungen(0).ReTypBeihilfe)
            Assert.Equal(210.0, Rechnungen(0).dblBeihilfe_erst_Summe)
            Assert.True(Rechnungen(0).flag_Beihilfe_einreichen And Rechnungen(0).flag_Vers_einreichen)
            ' the reminder (Beihilfe-Info) reads the due invoice
            Dim Zeilen() As String = File.ReadAllLines(ProgVariablen.PfadDaten & "Rechnungen_Terminüberwachung1.txt", Text.Encoding.Default)
            ' After the first line come the invoice index, today's date, the due date, the sum,
            ' number, issuer, patient and "False".
            Assert.Equal({"0", Today.ToShortDateString, Today.AddDays(-2).ToShortDateString, "300", "Z-7", "Dr. Zahn", "Ehegatte", "False"}, Zeilen.Skip(1).Take(8).ToArray())
        Finally
            Schließen()
        End Try
    End Sub

    <Fact>
    Public Sub Suche_und_Rechtsklick_filtern_Tabelle_Reset_zeigt_alle()
        Öffnen()
        Try
            With Form
                Eingeben("Dr. Zahn", "Ehegatte", "Z-7", "300", "Z")
                .btn_Rechnung_speichern.PerformClick()
                Eingeben("Apotheke", "Muster, Paul", "A-55", "108", "R")
                .btn_Rechnung_speichern.PerformClick()
                .btn_Rechnungen_schließen.PerformClick()
                ' Row order in the grid is not fixed by saving order, so the pharmacy's row is
                ' looked up first.
                Dim Reihe As Integer = If(CStr(.DaGr_Rechnungen.Item("xgeber", 0).Value) = "Apotheke", 0, 1)
                ' A right click on column 3 filters the grid to rows matching that cell, hiding
                ' the other invoice until the reset.
                Auslösen(Form, "DaGr_Rechnungen_CellMouseClick", .DaGr_Rechnungen,
                         New DataGridViewCellMouseEventArgs(3, Reihe, 0, 0, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)))
                Assert.False(.DaGr_Rechnungen.Rows(1 - Reihe).Visible)
                .btn_Reset_Grid_Rechnungen.PerformClick()
                Assert.True(.DaGr_Rechnungen.Rows(1 - Reihe).Visible)

                ' search: header picks the column, Enter opens the first row found
                Auslösen(Form, "DaGr_Rechnungen_ColumnHeaderMouseClick", .DaGr_Rechnungen,
                         New DataGridViewCellMouseEventArgs(2, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                .tb_Suchen.Text = "Z"
                Auslösen(Form, "tb_Suchen_KeyPress", .tb_Suchen, New KeyPressEventArgs("Z"c))
                ' Enter opens the first row found for "Z" in the chosen column, which is invoice
                ' index 0.
                Auslösen(Form, "tb_Suchen_KeyDown", .tb_Suchen, New KeyEventArgs(Keys.Enter))
                Assert.Equal(0, DS)
                Assert.StartsWith("DS: 0 Rechnung von Dr. Zahn", .grp_Rechnungen.Text)

                ' ein Klick auf den Kopf "Summe" sortiert nach dem Betrag, der nächste umgekehrt
                Dim Kopfklick = Sub() GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(.DaGr_Rechnungen,
                                    {New DataGridViewCellMouseEventArgs(.DaGr_Rechnungen.Columns("xREsumme").Index, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
                ' OnColumnHeaderMouseClick is protected, so it is called through reflection; the
                ' grid sorts from that method itself, first ascending (108, 300) and then, on the
                ' next click, descending.
                Kopfklick()
                Assert.Equal({108.0, 300.0}, .DaGr_Rechnungen.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CDbl(r.Cells("xREsumme").Value)))
                Kopfklick()
                Assert.Equal({300.0, 108.0}, .DaGr_Rechnungen.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CDbl(r.Cells("xREsumme").Value)))
            End With
        Finally
            Schließen()
        End Try
    End Sub

    <Fact>
    Public Sub Rezeptrechnung_summiert_die_Rezepte_und_speichert_sie()
        Öffnen()
        Try
            With Form
                Eingeben("Apotheke", "Muster, Paul", "A-55", "108", "R")
                ' The child's rate is 80 %.
                Assert.True(.grp_Rezeptsummen.Visible)
                Rezept(1, "40")
                Rezept(2, "60")
                Rezept(3, "8")
                .chk_RepZuzahlungbefreit3.Checked = True
                ' 10 %, at least 5 €: 40 - 5 + 60 - 6 + 8 (exempt)
                Assert.Equal(97.0, Rechnungen(DS).dblBeihilfe_erstattungsfähig, 2)
                Assert.Equal("beihilfefähig:" & vbLf & "97,00 €", .lbl_Beihilfefähig.Text)
                .btn_Summe_Erst_Beihilfe_setzen.PerformClick()
                ' 80 % of 97 = 77.60.
                Assert.Equal("77,60 €", .tb_von_Beihilfe_erstattet.Text)
                .btn_Rechnung_speichern.PerformClick()
                ' Rezept_0.txt, named after invoice index 0, holds three lines per prescription:
                ' the amount and two flags, the last being True only for the exempt third one.
                Assert.Equal({"40", "True", "False", "60", "True", "False", "8", "True", "True"},
                             File.ReadAllLines(ProgVariablen.PfadRezepte & "Rezept_0.txt").Take(9).ToArray())

                ' shown again, the rows come back from the file
                .btn_NeuerDatensatz.PerformClick()
                Auslösen(Form, "DaGr_Rechnungen_CellClick", .DaGr_Rechnungen, New DataGridViewCellEventArgs(1, 0))
                Assert.Equal("60,00 €", .tb_Rezept2.Text)
                Assert.True(.chk_RepZuzahlungbefreit3.Checked)
                Assert.Equal(77.6, Rechnungen(0).dblBeihilfe_erst_Summe, 2)
            End With
        Finally
            Schließen()
        End Try
    End Sub

    ''' <summary>
    ''' The shown table saved as a CSV file into the chosen folder; Cancel in the folder dialog
    ''' writes nothing, also not into the folder chosen before.
    ''' </summary>
    <Fact>
    Public Sub Tabelle_als_CSV_in_den_gewählten_Ordner()
        Öffnen()
        ' The export goes into PfadFirma, the path preset as SelectedPath below.
        Dim Datei As String = ProgVariablen.PfadFirma & "Beihilfe Tabelle Rechnungen.csv"
        Dim Ordnerwahl As DialogResult
        ' A WinForms timer, whose Tick runs on the UI thread while a modal dialog pumps messages;
        ' it answers the first visible form from the System.Windows.Forms assembly that is not a
        ' message box.
        Dim Antwort As New Timer With {.Interval = 50}
        AddHandler Antwort.Tick, Sub()
                                     For Each f As Form In Application.OpenForms
                                         If f.Visible AndAlso f.GetType().Name <> "MessageBoxForm" AndAlso f.GetType().Assembly Is GetType(Form).Assembly Then f.DialogResult = Ordnerwahl : Exit For
                                     Next
                                 End Sub
        Try
            Eingeben("Dr. Zahn", "Ehegatte", "Z-7", "300", "Z")
            Form.btn_Rechnung_speichern.PerformClick()
            Form.FolderBrowserDialog1.SelectedPath = ProgVariablen.PfadFirma
            Antwort.Start()
            ' Ordnerwahl is read on every tick, so setting it after Start still decides the
            ' answer.
            Ordnerwahl = DialogResult.OK
            Meldungen_beantworten(DialogResult.Yes)
            Form.btn_alsCSV_speichern.PerformClick()
            Assert.Contains("Z-7", File.ReadAllText(Datei, Text.Encoding.Default))
            File.Delete(Datei)
            ' Cancel leaves SelectedPath at PfadFirma, yet no file may appear there.
            Ordnerwahl = DialogResult.Cancel
            Meldungen_beantworten(DialogResult.Yes)
            Form.btn_alsCSV_speichern.PerformClick()
            Assert.False(File.Exists(Datei))
        Finally
            Antwort.Stop()
            Schließen()
        End Try
    End Sub

    <Fact>
    Public Sub Einreichung_Beihilfe_und_Versicherung_erstattet_und_gelöscht()
        Öffnen()
        Dim Antwort As New Timer With {.Interval = 50}
        ' the ID asked for by InputBox (a plain form with that title)
        AddHandler Antwort.Tick, Sub()
                                     For Each f As Form In Application.OpenForms
                                         ' The InputBox is found by its caption and closed with
                                         ' OK.
                                         If f.Text = "ID Nr bei App-Einreichung" Then f.DialogResult = DialogResult.OK : Exit For
                                     Next
                                 End Sub
        Try
            With Form
                Eingeben("Dr. Zahn", "Ehegatte", "Z-7", "300", "Z")
                .btn_Rechnung_speichern.PerformClick()
                Eingeben("Apotheke", "Muster, Paul", "A-55", "100", "A")
                .btn_Rechnung_speichern.PerformClick()

                .btn_Einreichungen.PerformClick()
                Assert.True(.grp_Einreichungen.Visible)
                .btn_Einreichung_Beihilfe.PerformClick()
                Assert.True(.grp_Beihilfe_Hessen.Visible)
                ' Both invoices are open for Beihilfe: 300 + 100 = 400 invoiced, 70 % of 300 + 80
                ' % of 100 = 210 + 80 = 290 expected.
                Assert.Equal(2, .DaGr_Einreichungen.RowCount)
                Assert.Equal("400,00", .lbl_Summe.Text)
                Assert.Equal("290,00", .lbl_Summe_erwartet.Text)
                Meldungen_beantworten(DialogResult.Yes)
                Antwort.Start()
                ' Submitting by app writes a file named with today's date, sets the submission
                ' date and clears the submission flag of each listed invoice.
                .btn_perApp_eingereicht.PerformClick()
                Assert.False(.grp_Einreichungen.Visible)
                Dim Datei As String = ProgVariablen.PfadEinreichungen & "Beihilfe " & Today.ToShortDateString & ".txt"
                Assert.True(File.Exists(Datei))
                Assert.Equal(Today, Rechnungen(1).dtBeihilfe_beantragt_am)
                Assert.False(Rechnungen(0).flag_Beihilfe_einreichen)

                ' the insurer of the child lists the child's invoice only
                .btn_Einreichungen.PerformClick()
                .btn_Einreichung_Versicherung.PerformClick()
                ' Only the child has his own insurer set, so only his button shows and his list
                ' holds just his invoice.
                Assert.True(.btn_PKV_Kind1.Visible)
                Assert.False(.btn_PKV_Ehegatte.Visible)
                .btn_PKV_Kind1.PerformClick()
                Assert.Equal(1, .DaGr_Einreichungen.RowCount)
                Assert.Equal("A-55", .DaGr_Einreichungen.Item(2, 0).Value)
                ' an emptied envelope offset keeps the value
                .tb_Umschlag_PY.Text = "12" : .tb_Umschlag_PY.Text = ""
                Assert.Equal(12, Einstellungen.intUmschlag_PY1)
                .btn_Einreichungen_Schließen.PerformClick()

                ' refund mode lists the submitted invoices; setting a refund saves it at once
                Auslösen(Form, "DaGr_Rechnungen_CellClick", .DaGr_Rechnungen, New DataGridViewCellEventArgs(1, 0))
                .btn_Rechnungsauswahl_anzeigen.PerformClick()
                ' Refund mode lists both submitted invoices.
                Assert.Equal(2, .dagr_Rechnungenauswahl.RowCount)
                For Zeile = 0 To 1
                    ' Each row is selected and its refund set from the rate; it is saved at once,
                    ' so the file read back gives 80 % of 100 = 80.
                    Auslösen(Form, "dagr_Rechnungenauswahl_CellClick", .dagr_Rechnungenauswahl, New DataGridViewCellEventArgs(1, Zeile))
                    .btn_Summe_Erst_Beihilfe_setzen.PerformClick()
                Next
                .btn_Rechnungsauswahl_anzeigen.PerformClick()
                ClassProgs.Rechnungen_einlesen()
                Assert.Equal(80.0, Rechnungen(1).dblBeihilfe_erst_Summe)

                ' the submission marked refunded, then deleted
                Dim Reihe As Integer = If(CStr(.DaGr_Rechnungen.Item("xRechNr", 0).Value) = "Z-7", 0, 1)
                Auslösen(Form, "DaGr_Rechnungen_CellMouseClick", .DaGr_Rechnungen,
                         New DataGridViewCellMouseEventArgs(10, Reihe, 0, 0, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)))
                Assert.True(.btn_Antrag_als_erstattet_setzen.Visible)
                Meldungen_beantworten()
                ' Marking the submission as refunded records today and 290 received; 290 of 400 is
                ' 72.5 %, stored as 72.
                .btn_Antrag_als_erstattet_setzen.PerformClick()
                ClassProgs.Antrag_einlesen(Datei)
                Assert.Equal(Today, Antrag.dtErhalten)
                Assert.Equal(290.0, Antrag.dblErhalten)
                Assert.Equal(72, Antrag.Prozent)

                Reihe = If(CStr(.DaGr_Rechnungen.Item("xRechNr", 0).Value) = "Z-7", 0, 1)
                Auslösen(Form, "DaGr_Rechnungen_CellMouseClick", .DaGr_Rechnungen,
                         New DataGridViewCellMouseEventArgs(10, Reihe, 0, 0, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)))
                Meldungen_beantworten(DialogResult.OK)
                ' Deleting the submission removes its file and returns the invoice to the
                ' submission list with a refund of 0.
                .btn_Datumsantrag_komplett_löschen.PerformClick()
                Assert.False(File.Exists(Datei))
                Assert.True(Rechnungen(1).flag_Beihilfe_einreichen)
                Assert.Equal(0.0, Rechnungen(1).dblBeihilfe_erst_Summe)
            End With
        Finally
            Antwort.Stop()
            Schließen()
        End Try
    End Sub

    <Fact>
    Public Sub Abzüge_vor_dem_Prozentsatz()
        ' Prozentabzug: 10 % of each prescription, at least 5 €, at most 10 €
        Öffnen()
        Try
            Eingeben("Apotheke", "Antragsteller", "A-1", "0", "R")
            ' With 10 % at least 5 and at most 10: 30 - 5 = 25, 150 - 10 = 140, and 4 is smaller
            ' than its deduction of 5, so it counts 0.
            Rezept(1, "30") : Rezept(2, "150") : Rezept(3, "4")
            Assert.Equal(25 + 140 + 0, Rechnungen(DS).dblBeihilfe_erstattungsfähig, 2)
            ' a prescription not eligible counts nothing, the deductible comes off the sum
            Form.chk_beihilfefähig2.Checked = False
            Form.tb_Selbstbehalt.Text = "5"
            Auslösen(Form, "tb_Selbstbehalt_Leave", Form.tb_Selbstbehalt)
            Rezept(1, "30")
            Assert.Equal(20.0, Rechnungen(DS).dblBeihilfe_erstattungsfähig, 2)
        Finally
            Schließen()
        End Try

        ' Festbetrag vorgelagert: the fixed amount off each prescription not exempt
        Öffnen(Sub()
                   Kundendaten.flag_Beihilfe_Prozenzabzug = False
                   Kundendaten.flag_Festbetrag_Abschlag_Beihilfe_vorgelagert = True
                   Kundendaten.dblFestbetrag_Abschlag_Beihilfe = 5
               End Sub)
        Try
            Eingeben("Apotheke", "Antragsteller", "A-1", "0", "R")
            ' The fixed 5 comes off the non-exempt 30, giving 25, while the exempt 12 stays whole:
            ' 37; the applicant's 50 % is 18.50.
            Rezept(1, "30") : Rezept(2, "12")
            Form.chk_RepZuzahlungbefreit2.Checked = True
            Assert.Equal(25 + 12, Rechnungen(DS).dblBeihilfe_erstattungsfähig, 2)
            Form.btn_Summe_Erst_Beihilfe_setzen.PerformClick()
            Assert.Equal(18.5, Rechnungen(DS).dblBeihilfe_erst_Summe, 2)
        Finally
            Schließen()
        End Try
    End Sub

    <Fact>
    Public Sub Festbetrag_nachgelagert_geht_von_der_Erstattung_jedes_Rezepts_ab()
        Öffnen(Sub()
                   Kundendaten.flag_Beihilfe_Prozenzabzug = False
                   Kundendaten.flag_Festbetrag_Abschlag_Beihilfe_nachgelagert = True
                   Kundendaten.dblFestbetrag_Abschlag_Beihilfe = 5
               End Sub)
        Try
            ' Ehegatte 70 %: 40 → 28 - 5, 60 → 42 - 5, 6 → 4,20 - 5 < 0 counts 0
            Eingeben("Apotheke", "Ehegatte", "A-1", "106", "R")
            Rezept(1, "40") : Rezept(2, "60") : Rezept(3, "6")
            Form.btn_Summe_Erst_Beihilfe_setzen.PerformClick()
            ' 23 + 37 + 0 = 60.
            Assert.Equal(60.0, Rechnungen(DS).dblBeihilfe_erst_Summe, 2)
            Assert.Equal(66, Rechnungen(DS).intProzentBeihilfe)
        Finally
            Schließen()
        End Try
    End Sub

    <Fact>
    Public Sub Erstattung_ohne_beihilfefähige_Summe_meldet_den_Fehler_getippte_bleibt()
        Öffnen()
        Try
            With Form
                ' a prescription invoice without prescriptions has nothing eligible
                Eingeben("Apotheke", "Antragsteller", "A-1", "50", "R")
                Meldungen_beantworten()
                .btn_Summe_Erst_Beihilfe_setzen.PerformClick()
                ' The first message reports that the eligible sum is "0", and the refund stays 0.
                Assert.Contains("ist ""0""", Meldungen(0))
                Assert.Equal(0.0, Rechnungen(DS).dblBeihilfe_erst_Summe)

                ' a typed refund stays as typed; the difference follows it
                .lst_Leistungsart_Beihilfe.SelectedIndex = .lst_Leistungsart_Beihilfe.FindString("A  ")
                ' A typed refund (KeyPress, then Leave) is marked as entered directly and kept at
                ' 20; the difference -30 is the 20 refunded against the 50 invoiced, with nothing
                ' from the insurer.
                .tb_von_Beihilfe_erstattet.Text = "20"
                Auslösen(Form, "Betrag_KeyPress", .tb_von_Beihilfe_erstattet, New KeyPressEventArgs("0"c))
                Auslösen(Form, "tb_von_Beihilfe_erstattet_Leave", .tb_von_Beihilfe_erstattet)
                Assert.True(Rechnungen(DS).flag_Beihilfe_direkt_eingegeben)
                Assert.Equal(20.0, Rechnungen(DS).dblBeihilfe_erst_Summe)
                Assert.Equal(-30.0, Rechnungen(DS).dblDifferenz_Summe)
            End With
        Finally
            Schließen()
        End Try
    End Sub

End Class
