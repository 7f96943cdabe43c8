' Builds a monthly cost chart for the forecast form and handles the entry of per-person BRE and
' Selbstbehalt amounts. Grafik_zeigen adds up invoices by calendar month into four column series:
' total, Beihilfe, insurance and own share. It filters by the shared strGrafikart, or hands off to
' Grafik_alle_Jahre_zeigen when archive data is requested. The year buttons and patient radio
' buttons set the shared flags and then redraw the chart. The BRE radio buttons load a person's
' stored values from Kundendaten into form-level fields; each entry box shows the raw value on
' Enter, and on Leave it parses the input, writes it back through BRE_speichern and refreshes the
' grid through Grid_BRE_füllen.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Environment

Partial Public Class frm_Prognose
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When Archivzeigen is True the whole drawing is left to Grafik_alle_Jahre_zeigen. Otherwise
    ''' Chart is rebuilt from scratch on every call with four column series of twelve points each.
    ''' The sums are local arrays, so nothing carries over between calls.
    ''' </summary>
    Private Sub Grafik_zeigen(Archivzeigen As Boolean)

        If Archivzeigen Then
            Grafik_alle_Jahre_zeigen()
            Exit Sub
        End If

        ' Feldnummer is the month number, 1 to 12, used as the array index. anz_Punkte actually
        ' selects the series (0 to 3) and, while it is 0, the single chart area.
        Dim anz_Punkte, Feldnummer As Integer

        ' Each array has an upper bound of 12 and so 13 elements. Element 0 is never filled, so a
        ' month maps straight to its index: a March invoice lands in element 3, and the drawing
        ' loops read only 1 to 12.
        Dim monatssumme_gesamt(12), monatssumme_beihilfe(12), monatssumme_versicherung(12), mtsSumme_selbst(12) As Double

        ' "alle" counts every patient. Any other value is treated as patient text that must occur
        ' inside RePatient.
        Select Case strGrafikart
            Case "alle"

                '' alle Rechnungen einlesen
                For i = 0 To maxAlleRechnungen
                    ' The loop bound is inclusive, so Rechnungen is read up to and including index
                    ' maxAlleRechnungen.
                    With Rechnungen(i)
                        If IsDate(.dtReDatum) Then ''nur buchungen mit Rechnungsdatum werden erfasst
                            If .flag_Archiv = False Then ''keine Archiv-Daten werden erfasst

                                Dim strhallo As String = .dtReDatum.ToString

                                Feldnummer = .dtReDatum.Month
                                monatssumme_gesamt(Feldnummer) += .dblReSumme
                                monatssumme_beihilfe(Feldnummer) += .dblBeihilfe_erst_Summe
                                monatssumme_versicherung(Feldnummer) += .dblVers_erst_Summe
                                ' Own share is derived as the invoice total minus both refunds.
                                ' For example, 200 with a Beihilfe refund of 100 and an insurance
                                ' refund of 60 gives 40. It goes negative if the refunds exceed
                                ' the invoice.
                                mtsSumme_selbst(Feldnummer) += (.dblReSumme - .dblBeihilfe_erst_Summe - .dblVers_erst_Summe)

                            End If
                        End If
                    End With
                Next i

            Case Else

                '' alle Rechnungen einlesen
                For i = 0 To maxAlleRechnungen
                    With Rechnungen(i)
                        If IsDate(.dtReDatum) Then ''nur buchungen mit Rechnungsdatum werden erfasst
                            ' Contains is a case-sensitive substring test, so a filter of "Anna"
                            ' also counts invoices whose patient text is "Annabell". An empty
                            ' filter would match every patient.
                            If .flag_Archiv = False And .RePatient.Contains(strGrafikart) Then ''keine Archiv-Daten werden erfasst

                                Feldnummer = .dtReDatum.Month
                                monatssumme_gesamt(Feldnummer) += .dblReSumme
                                monatssumme_beihilfe(Feldnummer) += .dblBeihilfe_erst_Summe
                                monatssumme_versicherung(Feldnummer) += .dblVers_erst_Summe
                                mtsSumme_selbst(Feldnummer) += (.dblReSumme - .dblBeihilfe_erst_Summe - .dblVers_erst_Summe)

                            End If
                        End If
                    End With
                Next i
        End Select

        ''---------------------------------------------------------------------Chart -----------------------------------
        ''Chart Spalte 1
        With Chart
            ' The chart stays hidden while its areas and series are rebuilt and is shown again
            ' only after all four series are complete.
            .Visible = False
            ' Both collections are cleared so that repeated redraws from the radio or year buttons
            ' do not stack series. The fixed indices 0 to 3 used below depend on this.
            .ChartAreas.Clear()
            .Series.Clear()

            Dim ChartArea1 As New ChartArea
            .ChartAreas.Add(ChartArea1)

            anz_Punkte = 0
            .Titles.Clear()
            ' Titles is cleared as well, otherwise each redraw would add another title. The title
            ' is the current filter value, i.e. "alle" or the patient text.
            .Titles.Add(strGrafikart)

            .Series.Add(New Series("gesamt"))
            For i = 1 To 12
                ' X values come from Monat(i) for the months 1 to 12, so all four series share the
                ' same twelve categories.
                .Series(anz_Punkte).Points.AddXY(Monat(i), monatssumme_gesamt(i))
            Next i

            .Series(anz_Punkte).Color = Color.Red
            .Series(anz_Punkte).ChartType = SeriesChartType.Column

            ' With anz_Punkte still 0, these settings format the only chart area. Interval = 1
            ' forces a label for every month instead of letting the chart skip some.
            .ChartAreas(anz_Punkte).AxisY.LabelStyle.Font = New Font("Arial", 8)
            .ChartAreas(anz_Punkte).AxisX.LabelStyle.Font = New Font("Arial", 8)
            .ChartAreas(anz_Punkte).AxisX.Interval = 1

            ''Chart Spalte 2
            anz_Punkte = 1
            ' The series are added in the order gesamt, Beihilfe, Vers., selbst, so their
            ' collection indices match anz_Punkte 1, 2 and 3. Inserting another series earlier
            ' would shift these indices.
            .Series.Add(New Series("Beihilfe"))
            For i = 1 To 12
                Chart.Series(anz_Punkte).Points.AddXY(Monat(i), monatssumme_beihilfe(i))
            Next i
            .Series(anz_Punkte).Color = Color.Green
            .Series(anz_Punkte).BorderWidth = 1
            .Series(anz_Punkte).BorderColor = Color.Black
            .Series(anz_Punkte).ChartType = SeriesChartType.Column

            ''Chart Spalte 3

            anz_Punkte = 2

            .Series.Add(New Series("Vers."))
            For i = 1 To 12
                Chart.Series(anz_Punkte).Points.AddXY(Monat(i), monatssumme_versicherung(i))
            Next i
            .Series(anz_Punkte).Color = Color.Blue
            .Series(anz_Punkte).BorderWidth = 1
            .Series(anz_Punkte).BorderColor = Color.Black
            .Series(anz_Punkte).ChartType = SeriesChartType.Column

            ''Chart Spalte 4

            anz_Punkte = 3

            .Series.Add(New Series("selbst"))
            For i = 1 To 12
                Chart.Series(anz_Punkte).Points.AddXY(Monat(i), mtsSumme_selbst(i))
            Next i
            .Series(anz_Punkte).Color = Color.Yellow
            .Series(anz_Punkte).BorderWidth = 1
            .Series(anz_Punkte).BorderColor = Color.Black
            .Series(anz_Punkte).ChartType = SeriesChartType.Column

            .Visible = True
        End With

        grp_Grafik.Visible = True

    End Sub

    ''' <summary>
    ''' Sets flag_Grafik_mit_Archiv to True, so later redraws triggered by the patient radio buttons
    ''' also go to the all-years view until the current-year button is pressed.
    ''' </summary>
    Private Sub btn_alle_Jahre_Click(sender As Object, e As EventArgs) Handles btn_alle_Jahre.Click

        btn_aktuelles_Jahr.BackColor = Color.PeachPuff
        btn_alle_Jahre.BackColor = Color.LightGreen

        strDiagrammtitel = "alle Jahre"
        flag_Grafik_mit_Archiv = True

        Grafik_zeigen(flag_Grafik_mit_Archiv)

    End Sub

    ''' <summary>
    ''' Switches back to the current-year monthly view. Only invoices without the archive flag are
    ''' summed.
    ''' </summary>
    Private Sub btn_aktuelles_Jahr_Click(sender As Object, e As EventArgs) Handles btn_aktuelles_Jahr.Click

        btn_aktuelles_Jahr.BackColor = Color.LightGreen
        btn_alle_Jahre.BackColor = Color.PeachPuff

        strDiagrammtitel = "aktuelles Jahr"
        flag_Grafik_mit_Archiv = False

        Grafik_zeigen(flag_Grafik_mit_Archiv)

    End Sub

    ''' <summary>
    ''' One handler serves all nine patient radio buttons. Changing the selection raises
    ''' CheckedChanged on both the old and the new button, so the chart is redrawn twice; the
    ''' checked button decides strGrafikart. Children are matched by first name.
    ''' </summary>
    Private Sub rdb_Antragsteller_CheckedChanged(sender As Object, e As EventArgs) Handles rdb_Kind6.CheckedChanged, rdb_alle.CheckedChanged, rdb_Antragsteller.CheckedChanged,
        rdb_Ehegatte.CheckedChanged, rdb_Kind1.CheckedChanged, rdb_Kind2.CheckedChanged, rdb_Kind3.CheckedChanged, rdb_Kind4.CheckedChanged, rdb_Kind5.CheckedChanged
        ' While strGrafikart is empty, radio changes are ignored, so it must already hold a value
        ' before any redraw happens here. If a selected child's Vorname is empty, strGrafikart
        ' becomes empty and later changes stop redrawing.
        If strGrafikart <> "" Then
            If rdb_alle.Checked Then strGrafikart = "alle"
            If rdb_Antragsteller.Checked Then strGrafikart = "Antragsteller"
            If rdb_Ehegatte.Checked Then strGrafikart = "Ehegatte"
            If rdb_Kind1.Checked Then strGrafikart = Kundendaten.Kind1_Vorname
            If rdb_Kind2.Checked Then strGrafikart = Kundendaten.Kind2_Vorname
            If rdb_Kind3.Checked Then strGrafikart = Kundendaten.Kind3_Vorname
            If rdb_Kind4.Checked Then strGrafikart = Kundendaten.Kind4_Vorname
            If rdb_Kind5.Checked Then strGrafikart = Kundendaten.Kind5_Vorname
            If rdb_Kind6.Checked Then strGrafikart = Kundendaten.Kind6_Vorname

            Grafik_zeigen(flag_Grafik_mit_Archiv)
        End If
    End Sub

    ''' <summary>
    ''' Prints the form with the chart temporarily shrunk to 970x500 in landscape, then restores it
    ''' to 1250x580. Nothing is printed while the chart is hidden.
    ''' </summary>
    Private Sub btn_Grafik_drucken_Click(sender As Object, e As EventArgs) Handles btn_Grafik_drucken.Click

        With Chart

            .Size = New Size(970, 500)
            ' DoEvents lets the resized chart repaint before PrintForm1 captures the form. Without
            ' it the print would show the old size.
            System.Windows.Forms.Application.DoEvents()

            If .Visible Then

                Me.PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True
                Me.PrintForm1.Print()

            End If

            .Size = New Size(1250, 580)
            System.Windows.Forms.Application.DoEvents()

        End With

    End Sub

    ''' <summary>
    ''' Wired to Click, not CheckedChanged. It copies the checked person's three BRE values and
    ''' three Selbstbehalt values from Kundendaten into the form fields the entry boxes use. If no
    ''' button is checked, the fields keep their previous values. Loading here and saving in
    ''' BRE_speichern use the same radio test, which keeps each person's slot in step with the
    ''' fields.
    ''' </summary>
    Private Sub rdb_BRE_CheckedChanged(sender As Object, e As EventArgs) Handles rdb_BRE_Kind3.Click, rdb_BRE_Kind2.Click, rdb_BRE_Kind1.Click, rdb_BRE_Ehegatte.Click, rdb_BRE_Antragsteller.Click, rdb_BRE_Kind6.Click, rdb_BRE_Kind4.Click, rdb_BRE_Kind5.Click

        With Kundendaten
            If rdb_BRE_Antragsteller.Checked Then
                dbl_BRE1 = .Antragsteller_dbl_BRE1
                dbl_BRE2 = .Antragsteller_dbl_BRE2
                dbl_BRE3 = .Antragsteller_dbl_BRE3

                dbl_Selbstbehalt1 = .Antragsteller_dbl_Selbstbehalt1
                dbl_Selbstbehalt2 = .Antragsteller_dbl_Selbstbehalt2
                dbl_Selbstbehalt3 = .Antragsteller_dbl_Selbstbehalt3

            ElseIf rdb_BRE_Ehegatte.Checked Then
                dbl_BRE1 = .Ehegatte_dbl_BRE1
                dbl_BRE2 = .Ehegatte_dbl_BRE2
                dbl_BRE3 = .Ehegatte_dbl_BRE3

                dbl_Selbstbehalt1 = .Ehegatte_dbl_Selbstbehalt1
                dbl_Selbstbehalt2 = .Ehegatte_dbl_Selbstbehalt2
                dbl_Selbstbehalt3 = .Ehegatte_dbl_Selbstbehalt3

            ElseIf rdb_BRE_Kind1.Checked Then
                dbl_BRE1 = .Kind1_dbl_BRE1
                dbl_BRE2 = .Kind1_dbl_BRE2
                dbl_BRE3 = .Kind1_dbl_BRE3

                dbl_Selbstbehalt1 = .Kind1_dbl_Selbstbehalt1
                dbl_Selbstbehalt2 = .Kind1_dbl_Selbstbehalt2
                dbl_Selbstbehalt3 = .Kind1_dbl_Selbstbehalt3

            ElseIf rdb_BRE_Kind2.Checked Then
                dbl_BRE1 = .Kind2_dbl_BRE1
                dbl_BRE2 = .Kind2_dbl_BRE2
                dbl_BRE3 = .Kind2_dbl_BRE3

                dbl_Selbstbehalt1 = .Kind2_dbl_Selbstbehalt1
                dbl_Selbstbehalt2 = .Kind2_dbl_Selbstbehalt2
                dbl_Selbstbehalt3 = .Kind2_dbl_Selbstbehalt3

            ElseIf rdb_BRE_Kind3.Checked Then
                dbl_BRE1 = .Kind3_dbl_BRE1
                dbl_BRE2 = .Kind3_dbl_BRE2
                dbl_BRE3 = .Kind3_dbl_BRE3

                dbl_Selbstbehalt1 = .Kind3_dbl_Selbstbehalt1
                dbl_Selbstbehalt2 = .Kind3_dbl_Selbstbehalt2
                dbl_Selbstbehalt3 = .Kind3_dbl_Selbstbehalt3

            ElseIf rdb_BRE_Kind4.Checked Then
                dbl_BRE1 = .Kind4_dbl_BRE1
                dbl_BRE2 = .Kind4_dbl_BRE2
                dbl_BRE3 = .Kind4_dbl_BRE3

                dbl_Selbstbehalt1 = .Kind4_dbl_Selbstbehalt1
                dbl_Selbstbehalt2 = .Kind4_dbl_Selbstbehalt2
                dbl_Selbstbehalt3 = .Kind4_dbl_Selbstbehalt3

            ElseIf rdb_BRE_Kind5.Checked Then
                dbl_BRE1 = .Kind5_dbl_BRE1
                dbl_BRE2 = .Kind5_dbl_BRE2
                dbl_BRE3 = .Kind5_dbl_BRE3

                dbl_Selbstbehalt1 = .Kind5_dbl_Selbstbehalt1
                dbl_Selbstbehalt2 = .Kind5_dbl_Selbstbehalt2
                dbl_Selbstbehalt3 = .Kind5_dbl_Selbstbehalt3

            ElseIf rdb_BRE_Kind6.Checked Then
                dbl_BRE1 = .Kind6_dbl_BRE1
                dbl_BRE2 = .Kind6_dbl_BRE2
                dbl_BRE3 = .Kind6_dbl_BRE3

                dbl_Selbstbehalt1 = .Kind6_dbl_Selbstbehalt1
                dbl_Selbstbehalt2 = .Kind6_dbl_Selbstbehalt2
                dbl_Selbstbehalt3 = .Kind6_dbl_Selbstbehalt3

            End If
        End With

        ' The grid is refreshed from the newly loaded fields.
        Grid_BRE_füllen()

    End Sub

    ''' <summary>
    ''' On Enter the box shows the unformatted number, converted implicitly from Double, so the user
    ''' edits digits rather than currency text. Yellow marks the field being edited.
    ''' </summary>
    Private Sub tb_BRE1_Enter(sender As Object, e As EventArgs) Handles tb_BRE1.Enter
        With tb_BRE1
            .BackColor = Color.Yellow
            .Text = dbl_BRE1
        End With
    End Sub

    ''' <summary>
    ''' Non-numeric input is replaced by "0" before the implicit String-to-Double conversion, so the
    ''' assignment cannot fail on letters. The value is then redisplayed in the current culture's
    ''' currency format.
    ''' </summary>
    Private Sub tb_BRE1_leave(sender As Object, e As EventArgs) Handles tb_BRE1.Leave
        With tb_BRE1
            If Not IsNumeric(.Text) Then .Text = "0"
            .BackColor = Color.White
            dbl_BRE1 = .Text
            .Text = dbl_BRE1.ToString("C")
        End With

        ' The field is updated before BRE_speichern because that method copies the fields into
        ' Kundendaten and persists them. Every Leave therefore saves immediately.
        BRE_speichern()
        Grid_BRE_füllen()
    End Sub

    ''' <summary>
    ''' Same Enter/Leave pattern as tb_BRE1, bound to dbl_BRE2.
    ''' </summary>
    Private Sub tb_BRE2_Enter(sender As Object, e As EventArgs) Handles tb_BRE2.Enter
        With tb_BRE2
            .BackColor = Color.Yellow
            .Text = dbl_BRE2
        End With
    End Sub

    Private Sub tb_BRE2_leave(sender As Object, e As EventArgs) Handles tb_BRE2.Leave
        With tb_BRE2
            .BackColor = Color.White
            If Not IsNumeric(.Text) Then .Text = "0"
            dbl_BRE2 = .Text
            .Text = dbl_BRE2.ToString("C")
        End With

        BRE_speichern()
        Grid_BRE_füllen()
    End Sub

    ''' <summary>
    ''' Same Enter/Leave pattern as tb_BRE1, bound to dbl_BRE3.
    ''' </summary>
    Private Sub tb_BRE3_Enter(sender As Object, e As EventArgs) Handles tb_BRE3.Enter
        With tb_BRE3
            .BackColor = Color.Yellow
            .Text = dbl_BRE3
        End With
    End Sub

    Private Sub tb_BRE3_leave(sender As Object, e As EventArgs) Handles tb_BRE3.Leave
        With tb_BRE3
            .BackColor = Color.White
            If Not IsNumeric(.Text) Then .Text = "0"
            dbl_BRE3 = .Text
            .Text = dbl_BRE3.ToString("C")
        End With

        BRE_speichern()
        Grid_BRE_füllen()
    End Sub

    ''' <summary>
    ''' Unlike the other boxes, this value lives directly on Kundendaten as a single amount, not per
    ''' selected person.
    ''' </summary>
    Private Sub tb_Beihilfe_Selbstbehalt_Enter(sender As Object, e As EventArgs) Handles tb_Beihilfe_Selbstbehalt.Enter
        With tb_Beihilfe_Selbstbehalt
            .BackColor = Color.Yellow
            .Text = Kundendaten.dblSelbstbehalt_Beihilfe
        End With
    End Sub

    Private Sub tb_Beihilfe_Selbstbehalt_Leave(sender As Object, e As EventArgs) Handles tb_Beihilfe_Selbstbehalt.Leave
        With tb_Beihilfe_Selbstbehalt
            If Not IsNumeric(.Text) Then
                .Text = "0"
            End If

            .BackColor = Color.White

            ' Stored straight into Kundendaten. BRE_speichern is still called afterwards so that
            ' Kundendaten_Speichern persists it, together with the current person's six fields.
            Kundendaten.dblSelbstbehalt_Beihilfe = .Text

            .Text = Kundendaten.dblSelbstbehalt_Beihilfe.ToString("C")
        End With

        BRE_speichern()
        Grid_BRE_füllen()

    End Sub

    ''' <summary>
    ''' Same Enter/Leave pattern as tb_BRE1, bound to dbl_Selbstbehalt1.
    ''' </summary>
    Private Sub tb_Selbstbehalt1_enter(sender As Object, e As EventArgs) Handles tb_Selbstbehalt1.Enter
        With tb_Selbstbehalt1
            .BackColor = Color.Yellow
            .Text = dbl_Selbstbehalt1
        End With
    End Sub

    Private Sub tb_Selbstbehalt1_leave(sender As Object, e As EventArgs) Handles tb_Selbstbehalt1.Leave
        With tb_Selbstbehalt1
            If Not IsNumeric(.Text) Then .Text = "0"
            .BackColor = Color.White
            dbl_Selbstbehalt1 = .Text
            .Text = dbl_Selbstbehalt1.ToString("C")
        End With

        BRE_speichern()
        Grid_BRE_füllen()

    End Sub

    ''' <summary>
    ''' Switches the form to the insurance evaluation. It fills the insurance grid, shows only
    ''' grp_Vers, and sets the three mode flags so that only flag_Vers_Auswertung is True. The
    ''' Beihilfe button's label and colour are reset because the right-click filter changes them.
    ''' </summary>
    Private Sub btn_Auswertung_Versicherung_Click(sender As Object, e As EventArgs) Handles btn_Auswertung_Versicherung.Click

        btn_Grafik.Visible = True
        btn_Auswertung_Versicherung.BackColor = Color.LightGreen
        btn_Auswertung_Versicherung.Text = "Auswertung Versicherung"

        btn_Auswertung_Beihilfe.Text = "Auswertung Beihilfe"
        btn_Auswertung_Beihilfe.BackColor = Color.PeachPuff
        btn_BRE.BackColor = Color.PeachPuff

        Grid_Vers_füllen()

        grp_Beihilfe.Visible = False
        grp_Vers.Visible = True
        grp_BRE_Auswahl_Patienten.Visible = False
        grp_BRE.Visible = False
        grp_BRE2.Visible = False
        flag_Prognose = False
        flag_Beihilfe_auswertung = False
        flag_Vers_Auswertung = True
        lbl_Info_Prognose_Beihilfe.Visible = False

    End Sub

    Private Sub chk_mit_BRE_CheckedChanged(sender As Object, e As EventArgs) Handles chk_mit_BRE.CheckedChanged

        ' The BRE grid is rebuilt whenever the checkbox changes, so the grid always reflects the
        ' current checkbox state.
        Grid_BRE_füllen()

    End Sub

    ''' <summary>
    ''' Same Enter/Leave pattern as tb_BRE1, bound to dbl_Selbstbehalt2.
    ''' </summary>
    Private Sub tb_Selbstbehalt2_Enter(sender As Object, e As EventArgs) Handles tb_Selbstbehalt2.Enter
        With tb_Selbstbehalt2
            .BackColor = Color.Yellow
            .Text = dbl_Selbstbehalt2
        End With
    End Sub

    Private Sub tb_Selbstbehalt2_leave(sender As Object, e As EventArgs) Handles tb_Selbstbehalt2.Leave
        With tb_Selbstbehalt2
            If Not IsNumeric(.Text) Then .Text = "0"
            .BackColor = Color.White
            dbl_Selbstbehalt2 = .Text
            .Text = dbl_Selbstbehalt2.ToString("C")
        End With

        BRE_speichern()
        Grid_BRE_füllen()
    End Sub

    Private Sub btn_BRE_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Same Enter/Leave pattern as tb_BRE1, bound to dbl_Selbstbehalt3.
    ''' </summary>
    Private Sub tb_Selbstbehalt3_Enter(sender As Object, e As EventArgs) Handles tb_Selbstbehalt3.Enter
        With tb_Selbstbehalt3
            .BackColor = Color.Yellow
            .Text = dbl_Selbstbehalt3
        End With
    End Sub

    Private Sub tb_Selbstbehalt3_leave(sender As Object, e As EventArgs) Handles tb_Selbstbehalt3.Leave
        With tb_Selbstbehalt3
            If Not IsNumeric(.Text) Then .Text = "0"
            .BackColor = Color.White
            dbl_Selbstbehalt3 = .Text
            .Text = dbl_Selbstbehalt3.ToString("C")
        End With

        BRE_speichern()
        Grid_BRE_füllen()
    End Sub

    ''' <summary>
    ''' Mirror of the loading in rdb_BRE_CheckedChanged. It writes the six form fields back into the
    ''' slot of whichever person is checked, then persists all customer data. If no person is
    ''' checked, no slot is written but the save still runs.
    ''' </summary>
    Private Sub BRE_speichern()

        'Speichern Werte

        With Kundendaten
            If rdb_BRE_Antragsteller.Checked Then
                .Antragsteller_dbl_BRE1 = dbl_BRE1
                .Antragsteller_dbl_BRE2 = dbl_BRE2
                .Antragsteller_dbl_BRE3 = dbl_BRE3

                .Antragsteller_dbl_Selbstbehalt1 = dbl_Selbstbehalt1
                .Antragsteller_dbl_Selbstbehalt2 = dbl_Selbstbehalt2
                .Antragsteller_dbl_Selbstbehalt3 = dbl_Selbstbehalt3

            ElseIf rdb_BRE_Ehegatte.Checked Then
                .Ehegatte_dbl_BRE1 = dbl_BRE1
                .Ehegatte_dbl_BRE2 = dbl_BRE2
                .Ehegatte_dbl_BRE3 = dbl_BRE3

                .Ehegatte_dbl_Selbstbehalt1 = dbl_Selbstbehalt1
                .Ehegatte_dbl_Selbstbehalt2 = dbl_Selbstbehalt2
                .Ehegatte_dbl_Selbstbehalt3 = dbl_Selbstbehalt3

            ElseIf rdb_BRE_Kind1.Checked Then
                .Kind1_dbl_BRE1 = dbl_BRE1
                .Kind1_dbl_BRE2 = dbl_BRE2
                .Kind1_dbl_BRE3 = dbl_BRE3

                .Kind1_dbl_Selbstbehalt1 = dbl_Selbstbehalt1
                .Kind1_dbl_Selbstbehalt2 = dbl_Selbstbehalt2
                .Kind1_dbl_Selbstbehalt3 = dbl_Selbstbehalt3

            ElseIf rdb_BRE_Kind2.Checked Then
                .Kind2_dbl_BRE1 = dbl_BRE1
                .Kind2_dbl_BRE2 = dbl_BRE2
                .Kind2_dbl_BRE3 = dbl_BRE3

                .Kind2_dbl_Selbstbehalt1 = dbl_Selbstbehalt1
                .Kind2_dbl_Selbstbehalt2 = dbl_Selbstbehalt2
                .Kind2_dbl_Selbstbehalt3 = dbl_Selbstbehalt3

            ElseIf rdb_BRE_Kind3.Checked Then
                .Kind3_dbl_BRE1 = dbl_BRE1
                .Kind3_dbl_BRE2 = dbl_BRE2
                .Kind3_dbl_BRE3 = dbl_BRE3

                .Kind3_dbl_Selbstbehalt1 = dbl_Selbstbehalt1
                .Kind3_dbl_Selbstbehalt2 = dbl_Selbstbehalt2
                .Kind3_dbl_Selbstbehalt3 = dbl_Selbstbehalt3

            ElseIf rdb_BRE_Kind4.Checked Then
                .Kind4_dbl_BRE1 = dbl_BRE1
                .Kind4_dbl_BRE2 = dbl_BRE2
                .Kind4_dbl_BRE3 = dbl_BRE3

                .Kind4_dbl_Selbstbehalt1 = dbl_Selbstbehalt1
                .Kind4_dbl_Selbstbehalt2 = dbl_Selbstbehalt2
                .Kind4_dbl_Selbstbehalt3 = dbl_Selbstbehalt3

            ElseIf rdb_BRE_Kind5.Checked Then
                .Kind5_dbl_BRE1 = dbl_BRE1
                .Kind5_dbl_BRE2 = dbl_BRE2
                .Kind5_dbl_BRE3 = dbl_BRE3

                .Kind5_dbl_Selbstbehalt1 = dbl_Selbstbehalt1
                .Kind5_dbl_Selbstbehalt2 = dbl_Selbstbehalt2
                .Kind5_dbl_Selbstbehalt3 = dbl_Selbstbehalt3

            ElseIf rdb_BRE_Kind6.Checked Then
                .Kind6_dbl_BRE1 = dbl_BRE1
                .Kind6_dbl_BRE2 = dbl_BRE2
                .Kind6_dbl_BRE3 = dbl_BRE3

                .Kind6_dbl_Selbstbehalt1 = dbl_Selbstbehalt1
                .Kind6_dbl_Selbstbehalt2 = dbl_Selbstbehalt2
                .Kind6_dbl_Selbstbehalt3 = dbl_Selbstbehalt3

            End If
        End With

        ' Called from every entry box's Leave handler, so each edit is written out at once rather
        ' than on closing the form.
        ClassProgs.Kundendaten_Speichern()

    End Sub

    Private Sub lbl_Hilfe_BRE_Click(sender As Object, e As EventArgs) Handles lbl_Hilfe_BRE.Click
        Hilfe_anzeigen("20")
    End Sub

    ''' <summary>
    ''' A right-click on a data row (RowIndex -1 is the header) takes the clicked cell's value as
    ''' the search term and the column header as the sort key. It then filters the grid and relabels
    ''' the Beihilfe button to show it now resets the table.
    ''' </summary>
    Private Sub DaGr_Beihilfe_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DaGr_Beihilfe.CellMouseClick

        If e.RowIndex <> -1 Then
            With DaGr_Beihilfe
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    If .RowCount > 0 Then
                        strSuchbegriff = DaGr_Beihilfe.Item(e.ColumnIndex, e.RowIndex).Value
                        strSortierung = .Columns.Item(e.ColumnIndex).HeaderText

                        Spalte_Grid_erwerber = e.ColumnIndex

                    End If
                    ' Filtering runs after the search term, the sort key and Spalte_Grid_erwerber
                    ' are set, because GridBeihilfe_Filtern works from these shared values.
                    GridBeihilfe_Filtern()
                    .ClearSelection()
                    btn_Auswertung_Beihilfe.Text = "Auswertung (Tabelle Reset)"
                    btn_Auswertung_Beihilfe.BackColor = Color.Yellow
                End If
            End With
        End If

    End Sub

    ''' <summary>
    ''' A double-click on a data row closes this form, opens the invoice screen through the main
    ''' menu button, and positions it on the record whose key sits in column 0 of the clicked row.
    ''' Header double-clicks are ignored.
    ''' </summary>
    Private Sub DaGr_Beihilfe_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DaGr_Beihilfe.CellMouseDoubleClick
        If e.RowIndex = -1 Then Exit Sub

        btn_schließen.PerformClick()

        frm_Hauptmenü.btn_Rechnungen.PerformClick()
        ' The key is read from the grid after the close click, so it comes from the row the user
        ' double-clicked.
        DS = DaGr_Beihilfe.Item(0, e.RowIndex).Value
        frm_Rechnungen.Datensatz_setzen(DS)

    End Sub

End Class
