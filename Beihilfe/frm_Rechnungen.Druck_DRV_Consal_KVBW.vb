' Renders several Beihilfe summary forms by drawing a scanned form image as the page background
' and writing applicant data, invoice rows and totals over it at fixed coordinates. Each
' Druck_einleiten_* method resets shared sums and counters and attaches a page handler to the
' shared PrintDocument PD. It then either shows PD in a newly built PrintPreviewDialog1 or prints
' it Einstellungen.AnzahlAusdrucke times. Every handler sets HasMorePages to False, so a
' multi-page form is a series of one-page runs. Shared fields (Summe_Übertrag, Summe_Rechnungen,
' BelegNr, Seite, the *_gedruckt counters) carry positions and totals between runs, so the order
' of resets, AddHandler and Print calls decides what each page shows.
Imports System.Drawing.Printing
Imports System.Windows.Forms

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the Consal summary page: the applicant's address block at the top right, one row per
    ''' entry of DaGr_Einreichungen, then the invoice total and a place-and-date line at the bottom.
    ''' Amounts are added to Summe_Übertrag, which this handler never resets.
    ''' </summary>
    Private Sub Beihilfe_Consal_drucken(sender As Object, e As PrintPageEventArgs)

        ' Numbering restarts at 1 on every rendering of this page, so a preview followed by a
        ' print shows the same receipt numbers.
        BelegNr = 1

        Dim G As Graphics = e.Graphics
        pr.Millimeter(G)

        ' The -1 offset with a 211-wide, 295-high rectangle lets the scanned form overhang the
        ' page edge slightly; all field coordinates below are relative to this placement.
        Dim BildRect_1 As New Rectangle(-1, -1, 211, 295)   '210/297mm
        ' The form image is loaded from ProgVariablen.PfadFormulare again on every rendering of
        ' the page.
        Dim Bild As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Consal_Summen.jpg")
        G.DrawImage(Bild, BildRect_1)

        ClassProgs.DemoDruck(e, False, False)

        ' Anchor of the address block; its four lines are drawn at PY, PY+8, PY+15 and PY+23, i.e.
        ' at y 22, 30, 37 and 45.
        Dim PX As Single = 114
        Dim PY As Single = 22

        Dim Labelfont As Font
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Vorname & " " & .Antragsteller_Name, pr.Font9B, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Beihilfe_Adresse_Weg, pr.Font9B, pr.FColor, PX, PY + 8)
            e.Graphics.DrawString(.Antragsteller_PLZ & " " & .Antragsteller_Ort, pr.Font9B, pr.FColor, PX, PY + 15)
            e.Graphics.DrawString(.Antragsteller_Telefon, pr.Font9B, pr.FColor, PX, PY + 23)
        End With

        ' Top-left of the first invoice row; each row moves 4.72 down, so row n (from 0) lands at
        ' y = 119 + 4.72·n, e.g. row 29 at about 255.9, above the total line at y 260.
        PX = 29
        PY = 119

        ' Rechnungs-Positionen
        For i As Integer = 0 To DaGr_Einreichungen.RowCount - 1
            ' Reset for every row, because a long name in the previous row may have switched it to
            ' Font6.
            Labelfont = pr.Font10
            ' Column 0 of the grid row holds the index into Rechnungen; DS is a shared field that
            ' Einzel_Einstellung_Person_laden receives below.
            DS = CInt(DaGr_Einreichungen(0, i).Value)
            With Rechnungen(DS)
                ' Belegspalte
                pr.Right(BelegNr.ToString, PX, PY - 1, pr.Font12, e)
                BelegNr += 1
                ' Namensspalte
                ClassProgs.Einzel_Einstellung_Person_laden(DS)
                ' Name_für_Antrag is read right after Einzel_Einstellung_Person_laden(DS); a name
                ' of 15 or more characters is drawn with Font6 instead of Font10.
                If Len(Name_für_Antrag) > 14 Then Labelfont = pr.Font6
                e.Graphics.DrawString(Name_für_Antrag, Labelfont, pr.FColor, PX + 4, PY)
                ' Belegdatum
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font9, pr.FColor, PX + 27, PY + 0.3)
                ' Art der Beihilfe
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font9, pr.FColor, PX + 46, PY)
                ' Summe der Rechnung
                pr.Right(.dblReSumme.ToString("C"), PX + 104, PY, pr.Font9, e)
                ' Von anderer Seite erstattete Kosten
                If .dblErstattung_von_anderer_Seite > 0 Then
                    ' Only positive refunds are written, right-aligned at PX+142 in Font6; a zero
                    ' refund leaves the column empty.
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 142, PY + 1, pr.Font6, e)
                End If

                ' zu übertragen
                Summe_Übertrag += .dblReSumme
                ' Zeilenwert erhöhen
                PY += 4.72

                ' BelegNr has already been incremented for the current row, so this is true right
                ' after the row numbered 31 is drawn; the handler then returns before the total
                ' and the place-and-date line are written.
                If BelegNr = 32 Then
                    Beep()
                    MsgBox("Bitte löschen Sie Positionen für diesen Antrag." & lf2 &
                        "Es passen nur 30 Positionen auf den Antrag.", vbCritical, strPI)
                    ' Ending the page here leaves the remaining grid rows unprinted.
                    e.HasMorePages = False
                    Exit Sub
                End If
            End With
        Next i

        ' Summe der Rechnungen 
        pr.Right(Summe_Übertrag.ToString("C"), PX + 104, 260, pr.Font9B, e)
        ' The closing line joins the applicant's postal code and town with the date chosen in
        ' dtp_Formular, starting 7 units left of the row column, at x 22.
        e.Graphics.DrawString(Kundendaten.Antragsteller_PLZ & " " & Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10B, pr.FColor, PX - 7, 272)

        Bild.Dispose()

        ' Single-page form: this handler never requests another page.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Runs the two-page DRV Bund summary: page 1 (S1) takes grid rows 0 to 15, page 2 (S2) the
    ''' rest, and S2 starts from the sums S1 left behind. More than 40 positions are refused before
    ''' anything is rendered.
    ''' </summary>
    Private Sub Druck_einleiten_DRV_Bund()

        ' Reset here and read after the print loop to decide whether Beihilfe_eingereicht_setzen
        ' is called.
        flag_FormularFehler = False
        Druckhandler_löschen()

        ' zurücksetzen
        Summe_Übertrag = 0
        ' Both sums must start at zero because S1 adds to them and S2 prints S1's values as its
        ' opening totals before adding its own rows.
        Summe_Rechnungen = 0

        ' The limit is checked against the three person lists; the page handlers themselves take
        ' their rows from DaGr_Einreichungen.
        alle_zudruckende_Positionen = listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count

        ' With 40 positions S1 takes rows 0 to 15 and S2 rows 16 to 39; the last S2 row lands at y
        ' 57 + 23 × 6.1 = 197.3, above the S2 total line at y 204.
        If alle_zudruckende_Positionen > 40 Then
            Beep()
            MsgBox("Bitte löschen Sie Positionen für diesen Antrag." & lf2 &
                "Es passen nur 40 Positionen auf den Antrag.", vbCritical, strPI)
            Exit Sub
        End If

        ' Both form images are checked before any page is rendered, since S1 and S2 each load
        ' their own file.
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "DRV Bund Summenzusammenstellung 1354 0920_S1.jpg")
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "DRV Bund Summenzusammenstellung 1354 0920_S2.jpg")

        With PD
            ' For the first preview only the S1 handler is attached; S2 gets its own preview
            ' further down.
            AddHandler PD.PrintPage, AddressOf Beihilfe_DRV_Bund_S1_drucken
            .DefaultPageSettings.Landscape = False
            .DocumentName = "Beihilfeantrag DRV Nord Summen S. 1"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text

            If flag_Druckvorschau = True Then
                ' The previous dialog is disposed and a new one built for every preview.
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    ' Hides the first item of the preview toolbar; printing from a preview then
                    ' happens only through PD.Print after the dialog returns OK.
                    pr.Druckknopf(PrintPreviewDialog1, False)
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)

                    .Document = PD
                    ' Printing after the preview renders S1 again, and every rendering adds its
                    ' rows to Summe_Rechnungen and Summe_Übertrag.
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then PD.Print()
                End With
            Else
                ' Drucken
                ' Anzahl der Ausdrucke
                For x As Integer = 1 To Einstellungen.AnzahlAusdrucke

                    ' zurücksetzen
                    Druckhandler_löschen()
                    ' Reset per copy, so each copy's S1 starts from zero and its S2 carries only
                    ' that copy's S1 totals.
                    Summe_Übertrag = 0
                    Summe_Rechnungen = 0

                    ' S1 must be printed before S2 because S2 reads the sums S1 accumulated; the
                    ' two pages go out as two separate one-page jobs.
                    AddHandler PD.PrintPage, AddressOf Beihilfe_DRV_Bund_S1_drucken
                    PD.Print()
                    PD.Dispose()

                    ' Called before the S2 handler is attached, as before every AddHandler in this
                    ' loop.
                    Druckhandler_löschen()
                    AddHandler PD.PrintPage, AddressOf Beihilfe_DRV_Bund_S2_drucken
                    PD.Print()
                    PD.Dispose()
                Next

                ' Reached only in print mode; the preview branch never calls
                ' Beihilfe_eingereicht_setzen.
                If flag_FormularFehler = False Then Beihilfe_eingereicht_setzen()
            End If

        End With

        ' -- Einstellungen für das Formular "Beihilfe_DRV_Bund_S2" ----------------------------
        Druckhandler_löschen()

        ' This block runs in both modes, but only the preview branch below renders anything; in
        ' print mode S2 was already printed inside the copies loop.
        With PD
            AddHandler PD.PrintPage, AddressOf Beihilfe_DRV_Bund_S2_drucken
            .DefaultPageSettings.Landscape = False
            .DocumentName = "Beihilfeantrag DRV Nord Summen S. 2"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text

            If flag_Druckvorschau = True Then
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    pr.Druckknopf(PrintPreviewDialog1, False)
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)

                    .Document = PD
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then PD.Print()
                End With
            End If
        End With

        Druckhandler_löschen()

    End Sub

    ''' <summary>
    ''' Draws page 1 of the DRV Bund summary: applicant header, grid rows 0 to 15, and two column
    ''' totals at y 250. Summe_Rechnungen collects invoice amounts and Summe_Übertrag collects
    ''' refunds from other parties; neither is reset here, so the caller zeroes them first.
    ''' </summary>
    Private Sub Beihilfe_DRV_Bund_S1_drucken(sender As Object, e As PrintPageEventArgs)

        Dim G As Graphics = e.Graphics
        pr.Millimeter(G)

        ' The background is drawn at -5/-5 in a 211 × 296 rectangle; every field coordinate below
        ' is relative to this placement.
        Dim BildRec_1 As New Rectangle(-5, -5, 211, 296)   '210/297mm
        Dim Bild As Image = Image.FromFile(ProgVariablen.PfadFormulare & "DRV Bund Summenzusammenstellung 1354 0920_S1.jpg")
        G.DrawImage(Bild, BildRec_1)

        ' These white boxes cover x 112–128 and 140–156 on the total line at y 250, where the two
        ' totals end at PX+94 = 127 and PX+120 = 153, so whatever the scan shows there is hidden
        ' first.
        e.Graphics.FillRectangle(Brushes.White, 112, 250, 16, 5)
        e.Graphics.FillRectangle(Brushes.White, 140, 250, 16, 5)

        ClassProgs.DemoDruck(e, False, False)

        ' Header anchor: name at x 23, birth date at x 150 and PK_Behörde at x 171, all at y 34;
        ' the form date goes to x 73, y 44.
        Dim PX As Single = 23
        Dim PY As Single = 34

        Dim Labelfont As Font
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Vorname & " " & .Antragsteller_Name, pr.Font10B, pr.FColor, PX, PY)
            e.Graphics.DrawString(CStr(.Antragesteller_dtGeburt), pr.Font9B, pr.FColor, PX + 127, PY)
            e.Graphics.DrawString(.Antragsteller_PK_Behörde, pr.Font9B, pr.FColor, PX + 148, PY)
            e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10B, pr.FColor, PX + 50, PY + 10)
        End With

        ' First row at y 152 with 6.1 per row, so row 15, the last on this page, lands at 152 + 15
        ' × 6.1 = 243.5, above the totals at y 250.
        PX = 33
        PY = 152

        For i As Integer = 0 To DaGr_Einreichungen.RowCount - 1
            ' Rows from index 16 on are skipped here and drawn by Beihilfe_DRV_Bund_S2_drucken;
            ' the loop still runs over every grid row.
            If i <= 15 Then
                DS = CInt(DaGr_Einreichungen(0, i).Value)
                With Rechnungen(DS)
                    ' Namensspalte
                    ClassProgs.Einzel_Einstellung_Person_laden(DS)
                    Labelfont = pr.Font10
                    If Len(Name_für_Antrag) > 14 Then Labelfont = pr.Font6
                    e.Graphics.DrawString(Name_für_Antrag, Labelfont, pr.FColor, PX + 4, PY)
                    ' Belegdatum
                    e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font9, pr.FColor, PX + 29, PY + 0.3)
                    ' Art der Beihilfe
                    e.Graphics.DrawString(.ReTypBeihilfe, pr.Font9, pr.FColor, PX + 50, PY)
                    ' Summe der Rechnung
                    pr.Right(.dblReSumme.ToString("N2"), PX + 94, PY, pr.Font9, e)
                    ' Von anderer Seite erstattete Kosten
                    If .dblErstattung_von_anderer_Seite > 0 Then
                        ' Refunds end at x 153, the same right edge as the refund total below.
                        pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 120, PY + 1, pr.Font9, e)
                    End If

                    ' aufaddieren
                    Summe_Rechnungen += .dblReSumme
                    ' aufaddieren
                    Summe_Übertrag += .dblErstattung_von_anderer_Seite
                    ' Zeilenwert erhöhen
                    PY += 6.1
                End With
            End If
        Next i


        ' Summe der Rechnungen 
        pr.Right(Summe_Rechnungen.ToString("N2"), PX + 94, 250, pr.Font9B, e)
        ' zu erstattende Summe
        pr.Right(Summe_Übertrag.ToString("N2"), PX + 120, 250, pr.Font9B, e)

        Bild.Dispose()

        ' One page per run; page 2 is printed by a separate handler and run.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Draws page 2 of the DRV Bund summary: page 1's totals as opening values at the top, grid
    ''' rows from index 16 on, and the final totals at y 204. It reads and extends Summe_Rechnungen
    ''' and Summe_Übertrag, so it must run after page 1 with no reset in between.
    ''' </summary>
    Private Sub Beihilfe_DRV_Bund_S2_drucken(sender As Object, e As PrintPageEventArgs)

        Dim G As Graphics = e.Graphics
        pr.Millimeter(G)

        ' Placed at -5/-4 in a 211 × 297 rectangle, one unit lower than page 1's background.
        Dim BildRec_1 As New Rectangle(-5, -4, 211, 297)   '210/297mm
        Dim Bild As Image = Image.FromFile(ProgVariablen.PfadFormulare & "DRV Bund Summenzusammenstellung 1354 0920_S2.jpg")
        G.DrawImage(Bild, BildRec_1)

        ClassProgs.DemoDruck(e, False, False)

        Dim PX As Single = 15
        Dim PY As Single = 14

        Dim Labelfont As Font
        With Kundendaten
            ' Only PK_Behörde is repeated on this page, at x 15, y 14.
            e.Graphics.DrawString(.Antragsteller_PK_Behörde, pr.Font10B, pr.FColor, PX, PY)
        End With

        ' Rows start at y 57; the opening totals sit one line higher, at y 51.
        PX = 25
        PY = 57

        ' The boxes blank x 99–119 and 127–147 at y 51 before page 1's totals are written with
        ' right edges 119 and 145.
        e.Graphics.FillRectangle(Brushes.White, PX + 74, PY - 6, 20, 5)
        e.Graphics.FillRectangle(Brushes.White, PX + 102, PY - 6, 20, 5)

        ' These are the values page 1 left behind; e.g. page 1 rows totalling 1,200.00 appear here
        ' as the opening invoice sum.
        pr.Right(Summe_Rechnungen.ToString("N2"), PX + 94, PY - 6, pr.Font9B, e)
        pr.Right(Summe_Übertrag.ToString("N2"), PX + 120, PY - 6, pr.Font9B, e)

        For i As Integer = 0 To DaGr_Einreichungen.RowCount - 1
            ' Mirrors the i <= 15 filter of page 1, so each grid row lands on exactly one of the
            ' two pages.
            If i >= 16 Then
                Labelfont = pr.Font10
                DS = CInt(DaGr_Einreichungen(0, i).Value)
                With Rechnungen(DS)
                    ' Namensspalte
                    ClassProgs.Einzel_Einstellung_Person_laden(DS)
                    Labelfont = pr.Font10
                    If Len(Name_für_Antrag) > 14 Then Labelfont = pr.Font6
                    e.Graphics.DrawString(Name_für_Antrag, Labelfont, pr.FColor, PX + 4, PY)
                    ' Belegdatum
                    e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font9, pr.FColor, PX + 29, PY + 0.3)
                    ' Art der Beihilfe
                    e.Graphics.DrawString(.ReTypBeihilfe, pr.Font9, pr.FColor, PX + 50, PY)
                    ' Summe der Rechnung
                    pr.Right(.dblReSumme.ToString("N2"), PX + 93, PY, pr.Font9, e)
                    ' Von anderer Seite erstattete Kosten
                    If .dblErstattung_von_anderer_Seite > 0 Then
                        ' Right edge 145, aligned with the refund totals above and below.
                        pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 120, PY + 1, pr.Font9, e)
                    End If

                    ' aufaddieren
                    Summe_Rechnungen += .dblReSumme
                    ' aufaddieren
                    Summe_Übertrag += .dblErstattung_von_anderer_Seite
                    ' Zeilenwert erhöhen
                    PY += 6.1
                End With
            End If

        Next i

        ' The boxes clear x 98–118 and 126–146 at y 204; the totals written there include page 1's
        ' rows, because the sums are not reset between the pages.
        e.Graphics.FillRectangle(Brushes.White, PX + 73, 204, 20, 5)
        e.Graphics.FillRectangle(Brushes.White, PX + 101, 204, 20, 5)

        ' Summe der Rechnungen 
        pr.Right(Summe_Rechnungen.ToString("N2"), PX + 94, 204, pr.Font9B, e)
        ' zu erstattende Summe
        pr.Right(Summe_Übertrag.ToString("N2"), PX + 120, 204, pr.Font9B, e)

        Bild.Dispose()

        ' Last page of this form; no further page is requested.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Runs the DRV Nord summary, which may span several pages, each one run of
    ''' Beihilfe_DRV_Nord_drucken. Runs repeat until the allePos*_gedruckt counters reach the sizes
    ''' of listPosAntragsteller, listPosEhegatte and listPosKinder.
    ''' </summary>
    Private Sub Druck_einleiten_DRV_Nord()

        Druckhandler_löschen()

        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "DRV Nord Summenzusammenstellung 1003 1220.jpg")

        ' Zählsystem ------------------------------------------------
        alle_zudruckende_Positionen = listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count
        ' ----------------------------------------------------------

        BelegNr = 1

        ' The page handler zeroes the per-person sums on each page, but Summe_Übertrag is reset
        ' only in this method, so it runs across all pages.
        Summe_Einreichungen_Antragsteller = 0
        Summe_Einreichungen_Ehegatte = 0
        Summe_Einreichungen_Kinder = 0
        Summe_Übertrag = 0

        ' These counters record how far each list has been rendered; each page starts its lists at
        ' them, so they must be zero before the first page.
        allePosAntragsteller_gedruckt = 0
        allePosEhegatte_gedruckt = 0
        allePosKinder_gedruckt = 0

        alle_Pos_gedruckt = 0

        With PD
            .DocumentName = "Beihilfeantrag DRV Nord"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False 'Hochformat

            If flag_Druckvorschau = True Then
                ' ---------------------------------------------------------------------
                '
                '    Druckvorschau
                '
                ' ---------------------------------------------------------------------

                Seite = 0

                ' Each rendering of the handler, whether by ShowDialog or by PD.Print, advances
                ' the shared counters, so the loop below continues after the last rendered
                ' position.
                AddHandler PD.PrintPage, AddressOf Beihilfe_DRV_Nord_drucken
                ' erste Seite drucken
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    pr.Druckknopf(PrintPreviewDialog1, False)
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)

                    .Document = PD
                    If .ShowDialog() = DialogResult.OK Then
                        PD.Print()
                        PD.Dispose()
                    End If
                End With

                ' zweite Seite drucken ?
                Do While allePosAntragsteller_gedruckt < listPosAntragsteller.Count Or allePosEhegatte_gedruckt < listPosEhegatte.Count Or allePosKinder_gedruckt < listPosKinder.Count

                    ' Each further page reopens the same dialog; e.g. 25 applicant positions and
                    ' no others give renderings with positions 1–10, 11–20 and 21–25.
                    Druckhandler_löschen()
                    AddHandler PD.PrintPage, AddressOf Beihilfe_DRV_Nord_drucken

                    With PrintPreviewDialog1
                        .Document = PD
                        If .ShowDialog() = DialogResult.OK Then
                            PD.Print()
                            PD.Dispose()
                        End If
                    End With
                Loop
            Else

                ' ---------------------------------------------------------------------
                '
                '    Ausdruck  Anzahl der Ausdrucke
                '
                ' ---------------------------------------------------------------------

                ' Formulare drucken ------------------------------------------------

                For x As Integer = 1 To Einstellungen.AnzahlAusdrucke
                    ' Each copy restarts numbering, sums, page count and list counters, so every
                    ' copy reproduces the same pages from the first position.
                    BelegNr = 1
                    Summe_Einreichungen_Antragsteller = 0
                    Summe_Einreichungen_Ehegatte = 0
                    Summe_Einreichungen_Kinder = 0
                    Summe_Übertrag = 0
                    Seite = 0

                    allePosAntragsteller_gedruckt = 0
                    allePosEhegatte_gedruckt = 0
                    allePosKinder_gedruckt = 0

                    alle_Pos_gedruckt = 0

                    ' Or keeps printing while any list still has unprinted positions; if all three
                    ' lists are empty, no page is printed.
                    Do While allePosAntragsteller_gedruckt < listPosAntragsteller.Count Or allePosEhegatte_gedruckt < listPosEhegatte.Count Or allePosKinder_gedruckt < listPosKinder.Count

                        Druckhandler_löschen()
                        AddHandler PD.PrintPage, AddressOf Beihilfe_DRV_Nord_drucken

                        PrintPreviewDialog1.Document = PD
                        PD.Print()

                        PD.Dispose()
                    Loop

                Next

                ' Called after all copies, without checking flag_FormularFehler.
                Beihilfe_eingereicht_setzen()

            End If

        End With

    End Sub

    ''' <summary>
    ''' Renders one DRV Nord page with up to 10 applicant, 10 partner and 9 child positions, each
    ''' list continuing where the previous page stopped. BelegNr and Summe_Übertrag carry on across
    ''' pages; the Pos*_gedruckt counters and per-person sums cover only this page.
    ''' </summary>
    Private Sub Beihilfe_DRV_Nord_drucken(sender As Object, e As PrintPageEventArgs)

        Seite += 1

        ' With 6.9 per row, the tenth applicant row lands at 52 + 9 × 6.9 = 114.1, before the
        ' partner block at 127; the tenth partner row at 189.1, before the child block at 202.5;
        ' the ninth child row at 257.7, before the total line at 264.
        Dim Y_Nr As Single = 52
        Dim Y_Aid As Single = 127
        Dim Y_Kind As Single = 202.5
        Dim Text_Art_Beihilfe As String = ""

        ' Page-local caps, reset on every page, whereas the allePos*_gedruckt counters are not.
        PosAntragsteller_gedruckt = 0
        PosEhegatte_gedruckt = 0
        PosKinder_gedruckt = 0

        Summe_Einreichungen_Antragsteller = 0
        Summe_Einreichungen_Ehegatte = 0
        Summe_Einreichungen_Kinder = 0

        ' PX is a field here, not a local, and is set again to 20 before the rows are drawn.
        PX = 15

        ' -------------------------------------------------------------------------
        '
        '    Seite drucken
        '
        ' -------------------------------------------------------------------------

        With e.Graphics
            pr.Millimeter(e.Graphics)
            Dim BildRect_1 As New Rectangle(-4, -3, 211, 297)   '210/297mm
            Dim Bild As Image = Image.FromFile(ProgVariablen.PfadFormulare & "DRV Nord Summenzusammenstellung 1003 1220.jpg")
            .DrawImage(Bild, BildRect_1)
            ' The image is released right after drawing, before any text is written.
            Bild.Dispose()
        End With

        ClassProgs.DemoDruck(e, False, False)

        ' Seitenzahl------------------------------------------------------------
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(132, 272, 26, 5))
        ' Seite was incremented on entry, so the first rendering shows "Seite: 1".
        e.Graphics.DrawString("Seite: " & Seite.ToString, pr.Font9, pr.FColor, 182, 2)

        ' Namen etc. eintragen -----------------------------------------------------
        pr.Right(dtp_Formular.Value.ToShortDateString & "  " & Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname, 195, 8, pr.Font9, e)

        ' ---------------------------------------------------------------------
        '
        ' Positionen eintragen -----------------------------------------------
        '
        ' ---------------------------------------------------------------------
        PX = 20

        ' ############################################################################
        '
        ' Drucken des Antragstellers
        '
        ' ############################################################################
        PY = Y_Nr
        ' Starts at the index where the previous page stopped; e.g. after a page with 10 applicant
        ' positions this loop begins at i = 10.
        For i As Integer = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
            ' nur 10 Positionen pro Formular
            If PosAntragsteller_gedruckt = 10 Then Exit For

            ' The overall count decides between carry-over and final sum at the bottom, the page
            ' count caps this section, and the list count tells the next page where to start.
            alle_Pos_gedruckt += 1
            PosAntragsteller_gedruckt += 1
            allePosAntragsteller_gedruckt += 1

            ' Beleg-Nummer
            e.Graphics.DrawString(BelegNr.ToString, pr.Font12, pr.FColor, PX, PY - 1)
            ' BelgNummer hochzählen
            BelegNr += 1

            ' Datensatz der Rechnung bestimmen
            DS = CInt(listPosAntragsteller(i))

            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)

                ' ---------------------------------------------------------------------
                '
                '    Positionen eintragen
                '
                ' ---------------------------------------------------------------------
                '
                ' -------------------------------------------------------------------------
                '
                ' Rechnungsdatum ---------------------------------------------------------
                '
                ' -------------------------------------------------------------------------
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 7, PY)

                ' Leistungsart ----------------------------------------------
                Text_Art_Beihilfe = funcLeistungsart_Beihilfe_als_Wort(DS)
                e.Graphics.DrawString(Text_Art_Beihilfe, pr.Font10, pr.FColor, PX + 29, PY - 1)

                ' Rechnungssteller
                pr.Right(.ReGeber, PX + 131, PY + 1, pr.Font10, e)

                ' -------------------------------------------------------------------------
                '
                ' Rechnungssumme --------------------------------------------------------
                '
                ' -------------------------------------------------------------------------
                pr.Right(.dblReSumme.ToString("N2"), PX + 170, PY, pr.Font12, e)

                ' -------------------------------------------------------------------------
                '
                '           Rechnungssummern addieren
                '
                ' -------------------------------------------------------------------------
                ' Einzelperson
                Summe_Einreichungen_Antragsteller += .dblReSumme
                ' Gesamt
                Summe_Übertrag += .dblReSumme

                ' Row step shared by all three sections.
                PY += 6.9   ' Abstand Y-Position
            End With
        Next i

        ' ############################################################################
        '
        ' Drucken Partner
        '
        ' ############################################################################

        PY = Y_Aid
        ' Same scheme as the applicant block, continuing from allePosEhegatte_gedruckt.
        For i As Integer = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1

            ' The partner section holds 10 rows per page.
            If PosEhegatte_gedruckt = 10 Then Exit For
            alle_Pos_gedruckt += 1
            PosEhegatte_gedruckt += 1
            allePosEhegatte_gedruckt += 1

            ' Beleg-Nummer
            e.Graphics.DrawString(BelegNr.ToString, pr.Font12, pr.FColor, PX, PY - 1)

            ' BelgNummer hochzählen
            BelegNr += 1

            ' Datensatz der Rechnung bestimmen
            DS = CInt(listPosEhegatte(i))

            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)

                ' -------------------------------------------------------------------------
                '
                '   Rechnungsdatum drucken --------------------------------------------------
                '
                ' -------------------------------------------------------------------------
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 7, PY)

                ' Leistungsart ----------------------------------------------
                Text_Art_Beihilfe = funcLeistungsart_Beihilfe_als_Wort(DS)
                e.Graphics.DrawString(Text_Art_Beihilfe, pr.Font10, pr.FColor, PX + 29, PY - 1)

                ' Rechnungssteller
                pr.Right(.ReGeber, PX + 131, PY + 1, pr.Font10, e)

                ' -------------------------------------------------------------------------
                '
                '   Rechnungssumme --------------------------------------------------------
                '
                ' -------------------------------------------------------------------------
                pr.Right(.dblReSumme.ToString("N2"), PX + 170, PY + 1, pr.Font12, e)

                ' -------------------------------------------------------------------------
                '
                '   Rechnungssumme addieren
                '
                ' -------------------------------------------------------------------------
                ' Einzelperson
                Summe_Einreichungen_Ehegatte += .dblReSumme
                ' Gesamt
                Summe_Übertrag += .dblReSumme

                PY += 6.9   ' Abstand in Y
            End With
        Next i

        ' ############################################################################
        '
        '   Drucken Kinder
        '
        ' ############################################################################

        PY = Y_Kind
        For i As Integer = allePosKinder_gedruckt To listPosKinder.Count - 1
            ' The child section holds 9 rows; a tenth would land at 202.5 + 9 × 6.9 = 264.6, past
            ' the total line at 264.
            If PosKinder_gedruckt = 9 Then Exit For

            alle_Pos_gedruckt += 1
            PosKinder_gedruckt += 1
            allePosKinder_gedruckt += 1

            ' Beleg-Nummer
            e.Graphics.DrawString(BelegNr.ToString, pr.Font12, pr.FColor, PX, PY - 1)

            ' BelgNummer hochzählen
            BelegNr += 1

            ' Datensatz der Rechnung bestimmen
            DS = CInt(listPosKinder(i))

            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)

                ' -------------------------------------------------------------------------
                ' Rechnungsdatum ----------------------------------------------------------
                ' -------------------------------------------------------------------------
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 7, PY)

                ' Leistungsart ------------------------------------------------------------
                Text_Art_Beihilfe = funcLeistungsart_Beihilfe_als_Wort(DS)
                e.Graphics.DrawString(Text_Art_Beihilfe, pr.Font10, pr.FColor, PX + 29, PY - 1)

                ' Rechnungssteller --------------------------------------------------------
                pr.Right(.ReGeber, PX + 131, PY + 1, pr.Font10, e)

                ' -------------------------------------------------------------------------
                '
                '    Rechnungssumme --------------------------------------------------------
                '
                ' -------------------------------------------------------------------------
                pr.Right(.dblReSumme.ToString("N2"), PX + 170, PY + 1, pr.Font12, e)

                ' -------------------------------------------------------------------------
                '
                '    Rechnungssumme addieren
                '
                ' -------------------------------------------------------------------------
                ' Einzelperson
                Summe_Einreichungen_Kinder += .dblReSumme
                ' Gesamt
                Summe_Übertrag += .dblReSumme

                PY += 6.9   ' Abstand in Y
            End With
        Next i

        ' Weißes Kästchen für den Übertrag
        e.Graphics.FillRectangle(Brushes.White, PX + 145, 265, 29, 4)

        ' -------------------------------------------------------------------------
        '
        '  Übertragsfeld bzw. Endsumme
        '
        ' -------------------------------------------------------------------------
        If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
            ' Übertrag
            e.Graphics.DrawString("Übertrag:", pr.Font12B, pr.FColor, PX + 110, 264)
            ' Summe_Übertrag holds every amount from the first page through this one; on the last
            ' page the else branch prints dblBeihilfe_GesamtSumme_Einreichungen instead, which
            ' this handler does not compute.
            pr.Right(Summe_Übertrag.ToString("N2"), PX + 170, 264, pr.Font12, e)
        Else
            ' Endsumme
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("N2"), PX + 170, 264, pr.Font12, e)
        End If

        ' Further pages come from the loops in Druck_einleiten_DRV_Nord, not from this flag.
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Prints the KV BW summary. The second page is printed only when positions are left after the
    ''' first page has been rendered.
    ''' </summary>
    Private Sub Druck_einleiten_KVBW()
        ' Reset here and read after the print loop to decide whether Beihilfe_eingereicht_setzen
        ' runs.
        flag_FormularFehler = False

        Druckhandler_löschen()

        ' zurücksetzen
        Summe_Übertrag = 0

        ' Zählsystem
        alle_zudruckende_Positionen = listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count

        With PD

            ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "KVBW_S4_01_2017.jpg")
            ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "KVBW_Summen_01_2017.jpg")

            ' Only the first-page handler is attached for the initial preview or print; page 2
            ' gets its own handler later.
            AddHandler PD.PrintPage, AddressOf Beihilfe_KVBW_drucken

            .DefaultPageSettings.Landscape = False
            .DocumentName = "Beihilfeantrag KV BW Summen"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text

            If flag_Druckvorschau = True Then
                ' ---------------------------------------------------------------------
                '
                '    Druckvorschau
                '
                ' ---------------------------------------------------------------------
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    pr.Druckknopf(PrintPreviewDialog1, False)
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)

                    .Document = PD
                    If .ShowDialog() = DialogResult.OK Then PD.Print()

                    ' alle_Pos_gedruckt is read after the first page has been rendered, so its
                    ' value here comes from that rendering.
                    If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
                        ' zurücksetzen
                        Druckhandler_löschen()

                        ' Page 2 is shown in the same dialog instance with its own handler.
                        AddHandler PD.PrintPage, AddressOf Beihilfe_KVBW_Seite2_drucken

                        .Document = PD
                        If .ShowDialog() = DialogResult.OK Then
                            ' Drucken
                            PD.Print()
                        End If
                    End If

                End With

            Else
                ' ---------------------------------------------------------------------
                '
                '    Ausdruck  Anzahl der Ausdrucke
                '
                ' ---------------------------------------------------------------------
                ' Formulare drucken ------------------------------------------------

                ' Anzahl der Ausdrucke
                For x As Integer = 1 To Einstellungen.AnzahlAusdrucke

                    ' zurücksetzen
                    Druckhandler_löschen()

                    ' Page 1 is printed first in each copy, so alle_Pos_gedruckt holds the value
                    ' left by that rendering when the page-2 condition is checked.
                    AddHandler PD.PrintPage, AddressOf Beihilfe_KVBW_drucken
                    PD.Print()
                    PD.Dispose()

                    If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
                        ' zurücksetzen
                        Druckhandler_löschen()

                        AddHandler PD.PrintPage, AddressOf Beihilfe_KVBW_Seite2_drucken
                        PD.Print()
                    End If
                Next

                ' Reached only in print mode; preview never calls Beihilfe_eingereicht_setzen.
                If flag_FormularFehler = False Then Beihilfe_eingereicht_setzen()

            End If

        End With

    End Sub

End Class
