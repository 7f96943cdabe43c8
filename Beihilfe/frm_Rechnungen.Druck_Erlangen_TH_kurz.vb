' Prints benefit claim forms by drawing a scanned form image onto the page and writing invoice
' rows, totals and header data over it. The Erlangen handler fills a single landscape page from
' the rows of DaGr_Einreichungen, split into three columns for applicant, spouse and children. For
' the TH form, Druck_einleiten_TH configures PD and attaches either the short handler or
' Beihilfe_TH_lang_drucken as the PrintPage handler. The short handler sets HasMorePages to False,
' so each PD.Print or preview yields one page, and the Do loops in Druck_einleiten_TH drive the
' pagination. Form-level counters and sums (Seite, BelegNr, allePos…_gedruckt, alle_Pos_gedruckt,
' Summe_Übertrag) carry over between calls, so each page continues where the previous one stopped.
Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PrintPage handler for the Erlangen summary form: it draws one page and sets HasMorePages to
    ''' False at the end, so every grid row must fit on that single page.
    ''' </summary>
    Private Sub Beihilfe_Erlangen_drucken(sender As Object, e As Printing.PrintPageEventArgs)
        ' These per-page counters detect more than 20 rows in a column, which sets
        ' flag_FormularFehler. Summe_Rechnungen is reused as the running total of whichever column
        ' is being filled.
        PosAntragsteller_gedruckt = 0
        PosEhegatte_gedruckt = 0
        PosKinder_gedruckt = 0
        Summe_Rechnungen = 0

        With e.Graphics
            pr.Millimeter(e.Graphics)
        End With

        'Formular einfügen
        PX = 12
        PY = 20

        Dim p, DS As Integer

        Dim Rect As New Rectangle(-4, -4, 296, 210)
        ' The image is loaded from disk on every page and disposed right after drawing, so the
        ' file lock that Image.FromFile holds is released immediately.
        Dim img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Erlangen_Summen.jpg")
        e.Graphics.DrawImage(img, Rect)
        img.Dispose()
        ' Called after the background image, so anything it draws lies on top of the form.
        ClassProgs.DemoDruck(e, False, False)

        ' Anchor of the form's sum row. yyp is also the Y position of the three column totals. The
        ' white rectangles blank out segments of the printed sum lines at X offsets 0/27, 90/120
        ' and 183/211 from xXP.
        Dim xXP As Integer = 33
        Dim yyp As Integer = 181
        'Summestrich untere Zeile oben
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(xXP, yyp, 19, 4))
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(xXP + 27, yyp, 15, 4))
        'Summestrich untere Zeile unten
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(xXP + 90, yyp, 19, 4))
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(xXP + 120, yyp, 15, 4))
        'Summestrich untere Zeile rechts Summe
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(xXP + 183, yyp + 1, 19, 4))
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(xXP + 211, yyp + 1, 15, 4))

        'Kopfdaten eintragen
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, PX + 85, PY)
        e.Graphics.DrawString(Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname, pr.Font12, pr.FColor, PX, PY)

        'Positionentabelle
        PY = 55
        ' Column 1 takes only rows whose xEinPatient text is exactly "Antragsteller". Grid column
        ' 0 holds the index into Rechnungen. Rows start at Y 55 and step 6.3, so the third row
        ' sits at 55 + 2*6.3 = 67.6. After 20 rows PY reaches 55 + 20*6.3 = 181 = yyp, so a 21st
        ' row would be drawn onto the sum row; that case is flagged but still printed.
        For p = 0 To DaGr_Einreichungen.RowCount - 1
            DS = DaGr_Einreichungen.Item(0, p).Value
            With Rechnungen(DS)
                If DaGr_Einreichungen.Item("xEinPatient", p).Value.ToString = "Antragsteller" Then
                    PosAntragsteller_gedruckt += 1
                    If PosAntragsteller_gedruckt > 20 Then flag_FormularFehler = True

                    e.Graphics.DrawString(CDate(DaGr_Einreichungen.Item("xEinReDatum", p).Value).ToShortDateString, pr.Font10, pr.FColor, PX, PY + 0.3)
                    ' The amount is printed as the cell's own text. The column sum converts the
                    ' same cell with CDbl, which uses the current culture.
                    pr.Right(DaGr_Einreichungen.Item("xEinReSumme", p).Value.ToString, PX + 40, PY, pr.Font10, e)
                    ' The refund from another party is printed 64 units right of the column start,
                    ' and only when it is positive.
                    If Rechnungen(DS).dblErstattung_von_anderer_Seite > 0 Then pr.Right(Rechnungen(DS).dblErstattung_von_anderer_Seite.ToString("N2"), PX + 64, PY, pr.Font9, e)

                    Summe_Rechnungen += CDbl(DaGr_Einreichungen.Item("xEinReSumme", p).Value)
                    PY += 6.3
                End If
            End With
        Next
        ' Column total in currency format ("C"), right-aligned on the sum row.
        pr.Right(Summe_Rechnungen.ToString("C"), PX + 40, yyp, pr.Font10, e)


        'spalte 2
        PX = 103
        PY = 55
        Summe_Rechnungen = 0
        For p = 0 To DaGr_Einreichungen.RowCount - 1
            DS = DaGr_Einreichungen.Item(0, p).Value
            With Rechnungen(DS)
                If DaGr_Einreichungen.Item("xEinPatient", p).Value.ToString = "Ehegatte" Then
                    PosEhegatte_gedruckt += 1
                    If PosEhegatte_gedruckt > 20 Then flag_FormularFehler = True
                    e.Graphics.DrawString(CDate(DaGr_Einreichungen.Item("xEinReDatum", p).Value).ToShortDateString, pr.Font10, pr.FColor, PX, PY + 0.3)
                    pr.Right(DaGr_Einreichungen.Item("xEinReSumme", p).Value.ToString, PX + 40, PY, pr.Font10, e)
                    If Rechnungen(DS).dblErstattung_von_anderer_Seite > 0 Then pr.Right(Rechnungen(DS).dblErstattung_von_anderer_Seite.ToString("N2"), PX + 64, PY, pr.Font9, e)

                    Summe_Rechnungen += CDbl(DaGr_Einreichungen.Item("xEinReSumme", p).Value)
                    PY += 6.3
                End If
            End With
        Next

        pr.Right(Summe_Rechnungen.ToString("C"), PX + 40, yyp, pr.Font10, e)

        'spalte 3 Kinder
        PX = 195
        PY = 55
        Summe_Rechnungen = 0
        With Kundendaten
            For p = 0 To DaGr_Einreichungen.RowCount - 1
                DS = DaGr_Einreichungen.Item(0, p).Value
                If .Kind1_Nachname & ", " & .Kind1_Vorname = DaGr_Einreichungen.Item("xEinPatient", p).Value.ToString Then
                    PosKinder_gedruckt += 1
                    If PosKinder_gedruckt > 20 Then flag_FormularFehler = True

                    e.Graphics.DrawString(CDate(DaGr_Einreichungen.Item("xEinReDatum", p).Value).ToShortDateString, pr.Font10, pr.FColor, PX, PY + 0.3)
                    pr.Right(DaGr_Einreichungen.Item("xEinReSumme", p).Value.ToString, PX + 40, PY, pr.Font10, e)
                    If Rechnungen(DS).dblErstattung_von_anderer_Seite > 0 Then pr.Right(Rechnungen(DS).dblErstattung_von_anderer_Seite.ToString("N2"), PX + 64, PY, pr.Font9, e)

                    Summe_Rechnungen += CDbl(DaGr_Einreichungen.Item("xEinReSumme", p).Value)
                    PY += 6.3
                End If
            Next
            For p = 0 To DaGr_Einreichungen.RowCount - 1
                DS = DaGr_Einreichungen.Item(0, p).Value
                If .Kind2_Nachname & ", " & .Kind2_Vorname = DaGr_Einreichungen.Item("xEinPatient", p).Value.ToString Then
                    PosKinder_gedruckt += 1
                    If PosKinder_gedruckt > 20 Then flag_FormularFehler = True

                    e.Graphics.DrawString(CDate(DaGr_Einreichungen.Item("xEinReDatum", p).Value).ToShortDateString, pr.Font10, pr.FColor, PX, PY + 0.3)
                    pr.Right(DaGr_Einreichungen.Item("xEinReSumme", p).Value.ToString, PX + 40, PY, pr.Font10, e)
                    If Rechnungen(DS).dblErstattung_von_anderer_Seite > 0 Then pr.Right(Rechnungen(DS).dblErstattung_von_anderer_Seite.ToString("N2"), PX + 64, PY, pr.Font9, e)

                    Summe_Rechnungen += CDbl(DaGr_Einreichungen.Item("xEinReSumme", p).Value)
                    PY += 6.3
                End If
            Next
            For p = 0 To DaGr_Einreichungen.RowCount - 1
                DS = DaGr_Einreichungen.Item(0, p).Value
                If .Kind3_Nachname & ", " & .Kind3_Vorname = DaGr_Einreichungen.Item("xEinPatient", p).Value.ToString Then
                    PosKinder_gedruckt += 1
                    If PosKinder_gedruckt > 20 Then flag_FormularFehler = True

                    e.Graphics.DrawString(CDate(DaGr_Einreichungen.Item("xEinReDatum", p).Value).ToShortDateString, pr.Font10, pr.FColor, PX, PY + 0.3)
                    pr.Right(DaGr_Einreichungen.Item("xEinReSumme", p).Value.ToString, PX + 40, PY, pr.Font10, e)
                    If Rechnungen(DS).dblErstattung_von_anderer_Seite > 0 Then pr.Right(Rechnungen(DS).dblErstattung_von_anderer_Seite.ToString("N2"), PX + 64, PY, pr.Font9, e)

                    Summe_Rechnungen += CDbl(DaGr_Einreichungen.Item("xEinReSumme", p).Value)
                    PY += 6.3
                End If
            Next
            For p = 0 To DaGr_Einreichungen.RowCount - 1
                DS = DaGr_Einreichungen.Item(0, p).Value
                If .Kind4_Nachname & ", " & .Kind4_Vorname = DaGr_Einreichungen.Item("xEinPatient", p).Value.ToString Then
                    PosKinder_gedruckt += 1
                    If PosKinder_gedruckt > 20 Then flag_FormularFehler = True

                    e.Graphics.DrawString(CDate(DaGr_Einreichungen.Item("xEinReDatum", p).Value).ToShortDateString, pr.Font10, pr.FColor, PX, PY + 0.3)
                    pr.Right(DaGr_Einreichungen.Item("xEinReSumme", p).Value.ToString, PX + 40, PY, pr.Font10, e)
                    If Rechnungen(DS).dblErstattung_von_anderer_Seite > 0 Then pr.Right(Rechnungen(DS).dblErstattung_von_anderer_Seite.ToString("N2"), PX + 64, PY, pr.Font9, e)

                    Summe_Rechnungen += CDbl(DaGr_Einreichungen.Item("xEinReSumme", p).Value)
                    PY += 6.3
                End If
            Next
            For p = 0 To DaGr_Einreichungen.RowCount - 1
                DS = DaGr_Einreichungen.Item(0, p).Value
                If .Kind5_Nachname & ", " & .Kind5_Vorname = DaGr_Einreichungen.Item("xEinPatient", p).Value.ToString Then
                    PosKinder_gedruckt += 1
                    If PosKinder_gedruckt > 20 Then flag_FormularFehler = True

                    e.Graphics.DrawString(CDate(DaGr_Einreichungen.Item("xEinReDatum", p).Value).ToShortDateString, pr.Font10, pr.FColor, PX, PY + 0.3)
                    pr.Right(DaGr_Einreichungen.Item("xEinReSumme", p).Value.ToString, PX + 40, PY, pr.Font10, e)
                    If Rechnungen(DS).dblErstattung_von_anderer_Seite > 0 Then pr.Right(Rechnungen(DS).dblErstattung_von_anderer_Seite.ToString("N2"), PX + 64, PY, pr.Font9, e)

                    Summe_Rechnungen += CDbl(DaGr_Einreichungen.Item("xEinReSumme", p).Value)
                    PY += 6.3
                End If
            Next
            For p = 0 To DaGr_Einreichungen.RowCount - 1
                DS = DaGr_Einreichungen.Item(0, p).Value
                If .Kind6_Nachname & ", " & .Kind6_Vorname = DaGr_Einreichungen.Item("xEinPatient", p).Value.ToString Then
                    PosKinder_gedruckt += 1
                    If PosKinder_gedruckt > 20 Then flag_FormularFehler = True

                    e.Graphics.DrawString(CDate(DaGr_Einreichungen.Item("xEinReDatum", p).Value).ToShortDateString, pr.Font10, pr.FColor, PX, PY + 0.3)
                    pr.Right(DaGr_Einreichungen.Item("xEinReSumme", p).Value.ToString, PX + 40, PY, pr.Font10, e)
                    If Rechnungen(DS).dblErstattung_von_anderer_Seite > 0 Then pr.Right(Rechnungen(DS).dblErstattung_von_anderer_Seite.ToString("N2"), PX + 64, PY, pr.Font9, e)

                    Summe_Rechnungen += CDbl(DaGr_Einreichungen.Item("xEinReSumme", p).Value)
                    PY += 6.3
                End If
            Next
        End With
        ' PX still holds 195 here, so the children's total is aligned under the third column.
        pr.Right(Summe_Rechnungen.ToString("C"), PX + 40, yyp, pr.Font10, e)

        ' Takes the grand total computed elsewhere, not the column sums drawn above.
        Summe_Einreichungen_Gesamt = dblBeihilfe_GesamtSumme_Einreichungen
        e.HasMorePages = False 'true bedeutet eine weitere Seite

    End Sub

    ''' <summary>
    ''' Starts TH printing either as a preview/print cycle or as direct printing of the configured
    ''' number of copies. Afterwards it marks the claim as submitted.
    ''' </summary>
    Private Sub Druck_einleiten_TH()
        ' Druckhandler_löschen runs before every AddHandler in this method, because AddHandler by
        ' itself would attach a further handler on each pass.
        Druckhandler_löschen()

        ' Both form images are checked, whichever of the short or long variant is printed.
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "TH_Zusammenstellung_kurz_0420.jpg")
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "TH_Zusammenstellung_lang_0420.jpg")

        ' Total number of positions. The page handler compares alle_Pos_gedruckt with it to choose
        ' between a carry-over line and the final totals.
        alle_zudruckende_Positionen = listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count
        ' Cumulative state shared with the page handlers. It must start from zero so that page
        ' numbers, receipt numbers and list positions begin at the start.
        Seite = 0
        BelegNr = 1
        Summe_Einreichungen_Antragsteller = 0
        Summe_Einreichungen_Ehegatte = 0
        Summe_Einreichungen_Kinder = 0
        Summe_Übertrag = 0
        allePosAntragsteller_gedruckt = 0
        allePosEhegatte_gedruckt = 0
        allePosKinder_gedruckt = 0
        alle_Pos_gedruckt = 0

        With PD
            .DocumentName = "Beihilfeantrag Thüringen"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False

            If flag_Druckvorschau = True Then
                If flag_Antrag_kurz = True Then
                    ' The short and long handlers share the same cumulative counters, so only one
                    ' of them may be attached at a time.
                    AddHandler PD.PrintPage, AddressOf Beihilfe_TH_kurz_drucken
                ElseIf flag_Antrag_kurz = False Then
                    AddHandler PD.PrintPage, AddressOf Beihilfe_TH_lang_drucken
                End If
                ' A fresh dialog is created for each run, and any previous one is disposed first.
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    pr.Druckknopf(PrintPreviewDialog1, False)
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)
                    .Document = PD
                    ' Rendering the preview already runs the PrintPage handler and advances the
                    ' counters. The state is saved before ShowDialog and restored on OK, so
                    ' PD.Print prints the same page again starting from the same positions.
                    Dim merk_Seite = Seite, merk_BelegNr = BelegNr, merk_A = allePosAntragsteller_gedruckt, merk_E = allePosEhegatte_gedruckt, merk_K = allePosKinder_gedruckt, merk_Alle = alle_Pos_gedruckt, merk_Übertrag = Summe_Übertrag
                    If .ShowDialog = DialogResult.OK Then
                        Seite = merk_Seite : BelegNr = merk_BelegNr : allePosAntragsteller_gedruckt = merk_A : allePosEhegatte_gedruckt = merk_E : allePosKinder_gedruckt = merk_K : alle_Pos_gedruckt = merk_Alle : Summe_Übertrag = merk_Übertrag
                        PD.Print()
                        PD.Dispose()
                    End If

                    ' Each pass previews one page. After a cancel, the counters keep what the
                    ' preview advanced, so the next pass shows the following page. The loop ends
                    ' once all three lists are used up. Example: 12 applicant rows give two
                    ' passes, 9 rows then 3.
                    Do Until allePosAntragsteller_gedruckt >= listPosAntragsteller.Count And allePosEhegatte_gedruckt >= listPosEhegatte.Count And allePosKinder_gedruckt >= listPosKinder.Count
                        Druckhandler_löschen()

                        If flag_Antrag_kurz = True Then
                            AddHandler PD.PrintPage, AddressOf Beihilfe_TH_kurz_drucken
                        ElseIf flag_Antrag_kurz = False Then
                            AddHandler PD.PrintPage, AddressOf Beihilfe_TH_lang_drucken
                        End If
                        .Document = PD
                        merk_Seite = Seite : merk_BelegNr = BelegNr : merk_A = allePosAntragsteller_gedruckt : merk_E = allePosEhegatte_gedruckt : merk_K = allePosKinder_gedruckt : merk_Alle = alle_Pos_gedruckt : merk_Übertrag = Summe_Übertrag
                        If .ShowDialog = DialogResult.OK Then
                            Seite = merk_Seite : BelegNr = merk_BelegNr : allePosAntragsteller_gedruckt = merk_A : allePosEhegatte_gedruckt = merk_E : allePosKinder_gedruckt = merk_K : alle_Pos_gedruckt = merk_Alle : Summe_Übertrag = merk_Übertrag
                            PD.Print()
                            PD.Dispose()
                        End If
                    Loop
                End With
                ' The preview path returns here, so Beihilfe_eingereicht_setzen at the end runs
                ' only after direct printing.
                Exit Sub

            Else
                ' Every copy resets all sums and counters, so each copy starts again at page 1
                ' with receipt number 1.
                For atv As Integer = 1 To Einstellungen.AnzahlAusdrucke
                    Summe_Einreichungen_Antragsteller = 0
                    Summe_Einreichungen_Ehegatte = 0
                    Summe_Einreichungen_Kinder = 0
                    Summe_Übertrag = 0
                    Seite = 0
                    BelegNr = 1
                    allePosAntragsteller_gedruckt = 0
                    allePosEhegatte_gedruckt = 0
                    allePosKinder_gedruckt = 0
                    alle_Pos_gedruckt = 0

                    ' One PD.Print per pass prints one page, until every list position has been
                    ' consumed.
                    Do Until allePosAntragsteller_gedruckt >= listPosAntragsteller.Count And allePosEhegatte_gedruckt >= listPosEhegatte.Count And allePosKinder_gedruckt >= listPosKinder.Count
                        Druckhandler_löschen()

                        If flag_Antrag_kurz = True Then
                            AddHandler PD.PrintPage, AddressOf Beihilfe_TH_kurz_drucken
                        ElseIf flag_Antrag_kurz = False Then
                            AddHandler PD.PrintPage, AddressOf Beihilfe_TH_lang_drucken
                        End If
                        PrintPreviewDialog1.Document = PD
                        PD.Print()
                        PD.Dispose()

                    Loop
                Next
            End If

        End With

        'in die DB schreiben
        Beihilfe_eingereicht_setzen()
    End Sub

    ''' <summary>
    ''' PrintPage handler for the short TH form. Each call fills one portrait page with at most 9
    ''' applicant, 5 spouse and 5 child rows, each group in its own block. Counters named Pos… count
    ''' rows on this page; allePos…, BelegNr and Summe_Übertrag continue across pages.
    ''' </summary>
    Private Sub Beihilfe_TH_kurz_drucken(sender As Object, e As Printing.PrintPageEventArgs)
        ' Incremented on every render, including preview renders. That is why the caller saves and
        ' restores Seite around the preview.
        Seite += 1
        PosAntragsteller_gedruckt = 0
        PosEhegatte_gedruckt = 0
        PosKinder_gedruckt = 0
        ' Per-page group sums. Only Summe_Übertrag is drawn, and only in the carry-over line
        ' below.
        Summe_Einreichungen_Antragsteller = 0
        Summe_Einreichungen_Ehegatte = 0
        Summe_Einreichungen_Kinder = 0

        PX = 21
        ' Fixed top Y of each block. Applicant rows step 5.8, so the 9th row sits at 56 + 8*5.8 =
        ' 102.4. Spouse and child rows step 5.7, so their 5th rows sit at 138.8 and 174.8, above
        ' the sum row at 182.
        Dim PY_A As Single = 56
        Dim PY_E As Single = 116
        Dim PY_K As Single = 152
        Dim p As Integer


        With e.Graphics
            pr.Millimeter(e.Graphics)
        End With
        'Formular einfügen
        Dim Rect As New Rectangle(-2, -2, 210, 296)
        Dim img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "TH_Zusammenstellung_kurz_0420.jpg")
        e.Graphics.DrawImage(img, Rect)
        img.Dispose()
        ClassProgs.DemoDruck(e, False, False)

        'Seite
        e.Graphics.DrawString("Seite: " & Seite.ToString, pr.Font9, pr.FColor, 182, 2)

        'Kopfdaten eintragen
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString & "  " & Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname, pr.Font9, pr.FColor, PX, 4)

        'Positionentabelle
        'Antragsteller--------------------------------------------------------------------------------------------------
        PX = 35
        PY = PY_A
        ' Resumes at the first applicant position not yet printed. The check at the top stops
        ' after 9 rows on this page and leaves the rest for the next call.
        For p = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
            If PosAntragsteller_gedruckt = 9 Then Exit For
            alle_Pos_gedruckt += 1
            PosAntragsteller_gedruckt += 1
            allePosAntragsteller_gedruckt += 1

            ' Receipt number runs on across groups and pages. Example: with 12 applicant and 2
            ' spouse rows, page 1 numbers the applicants 1–9 and the spouse 10–11, and page 2
            ' numbers the applicants 12–14.
            e.Graphics.DrawString(BelegNr.ToString, pr.Font12, pr.FColor, PX - 12, PY)
            BelegNr += 1

            ' The list holds indices into Rechnungen.
            DS = listPosAntragsteller(p)
            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)

                'Datum
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX, PY)
                'REBeihilfeatyp
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 29, PY)
                'REGeber
                pr.Right(.ReGeber, PX + 97, PY + 1, pr.Font10, e)
                'REsumme
                pr.Right(.dblReSumme.ToString("N2"), PX + 128, PY + 1, pr.Font12, e)

                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 160, PY + 1, pr.Font12, e)
                Summe_Einreichungen_Antragsteller += .dblReSumme
                ' The running total across all pages. It is reset only in Druck_einleiten_TH.
                Summe_Übertrag += .dblReSumme

                PY += 5.8
            End With
        Next

        'Ehegatte--------------------------------------------------------------------------------------------------
        PY = PY_E
        ' Spouse block: resumes from allePosEhegatte_gedruckt and stops at 5 rows per page,
        ' independently of the applicant block.
        For p = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1
            If PosEhegatte_gedruckt = 5 Then Exit For
            alle_Pos_gedruckt += 1
            PosEhegatte_gedruckt += 1
            allePosEhegatte_gedruckt += 1

            e.Graphics.DrawString(BelegNr.ToString, pr.Font12, pr.FColor, PX - 12, PY)
            BelegNr += 1

            DS = listPosEhegatte(p)
            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)

                'Datum
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX, PY)
                'REBeihilfeatyp
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 29, PY)
                'REGeber
                pr.Right(.ReGeber, PX + 97, PY + 1, pr.Font10, e)
                'REsumme
                pr.Right(.dblReSumme.ToString("N2"), PX + 128, PY + 1, pr.Font12, e)

                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 160, PY + 1, pr.Font12, e)
                Summe_Einreichungen_Ehegatte += .dblReSumme
                Summe_Übertrag += .dblReSumme

                PY += 5.7
            End With
        Next


        'Kinder--------------------------------------------------------------------------------------------------
        PY = PY_K
        ' Children block: same scheme with at most 5 rows per page, starting at Y 152.
        For p = allePosKinder_gedruckt To listPosKinder.Count - 1
            If PosKinder_gedruckt = 5 Then Exit For
            alle_Pos_gedruckt += 1
            PosKinder_gedruckt += 1
            allePosKinder_gedruckt += 1

            e.Graphics.DrawString(BelegNr.ToString, pr.Font12, pr.FColor, PX - 12, PY)
            BelegNr += 1

            DS = listPosKinder(p)
            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)

                'Datum
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX, PY)
                'REBeihilfeatyp
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 29, PY)
                'REGeber
                pr.Right(.ReGeber, PX + 97, PY + 1, pr.Font10, e)
                'REsumme
                pr.Right(.dblReSumme.ToString("N2"), PX + 128, PY + 1, pr.Font12, e)

                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 160, PY + 1, pr.Font12, e)
                Summe_Einreichungen_Kinder += .dblReSumme
                Summe_Übertrag += .dblReSumme

                PY += 5.7
            End With
        Next

        'Summen
        If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
            e.Graphics.FillRectangle(Brushes.White, PX + 45, 182, 55, 7) 'Übertrag: weiss überschreiben
            e.Graphics.DrawString("Übertrag:", pr.Font12B, pr.FColor, PX + 73, 183)
            pr.Right(Summe_Übertrag.ToString("N2"), PX + 128, 184, pr.Font12, e)
        Else
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("N2"), PX + 128, 182, pr.Font12, e)
            e.Graphics.DrawString(Kundendaten.Antragsteller_PLZ & " " & Kundendaten.Antragsteller_Ort & " den, " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX - 11, 215)
            ' The X is placed at Y 224 or 231 depending on the selected radio button. If neither
            ' is checked, no mark is printed.
            If rdb_Beihilfe_TH_Vollmacht_liegtvor.Checked = True Then
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 29, 224)
            ElseIf rdb_Beihilfe_TH_Vollmacht_liegtbei.Checked = True Then
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 29, 231)
            End If
        End If

        ' One page per call. Further pages come from the loops in Druck_einleiten_TH.
        e.HasMorePages = False
    End Sub


End Class
