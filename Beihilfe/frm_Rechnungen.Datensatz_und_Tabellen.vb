Imports System.IO

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Einzelsummen der Rezepte einer Sammelrechnung (Leistungsart "R"/"RP"), Index 1 bis 12 wie
    ''' tb_Rezept1..12. Gespeichert je Rechnung in PfadRezepte\Rezept_DS.txt.
    ''' </summary>
    Const maxEinzelSummenRezept As Integer = 12
    ''' <summary>
    ''' VB declares arrays by upper bound, so each of the three parallel arrays has slots 0 to 12;
    ''' every loop shown runs 1 to maxEinzelSummenRezept, so slot 0 is never read or written.
    ''' Datensatz_setzen fills them, SummeRezept_addieren reads them, and Datensatz_speichern writes
    ''' them to the file.
    ''' </summary>
    Dim Rezept_Einzelsumme(maxEinzelSummenRezept) As Double
    ''' <summary>
    ''' Defaults to True in Datensatz_setzen, so an empty slot counts as beihilfefähig. It only adds
    ''' to the sum once its Einzelsumme is above zero.
    ''' </summary>
    Dim Rezept_beihilfefähig(maxEinzelSummenRezept) As Boolean
    ''' <summary>
    ''' Defaults to False in Datensatz_setzen. A slot marked True skips the Festbetrag or
    ''' Prozentabzug in SummeRezept_addieren.
    ''' </summary>
    Dim Rezept_Zuzahlungbefreit(maxEinzelSummenRezept) As Boolean
    ''' <summary>
    ''' Zuletzt gewählte Rechnung im Erstattungsmodus, -1 = keine.
    ''' </summary>
    Dim zwDSRechnungen As Integer = -1
    'Zeilen und Seiten der Listen "mit Scans" und "offene Rechnungen"
    Dim ZeileS, SeiteS As Integer
    Dim ZeileR, SeiteR As Integer
    Dim SummeREch As Double

#Region "Rechnungen Tabelle"

    ''' <summary>
    ''' Rebuilds the grid from Rechnungen and sums only the rows it actually adds, so the totals
    ''' always match the filtered view (archive or non-archive). The average percentages count only
    ''' rows with a positive reimbursement. For example, Beihilfe rows at 50 % and 70 % plus one row
    ''' with 0 € reimbursed give an average of (50+70)/2 = 60.
    ''' </summary>
    Sub Grid_Rechnungen_füllen()
        ' Zellen in der Spaltenfolge von DaGr_Rechnungen, Datum als Date (leer = Date.MinValue), Beträge als Double
        Summe_Rechnungen = 0
        ' These totals are form-level fields built up with +=, so they must be zeroed before each
        ' refill or the old totals would be added again.
        Summe_Beihilfe_erstattet = 0
        Summe_Vers_erstattet = 0
        Summe_differenz = 0
        Summe_Beihilfe_Selbstbehalt = 0
        Summe_Beihilfe_von_anderer_Seite = 0
        Durchschnitt_Prozent_Beihilfe = 0
        Anzahl_Beihilfe_eingereicht = 0
        Durchschnitt_Prozent_Vers = 0
        Anzahl_Vers_eingereicht = 0
        With DaGr_Rechnungen
            .Rows.Clear()
            ' The bound is inclusive, so slot maxAlleRechnungen is visited too. Empty slots are
            ' skipped by the date test below.
            For i = 0 To maxAlleRechnungen
                With Rechnungen(i)
                    ' ohne Rechnungsdatum ist der Platz frei (Rechnung_Default_setzen)
                    ' im Archivmodus nur Rechnungen aus dem Archiv, sonst nur die anderen
                    If .dtReDatum <> Nothing And .flag_Archiv = chk_Archiv.Checked Then
                        ' The first cell is the index i into Rechnungen, which stays valid after
                        ' sorting. The scan column gets a Boolean from the test ReScanLink <> "",
                        ' not the link itself.
                        DaGr_Rechnungen.Rows.Add(i, .dtReDatum, .ReNummer, .ReGeber, .dblReSumme, .dtRefälligam, .dtReBezahltam, .RePatient,
                                                 .ReTypBeihilfe, .flag_Beihilfe_einreichen, .dtBeihilfe_beantragt_am, .ID_Nr_Beihilfe, .dblBeihilfe_erst_Summe,
                                                 .intProzentBeihilfe, .dblBeihilfe_Selbstbehalt, .dblErstattung_von_anderer_Seite,
                                                 .ReTypVers, .flag_Vers_einreichen, .dtVers_beantragt_am, .ID_Nr_Vers, .dblVers_erst_Summe,
                                                 .intProzentVers, .dblDifferenz_Summe, .flag_Marker, .flag_inKosten, .ReScanLink <> "",
                                                 .ReBemerkung, .ReJahr, .RePatNr)
                        Summe_Rechnungen += .dblReSumme
                        Summe_Beihilfe_erstattet += .dblBeihilfe_erst_Summe
                        Summe_Vers_erstattet += .dblVers_erst_Summe
                        Summe_differenz += .dblDifferenz_Summe
                        Summe_Beihilfe_Selbstbehalt += .dblBeihilfe_Selbstbehalt
                        Summe_Beihilfe_von_anderer_Seite += .dblErstattung_von_anderer_Seite
                        ' Until the division below, Durchschnitt_Prozent_Beihilfe holds the sum of
                        ' the percentages, not an average.
                        If .dblBeihilfe_erst_Summe > 0 Then
                            Durchschnitt_Prozent_Beihilfe += .intProzentBeihilfe
                            Anzahl_Beihilfe_eingereicht += 1
                        End If
                        If .dblVers_erst_Summe > 0 Then
                            Durchschnitt_Prozent_Vers += .intProzentVers
                            Anzahl_Vers_eingereicht += 1
                        End If
                    End If
                End With
            Next
            ' Sorting happens after all rows are added, so the grid position no longer equals the
            ' Rechnungen index. Column 0 carries that index instead.
            .Sort(.Columns("xdatum"), System.ComponentModel.ListSortDirection.Descending)
            .ClearSelection()
        End With
        ' When no row was reimbursed, the count is 0 and the division is skipped, so the average
        ' stays 0 instead of dividing by zero.
        If Anzahl_Beihilfe_eingereicht > 0 Then Durchschnitt_Prozent_Beihilfe = Durchschnitt_Prozent_Beihilfe / Anzahl_Beihilfe_eingereicht
        If Anzahl_Vers_eingereicht > 0 Then Durchschnitt_Prozent_Vers = Durchschnitt_Prozent_Vers / Anzahl_Vers_eingereicht

        lbl_Summe_Rechnungen.Text = Summe_Rechnungen.ToString("N2")
        lbl_Beihilfe_erstattet.Text = Summe_Beihilfe_erstattet.ToString("N2")
        ' The average is converted to text without a format string, so an average such as 170/3
        ' shows all of its decimals.
        lbl_Beihilfe_Prozent.Text = Durchschnitt_Prozent_Beihilfe
        lbl_Beihilfe_Selbstbehalt.Text = Summe_Beihilfe_Selbstbehalt.ToString("N2")
        lbl_Beihilfe_von_anderer_Seite.Text = Summe_Beihilfe_von_anderer_Seite.ToString("N2")
        lbl_Vers_erstattet.Text = Summe_Vers_erstattet.ToString("N2")
        lbl_Vers_Prozent.Text = Durchschnitt_Prozent_Vers
        lbl_Summe_Differenz.Text = Summe_differenz.ToString("N2")
        lbl_Anzahl_Rechnungen.Text = "Rechnungen " & DaGr_Rechnungen.RowCount
        ' DoEvents lets the grid and labels repaint before the caller carries on.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Clears the search state first so that Grid_Rechnungen_füllen rebuilds the full list. It then
    ''' greys out and disables the reset button until a filter is set again.
    ''' </summary>
    Sub GridRechnungen_Reset()
        ' Filter und Suche aufheben, Antragsknöpfe weg, Tabelle neu
        strSuchbegriff = ""
        tb_Suchen.Text = ""
        tb_Suchen.Enabled = False
        lbl_Spalte_Sortierung.Text = "suchen in Spalte"
        Spalte_Grid_erwerber = 1
        btn_Datumsantrag_komplett_löschen.Visible = False
        btn_Antrag_als_erstattet_setzen.Visible = False
        Grid_Rechnungen_füllen()
        Spalten_Rechnungen_setzen()
        btn_Reset_Grid_Rechnungen.BackColor = Color.Silver
        btn_Reset_Grid_Rechnungen.Enabled = False
    End Sub

#End Region

#Region "Datensatz"

    ''' <summary>
    ''' Zeigt Rechnungen(DS) in grp_Rechnungen. Die Prozentsätze der Person stehen danach vorn in den
    ''' Texten der beiden "setzen"-Knöpfe, von wo die Erstattungsberechnung sie mit Val liest.
    ''' </summary>
    Public Sub Datensatz_setzen(ByVal DS As Integer)
        ' Slot 0 is Nothing in each of the three control arrays, so index n lines up with
        ' tb_Rezept n and Rezept_Einzelsumme(n).
        Dim tbRezept() As TextBox = {Nothing, tb_Rezept1, tb_Rezept2, tb_Rezept3, tb_Rezept4, tb_Rezept5, tb_Rezept6, tb_Rezept7, tb_Rezept8, tb_Rezept9, tb_Rezept10, tb_Rezept11, tb_Rezept12}
        Dim chkBeihilfefähig() As CheckBox = {Nothing, chk_beihilfefähig1, chk_beihilfefähig2, chk_beihilfefähig3, chk_beihilfefähig4, chk_beihilfefähig5, chk_beihilfefähig6, chk_beihilfefähig7, chk_beihilfefähig8, chk_beihilfefähig9, chk_beihilfefähig10, chk_beihilfefähig11, chk_beihilfefähig12}
        Dim chkZuzahlungbefreit() As CheckBox = {Nothing, chk_RepZuzahlungbefreit1, chk_RepZuzahlungbefreit2, chk_RepZuzahlungbefreit3, chk_RepZuzahlungbefreit4, chk_RepZuzahlungbefreit5, chk_RepZuzahlungbefreit6, chk_RepZuzahlungbefreit7, chk_repZuzahlungbefreit8, chk_repZuzahlungbefreit9, chk_repZuzahlungbefreit10, chk_repZuzahlungbefreit11, chk_repZuzahlungbefreit12}

        flag_neu = False
        ' Loads the person's settings for this record. The percentages and flag_Beihilfe used
        ' further down are read after this call, so it must come first.
        ClassProgs.Einzel_Einstellung_Person_laden(DS)

        With Rechnungen(DS)
            grp_Rechnungen.Text = "DS: " & DS & " Rechnung von " & .ReGeber & " vom " & .dtReDatum.ToShortDateString & " für " & .RePatient
            grp_Rechnungen.Visible = True

            ' Rezepte zuerst, weil die Kontrollkästchen unten die Summe neu rechnen lassen
            For n = 1 To maxEinzelSummenRezept
                ' Resetting before the file is read means a record without a recipe file, or one
                ' that is not of type R/RP, shows twelve empty slots. It also keeps values from
                ' the previously shown record from carrying over.
                Rezept_Einzelsumme(n) = 0
                Rezept_beihilfefähig(n) = True
                Rezept_Zuzahlungbefreit(n) = False
            Next
            ' The file name is built from the record index. For example, DS 7 reads PfadRezepte &
            ' "Rezept_7.txt".
            If (.ReTypBeihilfe = "R" Or .ReTypBeihilfe = "RP") And File.Exists(ProgVariablen.PfadRezepte & "Rezept_" & DS & ".txt") Then
                Dim STR_Reader As StreamReader = Nothing
                Try
                    ' The file holds three lines per slot (sum, beihilfefähig, zuzahlungbefreit),
                    ' 36 lines in all, in the same order that Datensatz_speichern writes them.
                    ' CDbl and CBool parse them with the current culture.
                    STR_Reader = My.Computer.FileSystem.OpenTextFileReader(ProgVariablen.PfadRezepte & "Rezept_" & DS & ".txt", System.Text.Encoding.Default)
                    For n = 1 To maxEinzelSummenRezept
                        Rezept_Einzelsumme(n) = CDbl(STR_Reader.ReadLine())
                        Rezept_beihilfefähig(n) = CBool(STR_Reader.ReadLine())
                        Rezept_Zuzahlungbefreit(n) = CBool(STR_Reader.ReadLine())
                    Next
                Catch ex As Exception
                    ' If a line fails to parse, the slots read so far keep their file values and
                    ' the rest keep the defaults set above.
                    Beep()
                    MsgBox("Die Rezeptsummen dieser Rechnung können nicht gelesen werden." & lf2 & ex.Message, MsgBoxStyle.Exclamation, strPI)
                Finally
                    If STR_Reader IsNot Nothing Then STR_Reader.Close()
                End Try
            End If
            For n = 1 To maxEinzelSummenRezept
                ' A sum of zero or below shows as an empty box rather than 0,00 €.
                If Rezept_Einzelsumme(n) > 0 Then tbRezept(n).Text = Rezept_Einzelsumme(n).ToString("C") Else tbRezept(n).Text = ""
                chkBeihilfefähig(n).Checked = Rezept_beihilfefähig(n)
                chkZuzahlungbefreit(n).Checked = Rezept_Zuzahlungbefreit(n)
            Next
            grp_Rezeptsummen.Visible = (.ReTypBeihilfe = "R" Or .ReTypBeihilfe = "RP")

            ' DateTimePicker rejects Date.MinValue, which is what an empty date holds, so a picker
            ' is only set when a date exists. The same guard applies to the due and paid dates
            ' below.
            If .dtReDatum <> Nothing Then dtp_Rechnungsdatum.Value = .dtReDatum
            tb_Behandlungsjahr.Text = .ReJahr
            tb_Re_Nummer.Text = .ReNummer
            cbo_von.Text = .ReGeber
            cbo_Patient.Text = .RePatient
            tb_Re_PatNr.Text = .RePatNr
            tb_Re_Bemerkung.Text = .ReBemerkung
            ' These amounts are shown in currency format. Datensatz_speichern parses them back
            ' with IsNumeric and CDbl.
            tb_ReSumme.Text = .dblReSumme.ToString("C")
            tb_Selbstbehalt.Text = .dblBeihilfe_Selbstbehalt.ToString("C")
            lbl_Leistungsart_Beihilfe.Text = .ReTypBeihilfe
            lbl_Leistungsart_Vers.Text = .ReTypVers

            chk_fällig_am.Checked = .dtRefälligam <> Nothing
            If .dtRefälligam <> Nothing Then dtp_fällig_am.Value = .dtRefälligam
            chk_bezahlt.Checked = .dtReBezahltam <> Nothing
            If .dtReBezahltam <> Nothing Then dtp_bezahlt_am.Value = .dtReBezahltam
            chk_markieren.Checked = .flag_Marker
            chk_im_Archiv.Checked = .flag_Archiv
            chk_Beihilfe_nicht_erstattungsfähig.Checked = .flag_Beihilfe_nichterstattungsfähig
            chk_Vers_nicht_erstattungsfähig.Checked = .flag_Vers_nichterstattungsfähig

            ' Beihilfe
            If .dtBeihilfe_beantragt_am <> Nothing Then lbl_bei_Beihilfe_beantragt.Text = .dtBeihilfe_beantragt_am.ToShortDateString Else lbl_bei_Beihilfe_beantragt.Text = ""
            tb_ID_Beihilfe.Text = .ID_Nr_Beihilfe
            tb_von_Beihilfe_erstattet.Text = .dblBeihilfe_erst_Summe.ToString("C")
            tb_von_anderer_Seite_erstattet.Text = .dblErstattung_von_anderer_Seite.ToString("C")
            ' This shows the stored value. For R/RP, SummeRezept_addieren overwrites the label
            ' with the newly computed sum.
            lbl_Beihilfefähig.Text = "beihilfefähig:" & vbLf & .dblBeihilfe_erstattungsfähig.ToString("C")
            btn_Summe_Erst_Beihilfe_setzen.Text = Prozentsatz_Beihilfe & " % Beihilfe setzen"
            lbl_Beihilfe_Festbetrag_Abzug.Text = "Festbetrag Abzug: " & Kundendaten.dblFestbetrag_Abschlag_Beihilfe.ToString("C")
            ' The label is shown only when either Festbetrag variant is switched on in
            ' Kundendaten.
            lbl_Beihilfe_Festbetrag_Abzug.Visible = Kundendaten.flag_Festbetrag_Abschlag_Beihilfe_vorgelagert Or Kundendaten.flag_Festbetrag_Abschlag_Beihilfe_nachgelagert
            ' flag_Beihilfe: Patient ist beihilfeberechtigt (Einzel_Einstellung_Person_laden)
            grp_Beihilfe.Visible = flag_Beihilfe And Not .flag_Beihilfe_nichterstattungsfähig

            ' Versicherung
            If .dtVers_beantragt_am <> Nothing Then lbl_bei_Vers_beantragt.Text = .dtVers_beantragt_am.ToShortDateString Else lbl_bei_Vers_beantragt.Text = ""
            tb_ID_Vers.Text = .ID_Nr_Vers
            tb_von_Vers_erstattet.Text = .dblVers_erst_Summe.ToString("C")
            btn_Summe_Erst_Vers_setzen.Text = Prozentsatz_Vers & " % Vers setzen"
            ' Unlike the Beihilfe group, this group does not depend on flag_Beihilfe. Only the
            ' record's own non-erstattungsfähig flag hides it.
            grp_Versicherung.Visible = Not .flag_Vers_nichterstattungsfähig

            lbl_Scanverknüpfung.Text = .ReScanLink
            ' The label only shortens the display. A link containing PfadScans shows with that
            ' part replaced by "...\", while the full link stays in ReScanLink.
            If .ReScanLink <> "" And ProgVariablen.PfadScans <> "" Then
                ' Contains is used rather than StartsWith, so Replace swaps every occurrence of
                ' PfadScans in the link.
                If .ReScanLink.Contains(ProgVariablen.PfadScans) Then
                    lbl_Scanverknüpfung.Text = .ReScanLink.Replace(ProgVariablen.PfadScans, "...\")
                End If
            End If

            ' Termin nur für eine fällige, noch nicht bezahlte Rechnung
            btn_Outlook.Visible = chk_fällig_am.Checked And Not chk_bezahlt.Checked
            ' The Google button always follows the visibility of the Outlook button.
            btn_Google.Visible = btn_Outlook.Visible

            ' Beleg in der Kostenverwaltung?
            btn_zur_Verwaltung.BackColor = Color.SeaShell
            ' The button is first set to its "add" state. The loop below switches it to "delete"
            ' only when a matching cost entry is found.
            btn_zur_Verwaltung.Image = My.Resources.Resources.dateiSpeichern
            btn_zur_Verwaltung.Text = "Beleg in die Kosten-" & vbCrLf & "verwaltung aufnehmen"
            If .flag_inKosten Then
                For iZ = 0 To maxKosten
                    ' Entries whose strBelegNr is "|" are skipped. Source 1 matches on DS_Quelle =
                    ' DS. Source 0 matches on a receipt number built from the user and the index;
                    ' for example, user 2 and DS 15 give "2-F-15" or "2-R-15".
                    If Kosten(iZ).strBelegNr <> "|" AndAlso ((Kosten(iZ).byQuelle = 1 AndAlso Kosten(iZ).DS_Quelle = DS) OrElse
                        (Kosten(iZ).byQuelle = 0 AndAlso (Kosten(iZ).strBelegNr = byNutzer_im_Programm & "-F-" & DS OrElse Kosten(iZ).strBelegNr = byNutzer_im_Programm & "-R-" & DS))) Then
                        ' Only the first match is used, and DSKosten keeps its index for a later
                        ' deletion. If flag_inKosten is set but nothing matches, the button stays
                        ' in the add state and DSKosten is left unchanged.
                        DSKosten = iZ
                        btn_zur_Verwaltung.Image = My.Resources.löschen48
                        btn_zur_Verwaltung.Text = "Beleg " & vbLf & Kosten(iZ).strBelegNr & vbLf & " aus der Verwaltung löschen"
                        btn_zur_Verwaltung.BackColor = Color.LightSalmon
                        Exit For
                    End If
                Next
            End If
        End With

        ' These buttons put the form into editing mode for an existing record, as opposed to the
        ' new-entry buttons that are hidden here.
        btn_Rechnung_speichern.Visible = True
        btn_DatensatzLöschen.Visible = True
        btn_neueRechnung.Visible = False
        btn_Neueingabe_abbrechen.Visible = False
        ' zuletzt, weil die Änderungen oben den Knopf auf "ungespeichert" färben
        btn_Rechnung_speichern.BackColor = Color.SeaShell
    End Sub

    ''' <summary>
    ''' Übernimmt die Eingaben in Rechnungen(DS), speichert Rechnungen und Rezeptsummen und füllt die
    ''' Tabelle neu. Ohne Rückfrage (auch im Erstattungsmodus).
    ''' </summary>
    Sub Datensatz_speichern(ByVal DS As Integer)
        With Rechnungen(DS)
            .intDSNr = DS
            ' .Date drops the time of day from the picker, so stored dates compare equal by day.
            .dtReDatum = dtp_Rechnungsdatum.Value.Date
            .ReNummer = tb_Re_Nummer.Text
            .ReGeber = cbo_von.Text
            .RePatient = cbo_Patient.Text
            .RePatNr = tb_Re_PatNr.Text
            .ReBemerkung = tb_Re_Bemerkung.Text
            .ReTypBeihilfe = lbl_Leistungsart_Beihilfe.Text
            .ReTypVers = lbl_Leistungsart_Vers.Text
            ' der Link selbst steht schon in der Rechnung, das Label zeigt ihn nur gekürzt
            If lbl_Scanverknüpfung.Text = "" Then .ReScanLink = ""
            ' A field that is not numeric leaves the stored amount unchanged instead of setting it
            ' to 0. An emptied field therefore keeps the old value.
            If IsNumeric(tb_ReSumme.Text) Then .dblReSumme = CDbl(tb_ReSumme.Text)
            If IsNumeric(tb_Selbstbehalt.Text) Then .dblBeihilfe_Selbstbehalt = CDbl(tb_Selbstbehalt.Text)
            If IsNumeric(tb_von_anderer_Seite_erstattet.Text) Then .dblErstattung_von_anderer_Seite = CDbl(tb_von_anderer_Seite_erstattet.Text)
            If IsNumeric(tb_von_Beihilfe_erstattet.Text) Then .dblBeihilfe_erst_Summe = CDbl(tb_von_Beihilfe_erstattet.Text)
            If IsNumeric(tb_von_Vers_erstattet.Text) Then .dblVers_erst_Summe = CDbl(tb_von_Vers_erstattet.Text)
            .ID_Nr_Beihilfe = tb_ID_Beihilfe.Text
            .ID_Nr_Vers = tb_ID_Vers.Text
            ' An unchecked box stores Nothing (Date.MinValue). The grid and Datensatz_setzen treat
            ' that as "no date".
            If chk_fällig_am.Checked Then .dtRefälligam = dtp_fällig_am.Value.Date Else .dtRefälligam = Nothing
            If chk_bezahlt.Checked Then .dtReBezahltam = dtp_bezahlt_am.Value.Date Else .dtReBezahltam = Nothing
            .flag_Marker = chk_markieren.Checked
            .flag_Archiv = chk_im_Archiv.Checked
            .flag_Beihilfe_nichterstattungsfähig = chk_Beihilfe_nicht_erstattungsfähig.Checked
            .flag_Vers_nichterstattungsfähig = chk_Vers_nicht_erstattungsfähig.Checked
            ' If the year field is not numeric, the year falls back to the invoice date's year.
            If IsNumeric(tb_Behandlungsjahr.Text) Then .ReJahr = CInt(tb_Behandlungsjahr.Text) Else .ReJahr = .dtReDatum.Year

            ' For ordinary invoices the beihilfefähig amount is the total minus the Selbstbehalt;
            ' for example, 200 € with 20 € Selbstbehalt gives 180 €. Recipe invoices get the
            ' per-recipe calculation instead.
            If .flag_Beihilfe_nichterstattungsfähig Then
                .dblBeihilfe_erstattungsfähig = 0
            ElseIf .ReTypBeihilfe = "R" Or .ReTypBeihilfe = "RP" Then
                ' This uses the Rezept arrays as they currently stand and also rewrites
                ' lbl_Beihilfefähig.
                SummeRezept_addieren()
            Else
                .dblBeihilfe_erstattungsfähig = .dblReSumme - .dblBeihilfe_Selbstbehalt
            End If
            ' The percentage is rounded with CInt, which uses banker's rounding: 150 € of 200 €
            ' gives 75, and 62.5 gives 62. A total of 0 skips the line and keeps the old
            ' percentage.
            If .dblReSumme <> 0 Then .intProzentVers = CInt(.dblVers_erst_Summe * 100 / .dblReSumme)
            ' The difference is the sum of all three reimbursements minus the invoice total. For
            ' example, 10 + 90 + 80 − 200 = −20, so a negative value is the part not yet covered.
            .dblDifferenz_Summe = .dblErstattung_von_anderer_Seite + .dblBeihilfe_erst_Summe + .dblVers_erst_Summe - .dblReSumme

            If .ReTypBeihilfe = "R" Or .ReTypBeihilfe = "RP" Then
                Dim fileOUT As StreamWriter = Nothing
                Try
                    ' Passing False overwrites the file. The 36 lines are written in the order
                    ' that Datensatz_setzen reads them.
                    fileOUT = My.Computer.FileSystem.OpenTextFileWriter(ProgVariablen.PfadRezepte & "Rezept_" & DS & ".txt", False, System.Text.Encoding.Default)
                    For n = 1 To maxEinzelSummenRezept
                        fileOUT.WriteLine(Rezept_Einzelsumme(n))
                        fileOUT.WriteLine(Rezept_beihilfefähig(n))
                        fileOUT.WriteLine(Rezept_Zuzahlungbefreit(n))
                    Next
                    fileOUT.Close()
                Catch ex As Exception
                    If fileOUT IsNot Nothing Then fileOUT.Close()
                    Beep()
                    MsgBox("Die Rezeptsummen können nicht gespeichert werden." & lf2 & ex.Message, MsgBoxStyle.Exclamation, strPI)
                End Try
            End If
        End With

        ' The invoice list is saved after the recipe file. The grid is then refilled so that its
        ' totals include the changed record.
        ClassProgs.Rechnungen_speichern()
        btn_Rechnung_speichern.BackColor = Color.SeaShell
        Grid_Rechnungen_füllen()
    End Sub

    ''' <summary>
    ''' Prüft die Pflichtangaben einer Rechnung: Rechnungsgeber, Summe, Patient und Leistungsart.
    ''' </summary>
    Public Function funcRechnung_prüfen() As Boolean
        ' Collects every missing item first so that a single message lists all of them. For
        ' example, an empty patient and a sum of "0" give two lines.
        Dim strFehlt As String = ""
        If Trim(cbo_von.Text) = "" Then strFehlt = strFehlt & "- Rechnungsgeber" & lf
        ' The ElseIf ensures CDbl is only reached for text that IsNumeric accepts. Non-numeric
        ' text and amounts of zero or below produce the same entry.
        If Not IsNumeric(tb_ReSumme.Text) Then
            strFehlt = strFehlt & "- Rechnungssumme" & lf
        ElseIf CDbl(tb_ReSumme.Text) <= 0 Then
            strFehlt = strFehlt & "- Rechnungssumme" & lf
        End If
        If Trim(cbo_Patient.Text) = "" Then strFehlt = strFehlt & "- Patient" & lf
        If Trim(lbl_Leistungsart_Beihilfe.Text) = "" Then strFehlt = strFehlt & "- Leistungsart" & lf
        If strFehlt <> "" Then
            Beep()
            MsgBox("Bei der Rechnung fehlt noch:" & lf2 & strFehlt, MsgBoxStyle.Exclamation, strPI)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Leert die Rechnung xds. Ohne Rechnungsdatum gilt der Platz als frei, er wird nicht mehr
    ''' angezeigt und von einer neuen Rechnung wieder belegt. Nothing für ein Date ist Date.MinValue.
    ''' </summary>
    Public Sub Rechnung_Default_setzen(ByVal xds As Integer)
        ' The fields are reset to zeros, empty strings, Nothing dates and False, so a slot that is
        ' reused for a new invoice starts out empty.
        With Rechnungen(xds)
            .dtReDatum = Nothing
            .dtReBezahltam = Nothing
            .dtBeihilfe_beantragt_am = Nothing
            .dtVers_beantragt_am = Nothing
            .dtRefälligam = Nothing
            .ReNummer = ""
            .ReGeber = ""
            .RePatient = ""
            .ReTypBeihilfe = ""
            .ReTypVers = ""
            .ReScanLink = ""
            .ReBemerkung = ""
            .RePatNr = ""
            .ID_Nr_Beihilfe = ""
            .ID_Nr_Vers = ""
            .dblReSumme = 0
            .dblBeihilfe_erst_Summe = 0
            .dblBeihilfe_erstattungsfähig = 0
            .dblBeihilfe_Selbstbehalt = 0
            .dblVers_erst_Summe = 0
            .dblDifferenz_Summe = 0
            .dblErstattung_von_anderer_Seite = 0
            .byPatientengruppe = 0
            .flag_Beihilfe_einreichen = False
            .flag_Beihilfe_nichterstattungsfähig = False
            .flag_Vers_einreichen = False
            .flag_Vers_nichterstattungsfähig = False
            .flag_Archiv = False
            .flag_Marker = False
            .flag_Zuzahlungsbefreit = False
            .flag_inKosten = False
            .flag_Beihilfe_direkt_eingegeben = False
            .intProzentBeihilfe = 0
            .intProzentVers = 0
            .ReJahr = 0
        End With
    End Sub

    ''' <summary>
    ''' Beihilfefähige Summe einer Rezeptrechnung ("R"/"RP") aus Rezept_Einzelsumme (1 bis 12), die
    ''' die Felder tb_Rezept und die Kontrollkästchen setzen. Vor dem Prozentsatz wird je nicht
    ''' zuzahlungsbefreitem Rezept abgezogen: der Festbetrag (vorgelagert) oder 10 %, mindestens
    ''' 5 €, höchstens 10 € (Prozentabzug). Der nachgelagerte Festbetrag geht erst von der Erstattung
    ''' ab (Beihilfe_erstattung_berechnen). Dann der Selbstbehalt.
    ''' </summary>
    Private Sub SummeRezept_addieren()
        ' dblSumme starts at 0, as VB initialises locals, and collects the amount per recipe after
        ' the deduction.
        Dim dblSumme, dblAbzug As Double
        With Rechnungen(DS)
            If Not (.ReTypBeihilfe = "R" Or .ReTypBeihilfe = "RP") Then Exit Sub
            For n = 1 To maxEinzelSummenRezept
                ' Empty slots and slots not marked beihilfefähig add nothing.
                If Rezept_Einzelsumme(n) > 0 AndAlso Rezept_beihilfefähig(n) Then
                    dblAbzug = 0
                    If Not Rezept_Zuzahlungbefreit(n) Then
                        If Kundendaten.flag_Festbetrag_Abschlag_Beihilfe_vorgelagert Then dblAbzug = Kundendaten.dblFestbetrag_Abschlag_Beihilfe
                        ' If both settings are on, this assignment comes second and replaces the
                        ' Festbetrag. For example: 30 € gives 10 % = 3, raised to 5, leaving 25;
                        ' 60 € gives 6, leaving 54; 150 € gives 15, capped at 10, leaving 140.
                        If Kundendaten.flag_Beihilfe_Prozenzabzug Then dblAbzug = Math.Min(10, Math.Max(5, Rezept_Einzelsumme(n) / 10))
                    End If
                    ' Ein Rezept unter dem Abzug zählt mit 0
                    If Rezept_Einzelsumme(n) > dblAbzug Then dblSumme += Rezept_Einzelsumme(n) - dblAbzug
                End If
            Next
            ' The Selbstbehalt is subtracted once from the total, not per recipe, and the result
            ' can go negative. For example, 20 € of recipes with a 30 € Selbstbehalt gives −10 €.
            .dblBeihilfe_erstattungsfähig = dblSumme - .dblBeihilfe_Selbstbehalt
            lbl_Beihilfefähig.Text = "beihilfefähig:" & vbLf & .dblBeihilfe_erstattungsfähig.ToString("C")
        End With
    End Sub

#End Region

#Region "Einreichungen"

    ''' <summary>
    ''' Listet die einzureichenden Rechnungen: bei der Beihilfe (flag_Einreichungen_Beihilfe) die der
    ''' beihilfeberechtigten Personen, sonst die für die Versicherung der Person byPKVfür. Füllt dazu
    ''' die Belegnummern je Personengruppe, die Summe und die erwartete Erstattung für die Ausdrucke.
    ''' </summary>
    Sub Grid_Einreichungen_füllen()
        ' Pflegeleistungen (Berlin und Saarland haben eigene Pflegeformulare)
        Dim strPflege() As String = {"vP", "aP", "pP", "pH"}
        ' flag_anzeigen is recomputed for each record. It decides the grid row, the group list and
        ' whether the amount counts toward both sums.
        Dim flag_anzeigen As Boolean
        Dim intProzent As Integer
        Dim dblSumme As Double
        Dim strBezahlt As String

        ' The grid, the three group lists and the expected sum are cleared so that each call
        ' starts from scratch. dblSumme is local and starts at 0.
        DaGr_Einreichungen.Rows.Clear()
        listPosAntragsteller.Clear()
        listPosEhegatte.Clear()
        listPosKinder.Clear()
        dblSumme_erwartet = 0

        For i = 0 To maxAlleRechnungen
            With Rechnungen(i)
                ' Empty slots and archived invoices are never submitted.
                If .dtReDatum <> Nothing And Not .flag_Archiv Then
                    ' Loads the settings of each record's person. flag_Beihilfe, the percentages,
                    ' by_PKV_bei and flag_Kind_gefunden are read after this call.
                    ClassProgs.Einzel_Einstellung_Person_laden(i)
                    If flag_Einreichungen_Beihilfe Then
                        flag_anzeigen = .flag_Beihilfe_einreichen And Not .flag_Beihilfe_nichterstattungsfähig And flag_Beihilfe
                        If Kundendaten.Beihilfebereich = 4 Or Kundendaten.Beihilfebereich = 26 Then
                            ' Either Pflege checkbox switches the list to Pflege types only; with
                            ' both unchecked, only non-Pflege types are shown. For example, "aP"
                            ' with both boxes unchecked gives True <> False, so the record is
                            ' hidden.
                            If (Array.IndexOf(strPflege, .ReTypBeihilfe) >= 0) <> (chk_Berlin_Pflege_Einreichungen.Checked Or chk_beihilfe_SL_Pflege.Checked) Then flag_anzeigen = False
                        End If
                        intProzent = Prozentsatz_Beihilfe
                    Else
                        flag_anzeigen = .flag_Vers_einreichen And Not .flag_Vers_nichterstattungsfähig
                        ' by_PKV_bei: 0 beim Antragsteller versichert, 1 beim Ehegatten, 2 eigene PKV
                        Select Case byPKVfür
                            Case 0
                                If by_PKV_bei <> 0 Then flag_anzeigen = False
                            Case 7
                                If Not ((.byPatientengruppe = 1 And by_PKV_bei <> 0) Or (.byPatientengruppe = 2 And by_PKV_bei = 1)) Then flag_anzeigen = False
                            Case Else
                                If Not flag_Kind_gefunden Then flag_anzeigen = False
                        End Select
                        intProzent = Prozentsatz_Vers
                    End If

                    If flag_anzeigen Then
                        strBezahlt = ""
                        If .dtReBezahltam <> Nothing Then strBezahlt = .dtReBezahltam.ToShortDateString
                        ' The amount goes into the row as currency text, not as a number. The
                        ' percentage is the one for this record's person.
                        DaGr_Einreichungen.Rows.Add(i, .dtReDatum, .ReNummer, .ReGeber, .RePatient, .ReTypBeihilfe, strBezahlt, .dblReSumme.ToString("C"), intProzent)
                        ' Group 0 goes to the applicant list and 1 to the spouse list; every other
                        ' value goes to the children list.
                        Select Case .byPatientengruppe
                            Case 0
                                listPosAntragsteller.Add(i)
                            Case 1
                                listPosEhegatte.Add(i)
                            Case Else
                                listPosKinder.Add(i)
                        End Select
                        dblSumme += .dblReSumme
                        If flag_Einreichungen_Beihilfe Then
                            ' Beihilfe expects the beihilfefähig amount times the percentage; for
                            ' example, 180 € at 70 % gives 126 €. The insurance expects the
                            ' invoice total times its percentage; for example, 200 € at 80 % gives
                            ' 160 €.
                            dblSumme_erwartet += .dblBeihilfe_erstattungsfähig / 100 * intProzent
                        Else
                            dblSumme_erwartet += .dblReSumme / 100 * intProzent
                        End If
                    End If
                End If
            End With
        Next

        ' This is set in insurance mode as well, to the same total shown in lbl_Summe.
        dblBeihilfe_GesamtSumme_Einreichungen = dblSumme
        lbl_Summe.Text = dblSumme.ToString("N2")
        lbl_Summe_erwartet.Text = dblSumme_erwartet.ToString("N2")
        DaGr_Einreichungen.ClearSelection()
    End Sub

    ''' <summary>
    ''' Einreichung bei der Versicherung der gewählten Person: strVersicherung, VN_* und byPKVfür sind
    ''' vom Personenknopf gesetzt.
    ''' </summary>
    Private Sub Einreichung_setzen_PKV()
        ' Grid_Einreichungen_füllen reads this flag, so it must be set before the grid is filled
        ' at the end.
        flag_Einreichungen_Beihilfe = False
        strAbsenderzeile = VN_Vorname & " " & VN_Name & ", " & VN_Weg & ", " & VN_Ort

        ' The button shows the insurer's name. The Select below enables it only for the names
        ' listed there.
        btn_Formular_Versicherung.Text = strVersicherung
        ' nur Versicherungen mit eigenem Formular (Druck_einleiten_Versicherung)
        Select Case strVersicherung
            Case "Barmer Ersatzkasse", "SDK", "Continentale", "Hallesche PKV", "PBeaK", "AXA", "Allianz", "Barmenia", "Union Krankenversicherung",
                 "Bayerische Beamtenkrankenkasse", "DBV Krankenversicherung", "Debeka", "HUK", "Deutscher Ring", "Nürnberger", "DKV",
                 "Landeskrankenhilfe", "Central", "uniVersa", "Signal-Iduna", "Münchner-Verein", "KV der Bundesbahnbeamten", "Generali",
                 "Inter Krankenversicherung"
                btn_Formular_Versicherung.Enabled = True
            Case Else
                btn_Formular_Versicherung.Enabled = False
        End Select

        ' Eintragungen für das Formular der Versicherung
        For Each grp As Control In grp_Versicherungen.Controls
            If grp.Name.StartsWith("grp_Eintragungen_Formular") Then grp.Visible = False
        Next
        Select Case strVersicherung
            Case "AXA", "Union Krankenversicherung", "Landeskrankenhilfe", "DBV Krankenversicherung", "Nürnberger", "uniVersa"
                grp_Eintragungen_Formulare.Visible = True
            Case "Bayerische Beamtenkrankenkasse"
                grp_Eintragungen_Formulare.Visible = True
                grp_Eintragungen_Formular_BKK.Visible = True
            Case "Deutscher Ring"
                grp_Eintragungen_Formulare.Visible = True
                grp_Eintragungen_Formular_DR.Visible = True
            Case "HUK"
                grp_Eintragungen_Formulare.Visible = True
                grp_Eintragungen_Formular_HUK.Visible = True
            Case "Debeka"
                grp_Eintragungen_Formulare.Visible = True
                grp_Eintragungen_Formular_Debeka.Visible = True
            Case "DKV"
                grp_Eintragungen_Formular_DKV.Visible = True
            Case "Inter Krankenversicherung"
                grp_Eintragungen_Formular_Inter.Visible = True
            Case "Continentale"
                grp_Eintragungen_Formular_Continentale.Visible = True
            Case "Generali"
                grp_Eintragungen_Formular_Generali.Visible = True
            Case "Allianz"
                grp_Eintragungen_Formular_Allianz.Visible = True
            Case "Gothaer"
                grp_Eintragungen_Formular_Gothaer.Visible = True
            Case "OttoNova"
                grp_Eintragungen_Formular_OttoNova.Visible = True
            Case "KV der Bundesbahnbeamten"
                grp_Eintragungen_Formular_KVB.Visible = True
            Case "Barmenia"
                grp_Eintragungen_Formular_Barmenia.Visible = True
            Case "Signal-Iduna"
                grp_Eintragungen_Formular_Signal_Iduna.Visible = True
            Case "Central"
                grp_Eintragungen_Formular_Central.Visible = True
            Case "PBeaK"
                grp_Eintragungen_Formular_PBeak.Visible = True
        End Select
        ' Debeka, DKV und BKK: Rechnungen wie bei der Beihilfe, aber mit eigenem Formular
        flag_Versicherung_mit_Formular = (strVersicherung = "Debeka" Or strVersicherung = "DKV" Or strVersicherung = "Bayerische Beamtenkrankenkasse")

        ' The grid is filled last, once the mode flag and flag_Versicherung_mit_Formular have been
        ' set.
        grp_Versicherungen.Visible = True
        Grid_Einreichungen_füllen()
    End Sub

    ''' <summary>
    ''' Leistungsarten (Index) der Versicherung strVersicherung aus
    ''' Daten_allgemein\Leistungsart_Versicherung.txt. Ohne diese Datei hat die Versicherung keine
    ''' Indexierung. Läuft auch beim Drucken, deshalb ohne Meldung.
    ''' </summary>
    Private Sub Versicherung_Index_setzen()
        ' The file name comes from the insurer's name; for example, "HUK" reads
        ' Leistungsart_HUK.txt.
        Dim strDatei As String = ProgVariablen.PfadDaten_allgemein & "Leistungsart_" & strVersicherung & ".txt"
        lst_Leistungsart_Vers.Items.Clear()
        ' A missing file sets the flag, and the list stays empty.
        flag_Vers_kein_Index = Not File.Exists(strDatei)
        If Not flag_Vers_kein_Index Then
            Dim STR_Reader As StreamReader = Nothing
            Try
                STR_Reader = My.Computer.FileSystem.OpenTextFileReader(strDatei, System.Text.Encoding.Default)
                Do While Not STR_Reader.EndOfStream
                    Dim strZeile As String = STR_Reader.ReadLine()
                    ' Blank lines are skipped, so they never become list entries.
                    If strZeile <> "" Then lst_Leistungsart_Vers.Items.Add(strZeile)
                Loop
            Catch ex As Exception
                ' A read error also counts as having no index. Lines added before the error stay
                ' in the list but are hidden along with their group.
                flag_Vers_kein_Index = True
            Finally
                If STR_Reader IsNot Nothing Then STR_Reader.Close()
            End Try
        End If
        ' Exactly one of the two is shown: either the list of Leistungsarten or the note that
        ' there is no index.
        grp_Leistungsart_Versicherung.Visible = Not flag_Vers_kein_Index
        lbl_Versicherung_kein_Index.Visible = flag_Vers_kein_Index
    End Sub

#End Region

End Class
