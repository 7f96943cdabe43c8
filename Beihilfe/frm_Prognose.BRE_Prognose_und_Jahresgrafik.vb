Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frm_Prognose
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prognose BRE für die gewählte Person (rdb_BRE_*) und das gewählte Jahr: rdb_BRE1 = Vorjahr
    ''' (tb_BRE1, tb_Selbstbehalt1), rdb_BRE0 = laufendes Jahr (tb_BRE2, tb_Selbstbehalt2),
    ''' rdb_BRE2 = nächstes Jahr (tb_BRE3, tb_Selbstbehalt3).
    ''' Links: Erstattung bei Einreichen bei der Vers. (Vers.-Anteil - Selbstbehalt) plus Beihilfe.
    ''' Rechts (BRE-Berechnung): nur Beihilfe einreichen und die Beitragsrückerstattung behalten.
    ''' </summary>
    Private Sub Grid_BRE_füllen()
        ' The patient test on each bill uses two texts. The applicant uses only the label
        ' "Antragsteller". The spouse uses the label and also "Name, Vorname". A child uses only
        ' "Nachname, Vorname".
        Dim strPatient As String = "Antragsteller"
        Dim strPatient2 As String = ""
        Dim intProzent_Beihilfe, intProzent_Vers, intJahr As Integer
        Dim dblSumme_Re, dblSumme_beihilfefähig, dblVon_Beihilfe, dblVon_Vers As Double
        Dim dblSelbstbehalt_Beihilfe, dblErstattung_Beihilfe, dblErstattung_Vers, dblErgebnis, dblErgebnis_mit_BRE As Double

        With Kundendaten
            ' Only the spouse and child buttons are tested. If neither of them is checked, the
            ' Else branch uses the applicant's percentages, even when no person button is checked
            ' at all.
            If rdb_BRE_Ehegatte.Checked Then
                strPatient = "Ehegatte"
                strPatient2 = .Ehegatte_Name & ", " & .Ehegatte_Vorname
                intProzent_Beihilfe = .Ehegatte_Erst_Prozent_Beihilfe
                intProzent_Vers = .Ehegatte_Erst_Prozent_Vers
            ElseIf rdb_BRE_Kind1.Checked Then
                strPatient = .Kind1_Nachname & ", " & .Kind1_Vorname
                intProzent_Beihilfe = .Kind1_Erst_Prozent_Beihilfe
                intProzent_Vers = .Kind1_Erst_Prozent_Vers
            ElseIf rdb_BRE_Kind2.Checked Then
                strPatient = .Kind2_Nachname & ", " & .Kind2_Vorname
                intProzent_Beihilfe = .Kind2_Erst_Prozent_Beihilfe
                intProzent_Vers = .Kind2_Erst_Prozent_Vers
            ElseIf rdb_BRE_Kind3.Checked Then
                strPatient = .Kind3_Nachname & ", " & .Kind3_Vorname
                intProzent_Beihilfe = .Kind3_Erst_Prozent_Beihilfe
                intProzent_Vers = .Kind3_Erst_Prozent_Vers
            ElseIf rdb_BRE_Kind4.Checked Then
                strPatient = .Kind4_Nachname & ", " & .Kind4_Vorname
                intProzent_Beihilfe = .Kind4_Erst_Prozent_Beihilfe
                intProzent_Vers = .Kind4_Erst_Prozent_Vers
            ElseIf rdb_BRE_Kind5.Checked Then
                strPatient = .Kind5_Nachname & ", " & .Kind5_Vorname
                intProzent_Beihilfe = .Kind5_Erst_Prozent_Beihilfe
                intProzent_Vers = .Kind5_Erst_Prozent_Vers
            ElseIf rdb_BRE_Kind6.Checked Then
                strPatient = .Kind6_Nachname & ", " & .Kind6_Vorname
                intProzent_Beihilfe = .Kind6_Erst_Prozent_Beihilfe
                intProzent_Vers = .Kind6_Erst_Prozent_Vers
            Else
                intProzent_Beihilfe = .Antragsteller_Erst_Prozent_Beihilfe
                intProzent_Vers = .Antragsteller_Erst_Prozent_Vers
            End If
            ' This copies strPatient when there is no second text. The Or test on each bill then
            ' compares the same value twice, instead of comparing against an empty string that
            ' would match bills with no patient text.
            If strPatient2 = "" Then strPatient2 = strPatient
            ' The aid deductible is a single customer-wide amount, not one per person, and it is
            ' subtracted once from the year's total.
            dblSelbstbehalt_Beihilfe = .dblSelbstbehalt_Beihilfe
        End With

        ' Jahreszeilen: oben Vorjahr, Mitte laufendes Jahr, unten nächstes Jahr
        rdb_BRE1.Text = CStr(Date.Today.Year - 1)
        rdb_BRE0.Text = CStr(Date.Today.Year)
        rdb_BRE2.Text = CStr(Date.Today.Year + 1)
        ' This guarantees a year is chosen, so the Else branch below stands for the current year.
        ' Note the offset: rdb_BRE0 (current year) maps to dbl_BRE2, and rdb_BRE2 (next year) maps
        ' to dbl_BRE3.
        If Not (rdb_BRE1.Checked Or rdb_BRE2.Checked) Then rdb_BRE0.Checked = True
        ' dblBRESumme and dblSelbstbehaltSumme are reloaded on every call. The checkbox tests
        ' further down may set them to 0, and this reload keeps that from carrying into the next
        ' run.
        If rdb_BRE1.Checked Then
            intJahr = Date.Today.Year - 1
            dblBRESumme = dbl_BRE1
            dblSelbstbehaltSumme = dbl_Selbstbehalt1
        ElseIf rdb_BRE2.Checked Then
            intJahr = Date.Today.Year + 1
            dblBRESumme = dbl_BRE3
            dblSelbstbehaltSumme = dbl_Selbstbehalt3
        Else
            intJahr = Date.Today.Year
            dblBRESumme = dbl_BRE2
            dblSelbstbehaltSumme = dbl_Selbstbehalt2
        End If
        ' All three years are written to their boxes, not only the selected year, so they stay
        ' current after rdb_BRE_CheckedChanged loads another person.
        tb_BRE1.Text = dbl_BRE1.ToString("C")
        tb_BRE2.Text = dbl_BRE2.ToString("C")
        tb_BRE3.Text = dbl_BRE3.ToString("C")
        tb_Selbstbehalt1.Text = dbl_Selbstbehalt1.ToString("C")
        tb_Selbstbehalt2.Text = dbl_Selbstbehalt2.ToString("C")
        tb_Selbstbehalt3.Text = dbl_Selbstbehalt3.ToString("C")
        tb_Beihilfe_Selbstbehalt.Text = dblSelbstbehalt_Beihilfe.ToString("C")

        With DaGr_BRE
            .Visible = False
            .Rows.Clear()
            ' The upper bound maxAlleRechnungen is inclusive. Bills from every slot are
            ' considered, archived or not.
            For i As Integer = 0 To maxAlleRechnungen
                With Rechnungen(i)
                    ' Comparing a Date with Nothing tests for the default date, so bills without a
                    ' bill date are skipped. Only the chosen year and person count.
                    If .dtReDatum <> Nothing AndAlso .dtReDatum.Year = intJahr AndAlso
                       (.RePatient = strPatient Or .RePatient = strPatient2) Then
                        ' strBeantragtam is reset for every row, so an earlier row's date is not
                        ' shown for a bill that has none.
                        strBeantragtam = ""
                        If .dtBeihilfe_beantragt_am <> Nothing Then strBeantragtam = .dtBeihilfe_beantragt_am.ToShortDateString
                        Dim intErst_Prozent As Integer = 0
                        ' This is the actual aid rate: 70 refunded on 100 eligible gives 70. The
                        ' guard avoids dividing by zero, and CInt rounds the result.
                        If .dblBeihilfe_erstattungsfähig <> 0 Then intErst_Prozent = CInt(.dblBeihilfe_erst_Summe * 100 / .dblBeihilfe_erstattungsfähig)
                        ' Column 0 holds the index i into Rechnungen. Amounts go in as N2 strings.
                        ' The two contract percentages are the same on every row, because they
                        ' come from the person, not the bill.
                        DaGr_BRE.Rows.Add(i, .dtReDatum.ToShortDateString, .RePatient, .ReGeber, .ReTypVers, .dblReSumme.ToString("N2"),
                                          .dblVers_erst_Summe.ToString("N2"), intProzent_Vers, .dblBeihilfe_erstattungsfähig.ToString("N2"),
                                          .dblBeihilfe_erst_Summe.ToString("N2"), intProzent_Beihilfe, intErst_Prozent,
                                          .dblDifferenz_Summe.ToString("N2"), strBeantragtam)
                        ' Only the rows that were added count toward the totals used below.
                        dblSumme_Re += .dblReSumme
                        dblSumme_beihilfefähig += .dblBeihilfe_erstattungsfähig
                    End If
                End With
            Next
            .ClearSelection()
            .Visible = True
        End With

        ' Einreichen bei der Versicherung: Anteil Vers. abzüglich Selbstbehalt (wenn "mit SB")
        dblVon_Vers = dblSumme_Re * intProzent_Vers / 100
        ' Unchecking "mit SB" only zeroes the working copy, because the stored per-year deductible
        ' is reloaded on each call.
        If Not chk_mit_SB.Checked Then dblSelbstbehaltSumme = 0
        dblErstattung_Vers = dblVon_Vers - dblSelbstbehaltSumme
        ' The hint appears when the insurer share does not exceed the deductible and there are
        ' bills. It is tested before the refund is clamped to 0.
        lbl_Vers_einreichen.Visible = (dblErstattung_Vers <= 0 And dblSumme_Re > 0)
        If dblErstattung_Vers < 0 Then dblErstattung_Vers = 0
        ' Beihilfe: beihilfefähig x Prozentsatz abzüglich Selbstbehalt Beihilfe
        dblVon_Beihilfe = dblSumme_beihilfefähig * intProzent_Beihilfe / 100
        ' The aid refund is clamped at 0 in the same way, so a deductible larger than the aid
        ' share never makes the total worse.
        dblErstattung_Beihilfe = dblVon_Beihilfe - dblSelbstbehalt_Beihilfe
        If dblErstattung_Beihilfe < 0 Then dblErstattung_Beihilfe = 0
        ' A negative result is what the person pays themselves after both refunds.
        dblErgebnis = dblErstattung_Beihilfe + dblErstattung_Vers - dblSumme_Re
        ' ohne Einreichen bei der Vers.: Fehlbetrag, mit BRE (wenn "mit BRE")
        If Not chk_mit_BRE.Checked Then dblBRESumme = 0
        ' Not submitting to the insurer drops the insurer refund but keeps the premium refund.
        ' With a premium refund of 600 in the example, 350 − 1000 + 600 = −50.
        dblErgebnis_mit_BRE = dblErstattung_Beihilfe - dblSumme_Re + dblBRESumme

        lbl_Rechnungsumme.Text = dblSumme_Re.ToString("C")
        lbl_Prozent_von_Vers.Text = intProzent_Vers & " % von Vers."
        lbl_Erstattung_Vers.Text = dblVon_Vers.ToString("C")
        lbl_Selbstbehalt_Vers.Text = dblSelbstbehaltSumme.ToString("C")
        lbl_Summe_von_Vers.Text = dblErstattung_Vers.ToString("C")
        lbl_Summe_beihilfefähig.Text = dblSumme_beihilfefähig.ToString("C")
        lbl_Prozent_von_Beihilfe.Text = intProzent_Beihilfe & " % Beihilfe"
        lbl_Von_Beihilfe.Text = dblVon_Beihilfe.ToString("C")
        lbl_Erstattung_Beihilfe.Text = dblErstattung_Beihilfe.ToString("C")
        lbl_Erstattung_gesamt.Text = (dblErstattung_Beihilfe + dblErstattung_Vers).ToString("C")
        lbl_Ergebnis.Text = dblErgebnis.ToString("C")

        lbl_BRE_Rechnungsumme.Text = dblSumme_Re.ToString("C")
        lbl_BRE_Erstattung_Beihilfe.Text = dblErstattung_Beihilfe.ToString("C")
        lbl_BRE_Summe_ohne_Vers.Text = (dblErstattung_Beihilfe - dblSumme_Re).ToString("C")
        lbl_Ergebnis_mit_BRE.Text = dblErgebnis_mit_BRE.ToString("C")
        ' Not submitting is advised only when it is strictly better, as in −50 against −450. A tie
        ' advises submitting.
        If dblErgebnis_mit_BRE > dblErgebnis Then
            lbl_Einreichen.Text = "nicht bei der Vers. einreichen"
        Else
            lbl_Einreichen.Text = "bei der Vers. einreichen"
        End If
        ' DoEvents lets the updated labels paint before control returns.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Füllt DaGr_Vers mit allen bei der Versicherung eingereichten Rechnungen (auch Archiv) und
    ''' bildet die Summen wie Grid_Vers_Filtern. Erwartet = Re-Summe x Anspruch % der Person.
    ''' </summary>
    Private Sub Grid_Vers_füllen()
        Dim dblErwartet As Double
        Dim intProzent, intErst_Prozent As Integer

        ' These totals, and Anzahl_Positionen, are form-level and shared with Grid_Vers_Filtern
        ' and Summen_Vers_anzeigen, so they must start at zero here.
        dblSumme_Rechnungen_Vers = 0
        dbl_Vers_erwartet_Summe = 0
        dbl_Vers_erstattet = 0
        dbl_Vers_Diff = 0
        intVers_erstattet_Prozent = 0
        Anzahl_Positionen = 0

        With DaGr_Vers
            .Visible = False
            .Rows.Clear()
            Cursor = Cursors.WaitCursor
            For i As Integer = 0 To maxAlleRechnungen
                With Rechnungen(i)
                    ' Every bill with an insurer submission date is listed. Unlike the
                    ' premium-refund grid, there is no year or archive filter here.
                    If .dtVers_beantragt_am <> Nothing Then
                        ' Prozentsatz_Vers is read right after this call for bill i, so each row's
                        ' percentage depends on that call coming first.
                        ClassProgs.Einzel_Einstellung_Person_laden(i)
                        intProzent = Prozentsatz_Vers
                        ' The expected refund is the bill times the person's rate: 200 at 80 %
                        ' expects 160.
                        dblErwartet = .dblReSumme * intProzent / 100
                        intErst_Prozent = 0
                        ' The actual rate is measured against the full bill: 150 refunded on 200
                        ' gives 75. Bills of 0 keep 0.
                        If .dblReSumme <> 0 Then intErst_Prozent = CInt(.dblVers_erst_Summe * 100 / .dblReSumme)
                        ' Raw numbers and dates go in here, not formatted strings.
                        ' Grid_Vers_Filtern reads them back with CDbl, with column 6 as the bill
                        ' sum.
                        DaGr_Vers.Rows.Add(i, .dtVers_beantragt_am, .RePatient, .ReGeber, .dtReDatum, .ReTypVers, .dblReSumme,
                                           dblErwartet, intProzent, .dblVers_erst_Summe, intErst_Prozent,
                                           .dblVers_erst_Summe - dblErwartet, .dtReDatum.Year)
                        Anzahl_Positionen += 1
                        dblSumme_Rechnungen_Vers += .dblReSumme
                        dbl_Vers_erwartet_Summe += dblErwartet
                        dbl_Vers_erstattet += .dblVers_erst_Summe
                        dbl_Vers_Diff += .dblVers_erst_Summe - dblErwartet
                        ' Row percentages are summed here and averaged later by
                        ' Summen_Vers_anzeigen over Anzahl_Positionen.
                        intVers_erstattet_Prozent += intErst_Prozent
                    End If
                End With
            Next
            ' Column 1 is the submission date, so the newest submissions come first.
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Descending)
            .ClearSelection()
            .Visible = True
        End With

        Summen_Vers_anzeigen()
        Cursor = Cursors.Default
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Wie Grafik_zeigen, aber je Jahr statt je Monat und über alle Rechnungen einschließlich Archiv,
    ''' gefiltert nach strGrafikart ("alle", Rolle oder Vorname eines Kindes).
    ''' </summary>
    Private Sub Grafik_alle_Jahre_zeigen()
        ' The range starts and ends at the current year, so that year is always charted even if it
        ' has no bills.
        Dim intErstesJahr As Integer = Date.Today.Year
        Dim intLetztesJahr As Integer = Date.Today.Year

        For i As Integer = 0 To maxAlleRechnungen
            With Rechnungen(i)
                If .dtReDatum <> Nothing Then
                    If .dtReDatum.Year < intErstesJahr Then intErstesJahr = .dtReDatum.Year
                    If .dtReDatum.Year > intLetztesJahr Then intLetztesJahr = .dtReDatum.Year
                End If
            End With
        Next

        ' Each array's upper bound is the year span, giving one slot per year. A span from year Y
        ' to Y+5 gives an upper bound of 5, which means six slots.
        Dim Jahressumme_gesamt(intLetztesJahr - intErstesJahr), Jahressumme_beihilfe(intLetztesJahr - intErstesJahr),
            Jahressumme_versicherung(intLetztesJahr - intErstesJahr), Jahressumme_selbst(intLetztesJahr - intErstesJahr) As Double
        Dim Feldnummer As Integer

        For i As Integer = 0 To maxAlleRechnungen
            With Rechnungen(i)
                ' Archived bills count here, unlike in Grafik_zeigen. The person filter is a
                ' substring match on the patient text.
                If .dtReDatum <> Nothing AndAlso (strGrafikart = "alle" OrElse .RePatient.Contains(strGrafikart)) Then
                    Feldnummer = .dtReDatum.Year - intErstesJahr
                    Jahressumme_gesamt(Feldnummer) += .dblReSumme
                    Jahressumme_beihilfe(Feldnummer) += .dblBeihilfe_erst_Summe
                    Jahressumme_versicherung(Feldnummer) += .dblVers_erst_Summe
                    ' The own share is what neither refund covers, and it can go negative.
                    Jahressumme_selbst(Feldnummer) += (.dblReSumme - .dblBeihilfe_erst_Summe - .dblVers_erst_Summe)
                End If
            End With
        Next

        Dim Seriennamen() As String = {"gesamt", "Beihilfe", "Vers.", "selbst"}
        Dim Farben() As Color = {Color.Red, Color.Green, Color.Blue, Color.Yellow}
        ' A jagged array whose order matches Seriennamen and Farben, so index s picks a series'
        ' name, color and data together.
        Dim Summen()() As Double = {Jahressumme_gesamt, Jahressumme_beihilfe, Jahressumme_versicherung, Jahressumme_selbst}

        With Chart
            .Visible = False
            ' After both clears, the new area is ChartAreas(0) and the series indexes 0 to 3 equal
            ' s.
            .ChartAreas.Clear()
            .Series.Clear()
            Dim ChartArea1 As New ChartArea
            .ChartAreas.Add(ChartArea1)
            .Titles.Clear()
            .Titles.Add(strGrafikart & " - " & strDiagrammtitel)
            .ChartAreas(0).AxisY.LabelStyle.Font = New Font("Arial", 8)
            .ChartAreas(0).AxisX.LabelStyle.Font = New Font("Arial", 8)
            .ChartAreas(0).AxisX.Interval = 1

            For s As Integer = 0 To 3
                .Series.Add(New Series(Seriennamen(s)))
                For j As Integer = 0 To intLetztesJahr - intErstesJahr
                    ' The X values are year strings, so a year with no bills still shows as zero
                    ' columns.
                    .Series(s).Points.AddXY(CStr(intErstesJahr + j), Summen(s)(j))
                Next
                .Series(s).Color = Farben(s)
                .Series(s).BorderWidth = 1
                .Series(s).BorderColor = Color.Black
                .Series(s).ChartType = SeriesChartType.Column
            Next
            .Visible = True
        End With

        grp_Grafik.Visible = True
    End Sub

    ''' <summary>
    ''' A numeric Hilfe string opens that topic ID in the help file. Any other string is looked up
    ''' in the keyword index.
    ''' </summary>
    Private Sub Hilfe_anzeigen(Hilfe As String)
        Beep()
        If IsNumeric(Hilfe) Then
            System.Windows.Forms.Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, Hilfe)
        Else
            System.Windows.Forms.Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.KeywordIndex, Hilfe)
        End If
    End Sub

End Class
