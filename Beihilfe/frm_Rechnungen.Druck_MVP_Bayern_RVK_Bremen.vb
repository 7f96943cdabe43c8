Imports System.Drawing.Printing

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

#Region "Druck einleiten RBK, MVP, Bayern, RVK, Bremen"

    ''' <summary>
    ''' Each summary prints one page per PD.Print() through its page handler, like
    ''' Druck_einleiten_SA.
    ''' </summary>
    Private Sub Druck_einleiten_RBK()
        ' Cleared at the start of every run so this run does not begin with the flag still raised
        ' from an earlier print.
        flag_FormularFehler = False
        Druckhandler_löschen()
        ' Checks for the background image in the forms folder before printing starts. The RBK page
        ' handler is the one that draws the page.
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "RBK_Zusammenstellung_2015.jpg")
        ' The page handler is passed as a delegate, so this one shared routine drives every RBK
        ' page; the handler resumes from the shared position counters on each call.
        Druck_einleiten_Seite_für_Seite(AddressOf Beihilfe_RBK_drucken, "Beihilfeantrag RBK", False)
    End Sub

    Private Sub Druck_einleiten_MVP()
        flag_FormularFehler = False
        Druckhandler_löschen()
        ' The file name here must match the name Beihilfe_MVP_drucken loads with Image.FromFile.
        ' If the two differ, the check and the actual page use different files.
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "MVP_Summen.jpg")
        Druck_einleiten_Seite_für_Seite(AddressOf Beihilfe_MVP_drucken, "Beihilfeantrag MVP", False)
    End Sub

    Private Sub Druck_einleiten_Bayern()
        flag_FormularFehler = False
        Druckhandler_löschen()
        ' Must match the file Beihilfe_Bayern_drucken loads for every page.
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Bayern_Summen.jpg")
        Druck_einleiten_Seite_für_Seite(AddressOf Beihilfe_Bayern_drucken, "Beihilfeantrag Bayern", False)
    End Sub

    Private Sub Druck_einleiten_RVK()
        flag_FormularFehler = False
        Druckhandler_löschen()
        ' Must match the file Beihilfe_RVK_Bund_drucken loads for every page.
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "RVK_Bund_Summen.jpg")
        Druck_einleiten_Seite_für_Seite(AddressOf Beihilfe_RVK_Bund_drucken, "Beihilfeantrag RVK", False)
    End Sub

    Private Sub Druck_einleiten_Bremen_Performa()
        flag_FormularFehler = False
        Druckhandler_löschen()
        ' Must match the file Beihilfe_Bremen_performa_drucken loads for every page.
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Bremen_Performa_Summen.jpg")
        Druck_einleiten_Seite_für_Seite(AddressOf Beihilfe_Bremen_performa_drucken, "Beihilfeantrag Bremen", False)
    End Sub

#End Region

#Region "Druck einleiten Bw, Brandenburg"

    ''' <summary>
    ''' Bw: like Druck_einleiten_TH, one page per PD.Print(); flag_Antrag_kurz chooses the short
    ''' application or the summary sheet.
    ''' </summary>
    Private Sub Druck_einleiten_Bw()
        ' Bw runs its own page loop instead of Druck_einleiten_Seite_für_Seite, because
        ' flag_Antrag_kurz decides which of two handlers gets attached.
        Druckhandler_löschen()

        ' Both background images are checked, since either handler may be used depending on
        ' flag_Antrag_kurz.
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Bw_Kurzantrag_0121.jpg")
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Bw_Summen_0121.jpg")

        ' Total number of rows to print across the three lists; every page loop below stops once
        ' alle_Pos_gedruckt reaches it. For example, 30 applicant, 10 spouse and 5 child invoices
        ' give 45.
        alle_zudruckende_Positionen = listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count
        ' The page handlers read and advance these shared counters, so they must be reset before
        ' the first page. Otherwise a second run would continue numbering and summing from the end
        ' of the previous one.
        Seite = 0
        BelegNr = 1
        Summe_Übertrag = 0
        allePosAntragsteller_gedruckt = 0
        allePosEhegatte_gedruckt = 0
        allePosKinder_gedruckt = 0
        alle_Pos_gedruckt = 0

        With PD
            .DocumentName = "Beihilfeantrag Bw"
            ' The target printer is whatever is selected in the main menu's printer combo box.
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False

            ' The preview branch shows each page in a dialog. The print branch sends pages
            ' straight to the printer and then marks the invoices as submitted.
            If flag_Druckvorschau = True Then
                ' The handler attached here produces the first page. The loop below attaches it
                ' again for each later page.
                If flag_Antrag_kurz = True Then
                    AddHandler PD.PrintPage, AddressOf Beihilfe_Bw_Kurzantrag_drucken
                Else
                    AddHandler PD.PrintPage, AddressOf Beihilfe_BW_drucken
                End If
                ' Any earlier dialog is disposed before a fresh one is built, so only one preview
                ' dialog is held at a time.
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    pr.Druckknopf(PrintPreviewDialog1, False)
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)
                    .Document = PD
                    ' ShowDialog renders the document through the attached PrintPage handler, so
                    ' the shared counters move on while the preview is built. Printing happens
                    ' only when the dialog returns OK.
                    If .ShowDialog = DialogResult.OK Then
                        PD.Print()
                        PD.Dispose()
                    End If

                    ' One dialog per page until every position has been counted. The loop ends
                    ' only because each page run adds to alle_Pos_gedruckt. With zero positions
                    ' the loop body never runs and only the first dialog is shown.
                    Do Until alle_Pos_gedruckt >= alle_zudruckende_Positionen
                        ' Keep this call ahead of AddHandler on every pass, as in the other loops
                        ' here, so each pass starts from the same handler setup.
                        Druckhandler_löschen()
                        If flag_Antrag_kurz = True Then
                            AddHandler PD.PrintPage, AddressOf Beihilfe_Bw_Kurzantrag_drucken
                        Else
                            AddHandler PD.PrintPage, AddressOf Beihilfe_BW_drucken
                        End If
                        ' The document is reassigned each pass because PD was disposed after the
                        ' previous print.
                        .Document = PD
                        If .ShowDialog = DialogResult.OK Then
                            PD.Print()
                            PD.Dispose()
                        End If
                    Loop
                End With
                ' Vorschau: nichts als eingereicht setzen
                Exit Sub
            Else
                ' One full pass per configured copy. The counters are reset inside the loop, so
                ' every copy starts again at page 0 and document number 1 with a zero carry-over.
                For atv As Integer = 1 To Einstellungen.AnzahlAusdrucke
                    Summe_Übertrag = 0
                    Seite = 0
                    BelegNr = 1
                    allePosAntragsteller_gedruckt = 0
                    allePosEhegatte_gedruckt = 0
                    allePosKinder_gedruckt = 0
                    alle_Pos_gedruckt = 0

                    ' Each Print call yields exactly one page, so this loop repeats Print until
                    ' the handler has counted every position. For example, 45 positions at 25 per
                    ' page would take two passes. With an empty set the loop never runs, but the
                    ' invoices are still marked as submitted below.
                    Do Until alle_Pos_gedruckt >= alle_zudruckende_Positionen
                        ' Runs before every AddHandler so the handler is attached anew for each
                        ' page.
                        Druckhandler_löschen()
                        If flag_Antrag_kurz = True Then
                            AddHandler PD.PrintPage, AddressOf Beihilfe_Bw_Kurzantrag_drucken
                        Else
                            AddHandler PD.PrintPage, AddressOf Beihilfe_BW_drucken
                        End If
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
    ''' Brandenburg: first the application page (Beihilfe_Brandenburg_Antrag_drucken), then the
    ''' summary pages (Beihilfe_Brandenburg_Summen_drucken), one page per PD.Print() until every
    ''' position is printed. btn_Brandenburg_Antrag_kurz starts it as a preview without sums.
    ''' </summary>
    Private Sub Druck_einleiten_Brandenburg()
        flag_FormularFehler = False
        Druckhandler_löschen()
        ' Both the application form and the summary form must be present, because a run always
        ' prints the application page first and then summary pages.
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Brandenburg_Antrag_kurz_2024.jpg")
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Brandenburg_Summen_2024.jpg")

        ' Same total as in Bw. The summary loops below compare alle_Pos_gedruckt against it.
        alle_zudruckende_Positionen = listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count
        allePosAntragsteller_gedruckt = 0 : allePosEhegatte_gedruckt = 0 : allePosKinder_gedruckt = 0
        alle_Pos_gedruckt = 0
        BelegNr = 1
        ' Seite starts at 1 here, unlike Bw, which starts at 0.
        Seite = 1
        Summe_Übertrag = 0

        ' The first page is always the application page. Summary pages are attached only after it
        ' has been printed or previewed.
        AddHandler PD.PrintPage, AddressOf Beihilfe_Brandenburg_Antrag_drucken
        With PD
            .DocumentName = "Beihilfeantrag Brandenburg"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False

            ' In preview nothing is marked as submitted. Only the print branch calls
            ' Beihilfe_eingereicht_setzen.
            If flag_Druckvorschau = True Then
                ' The previous dialog is disposed before a new one replaces it.
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    pr.Druckknopf(PrintPreviewDialog1, False)
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)

                    .Document = PD
                    ' PD is not disposed in this branch, so the same document object is reassigned
                    ' for each summary page below.
                    If .ShowDialog = DialogResult.OK Then PD.Print()
                    ' Summenblätter
                    While alle_Pos_gedruckt < alle_zudruckende_Positionen
                        ' The application handler is taken off the chain here so that only the
                        ' summary handler draws the following pages.
                        Druckhandler_löschen()
                        AddHandler PD.PrintPage, AddressOf Beihilfe_Brandenburg_Summen_drucken
                        .Document = PD
                        ' Each summary page gets its own dialog. The counters advance while the
                        ' preview is rendered, which is what lets the While loop end. With zero
                        ' positions no summary dialog appears.
                        If .ShowDialog = DialogResult.OK Then PD.Print()
                    End While
                End With
            Else
                ' Per copy, the counters are reset before the application page, so each copy
                ' numbers its documents from 1 and sums from 0.
                For i As Integer = 1 To Einstellungen.AnzahlAusdrucke
                    alle_Pos_gedruckt = 0
                    allePosAntragsteller_gedruckt = 0
                    allePosEhegatte_gedruckt = 0
                    allePosKinder_gedruckt = 0
                    BelegNr = 1
                    Seite = 1
                    Summe_Übertrag = 0

                    ' The handler is swapped for the application page on every copy, because the
                    ' previous copy left the summary handler attached.
                    Druckhandler_löschen()
                    AddHandler PD.PrintPage, AddressOf Beihilfe_Brandenburg_Antrag_drucken
                    ' A single Print call gives the application page. PD is disposed afterwards
                    ' and reused for the summary pages.
                    PD.Print()
                    PD.Dispose()

                    ' One summary page per Print until every position has been counted. Skipped
                    ' entirely when there are no positions.
                    While alle_Pos_gedruckt < alle_zudruckende_Positionen
                        Druckhandler_löschen()
                        AddHandler PD.PrintPage, AddressOf Beihilfe_Brandenburg_Summen_drucken
                        PD.Print()
                        PD.Dispose()
                    End While
                Next i

                ' Runs once after all copies, not once per copy.
                Beihilfe_eingereicht_setzen()
            End If
        End With
    End Sub

#End Region

#Region "Seiten MVP, Bayern, RVK, Bremen"

    ''' <summary>
    ''' One MVP summary page with at most 25 entries, resuming from the class-level counters like
    ''' Beihilfe_SA_drucken. Summe_Übertrag runs on over all pages.
    ''' </summary>
    Private Sub Beihilfe_MVP_drucken(sender As Object, e As PrintPageEventArgs)
        ' Rows placed on this page. It caps the page at 25 and is shared across the three lists,
        ' so the limit applies to the page total, not to each group.
        Dim gezaehlte_Pos As Integer = 0
        ' Stays 0 when a child row matches none of the six children, which then prints as K0.
        Dim Kind_Nr As Byte
        Dim g As Graphics = e.Graphics

        ' Coordinates from here on are in millimetres, matching the row spacing in the comments
        ' below.
        pr.Millimeter(g)
        ' The scanned form is drawn as the page background, offset by -2 on both axes and
        ' stretched to 210 by 295.
        Dim Rect_Grundformular As New Rectangle(-2, -2, 210, 295)
        ' The image is loaded anew for each page and disposed at the end of the handler, so no
        ' image stays open between Print calls.
        Dim Img_Grundbild As Image = Image.FromFile(ProgVariablen.PfadFormulare & "MVP_Summen.jpg")
        g.DrawImage(Img_Grundbild, Rect_Grundformular)

        ClassProgs.DemoDruck(e, False, False)

        ' Header line with name, personnel number and form date, starting at 20/25.
        Start.PX = 20 : Start.PY = 25
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font10, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragsteller_PK_Beihilfe, pr.Font10, pr.FColor, PX + 95, PY)
            e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX + 145, PY)
        End With

        ' 25 Zeilen mit 7 mm ab 60 enden bei 228, über der Summenzeile bei 240
        PY = 60
        ' Starts at the first unprinted applicant index, so a page that begins mid-list resumes
        ' where the previous page stopped. For example, with 30 applicant invoices, page 2 starts
        ' here at index 25.
        For je As Integer = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
            ' The check comes before the increment, so at most 25 rows are drawn. On a full page
            ' the later loops exit at once and the next page resumes from their counters.
            If gezaehlte_Pos = 25 Then Exit For
            gezaehlte_Pos += 1
            ' The total drives the stop condition in the caller's loop. The per-list counter is
            ' the resume index for the next page.
            alle_Pos_gedruckt += 1 : allePosAntragsteller_gedruckt += 1

            ' The document number continues across pages, so the first row of page 2 is 26 after a
            ' full first page.
            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            ' The list entries are indexes into Rechnungen.
            DS = CInt(listPosAntragsteller(je))
            With Rechnungen(DS)
                e.Graphics.DrawString("A", pr.Font10, pr.FColor, PX + 7, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 14, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 38, PY)
                e.Graphics.DrawString(.ReGeber, pr.Font8, pr.FColor, PX + 50, PY + 0.5)
                ' The invoice amount is printed right-aligned in currency format.
                pr.Right(.dblReSumme.ToString("C"), PX + 140, PY, pr.Font10, e)
                ' The refund from another payer is printed only when positive, as a plain number
                ' with two decimals.
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 168, PY, pr.Font10, e)
                ' The carry-over keeps growing over all pages of a run. This handler never resets
                ' it; the starting routine does.
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next je
        ' Spouse rows follow directly after the applicant rows on the same page if space is left.
        ' For example, 20 applicant rows leave room for 5 spouse rows.
        For je As Integer = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1
            If gezaehlte_Pos = 25 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosEhegatte_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosEhegatte(je))
            With Rechnungen(DS)
                e.Graphics.DrawString("E", pr.Font10, pr.FColor, PX + 7, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 14, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 38, PY)
                e.Graphics.DrawString(.ReGeber, pr.Font8, pr.FColor, PX + 50, PY + 0.5)
                pr.Right(.dblReSumme.ToString("C"), PX + 140, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 168, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next je
        ' Child rows fill whatever remains of the 25 slots after the applicant and spouse rows.
        For je As Integer = allePosKinder_gedruckt To listPosKinder.Count - 1
            If gezaehlte_Pos = 25 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosKinder_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosKinder(je))
            ' Reset for each child row so a match from the previous row does not carry over.
            Kind_Nr = 0
            With Kundendaten
                ' The child is found by comparing "Nachname, Vorname" with the invoice's patient
                ' string. Later matches overwrite earlier ones, so two children with identical
                ' names both resolve to the higher number.
                If .Kind1_Nachname & ", " & .Kind1_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 1
                If .Kind2_Nachname & ", " & .Kind2_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 2
                If .Kind3_Nachname & ", " & .Kind3_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 3
                If .Kind4_Nachname & ", " & .Kind4_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 4
                If .Kind5_Nachname & ", " & .Kind5_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 5
                If .Kind6_Nachname & ", " & .Kind6_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 6
            End With
            With Rechnungen(DS)
                e.Graphics.DrawString("K" & Kind_Nr, pr.Font10, pr.FColor, PX + 7, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 14, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 38, PY)
                e.Graphics.DrawString(.ReGeber, pr.Font8, pr.FColor, PX + 50, PY + 0.5)
                pr.Right(.dblReSumme.ToString("C"), PX + 140, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 168, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next je

        ' More positions remain, so this page shows its number and the running carry-over at y
        ' 240, and Seite is raised for the next page.
        If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
            e.Graphics.DrawString("Seite: " & Seite, pr.Font10B, pr.FColor, PX + 155, 10)
            e.Graphics.DrawString("Übertrag:", pr.Font10B, pr.FColor, PX + 90, 240)
            pr.Right(Summe_Übertrag.ToString("C"), PX + 140, 240, pr.Font10B, e)
            Seite += 1
        Else
            ' On the last page, the page number appears only if earlier pages of this run raised
            ' Seite above 1, so a one-page summary shows no page number.
            If Seite > 1 Then e.Graphics.DrawString("Seite: " & Seite, pr.Font10B, pr.FColor, PX + 155, 10)
            e.Graphics.DrawString("Summe:", pr.Font10B, pr.FColor, PX + 90, 240)
            ' The final line prints dblBeihilfe_GesamtSumme_Einreichungen, not the running
            ' Summe_Übertrag.
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), PX + 140, 240, pr.Font10B, e)
            e.Graphics.DrawString(Kundendaten.Antragsteller_PLZ & " " & Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX, 255)
        End If

        Img_Grundbild.Dispose()
        ' Always a single page per Print call. Further pages come from the caller calling Print
        ' again while positions remain.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' One Bavarian summary page with at most 26 entries (A, E, K with the child's first name),
    ''' resuming from the class-level counters like Beihilfe_SA_drucken.
    ''' </summary>
    Private Sub Beihilfe_Bayern_drucken(sender As Object, e As PrintPageEventArgs)
        ' Caps the page at 26 rows, shared over applicant, spouse and child rows.
        Dim gezaehlte_Pos As Integer = 0
        ' Holds the matched child's first name. It is reset per child row, so an unmatched child
        ' gets an empty name column.
        Dim Vorname As String = ""
        Dim g As Graphics = e.Graphics

        pr.Millimeter(g)
        Dim Rect_Grundformular As New Rectangle(-2, -2, 210, 295)
        Dim Img_Grundbild As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Bayern_Summen.jpg")
        g.DrawImage(Img_Grundbild, Rect_Grundformular)

        ClassProgs.DemoDruck(e, False, False)

        ' Header at 18/22 with name, birth date, personnel number and form date.
        Start.PX = 18 : Start.PY = 22
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font10, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragesteller_dtGeburt.ToShortDateString, pr.Font10, pr.FColor, PX + 80, PY)
            e.Graphics.DrawString(.Antragsteller_PK_Beihilfe, pr.Font10, pr.FColor, PX + 110, PY)
            e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX + 150, PY)
        End With

        ' 26 Zeilen mit 6,8 mm ab 62 enden bei 232, über der Summenzeile bei 242
        PY = 62
        ' Resumes at the first unprinted applicant invoice, as in the MVP page.
        For je As Integer = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
            ' The check comes before the increment, so the page holds at most 26 rows.
            If gezaehlte_Pos = 26 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosAntragsteller_gedruckt += 1

            ' Continues the document numbering from the previous page. For example, after one full
            ' page the next row is 27.
            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosAntragsteller(je))
            With Rechnungen(DS)
                ' This form identifies the person by first name instead of a letter code.
                ' Applicant rows use the applicant's first name.
                e.Graphics.DrawString(Kundendaten.Antragsteller_Vorname, pr.Font8, pr.FColor, PX + 7, PY + 0.5)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 32, PY)
                e.Graphics.DrawString(.ReGeber, pr.Font8, pr.FColor, PX + 56, PY + 0.5)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 118, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 150, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 174, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                ' Rows are 6.8 mm apart. The 26th row sits at 62 + 25 × 6.8 = 232.
                PY += 6.8
            End With
        Next je
        For je As Integer = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1
            If gezaehlte_Pos = 26 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosEhegatte_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosEhegatte(je))
            With Rechnungen(DS)
                ' Spouse rows carry the spouse's first name.
                e.Graphics.DrawString(Kundendaten.Ehegatte_Vorname, pr.Font8, pr.FColor, PX + 7, PY + 0.5)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 32, PY)
                e.Graphics.DrawString(.ReGeber, pr.Font8, pr.FColor, PX + 56, PY + 0.5)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 118, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 150, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 174, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 6.8
            End With
        Next je
        For je As Integer = allePosKinder_gedruckt To listPosKinder.Count - 1
            If gezaehlte_Pos = 26 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosKinder_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosKinder(je))
            Vorname = ""
            With Kundendaten
                ' The same name comparison as on the MVP page, but it picks up the first name. The
                ' last matching child wins.
                If .Kind1_Nachname & ", " & .Kind1_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind1_Vorname
                If .Kind2_Nachname & ", " & .Kind2_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind2_Vorname
                If .Kind3_Nachname & ", " & .Kind3_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind3_Vorname
                If .Kind4_Nachname & ", " & .Kind4_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind4_Vorname
                If .Kind5_Nachname & ", " & .Kind5_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind5_Vorname
                If .Kind6_Nachname & ", " & .Kind6_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind6_Vorname
            End With
            With Rechnungen(DS)
                e.Graphics.DrawString(Vorname, pr.Font8, pr.FColor, PX + 7, PY + 0.5)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 32, PY)
                e.Graphics.DrawString(.ReGeber, pr.Font8, pr.FColor, PX + 56, PY + 0.5)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 118, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 150, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 174, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 6.8
            End With
        Next je

        ' A page with positions still remaining gets its number and the carry-over at y 242, and
        ' Seite is raised.
        If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
            e.Graphics.DrawString("Seite: " & Seite, pr.Font10B, pr.FColor, PX + 160, 10)
            e.Graphics.DrawString("Übertrag:", pr.Font10B, pr.FColor, PX + 100, 242)
            pr.Right(Summe_Übertrag.ToString("C"), PX + 150, 242, pr.Font10B, e)
            Seite += 1
        Else
            ' The page number appears on the final page only when there were earlier pages.
            If Seite > 1 Then e.Graphics.DrawString("Seite: " & Seite, pr.Font10B, pr.FColor, PX + 160, 10)
            e.Graphics.DrawString("Summe:", pr.Font10B, pr.FColor, PX + 100, 242)
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), PX + 150, 242, pr.Font10B, e)
            ' The place line uses only the town, without the postcode printed on the MVP page.
            e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX, 258)
        End If

        Img_Grundbild.Dispose()
        ' One page per Print call. The caller loops while positions remain.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' One RVK page with at most 22 entries, laid out like the RBK page (Beihilfe_RBK_drucken),
    ''' but with the person's own percentage and a running carry-over.
    ''' </summary>
    Private Sub Beihilfe_RVK_Bund_drucken(sender As Object, e As PrintPageEventArgs)
        ' Caps the page at 22 rows across all three groups.
        Dim gezaehlte_Pos As Integer = 0
        ' Stays 0 for a child row that matches none of the six children.
        Dim Kind_Nr As Byte
        Dim g As Graphics = e.Graphics

        pr.Millimeter(g)
        Dim Rect_Grundformular As New Rectangle(-2, -2, 210, 295)
        Dim Img_Grundbild As Image = Image.FromFile(ProgVariablen.PfadFormulare & "RVK_Bund_Summen.jpg")
        g.DrawImage(Img_Grundbild, Rect_Grundformular)

        ClassProgs.DemoDruck(e, False, False)

        ' Header at 12/15. Name and date are in the 12-point font, and the authority's personnel
        ' number sits 7 mm below them.
        Start.PX = 12 : Start.PY = 15
        e.Graphics.DrawString(Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname, pr.Font12, pr.FColor, PX, PY)
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, PX + 140, PY)
        e.Graphics.DrawString(Kundendaten.Antragsteller_PK_Behörde, pr.Font10, pr.FColor, PX, PY + 7)

        ' 22 Zeilen mit 5 mm ab 77 enden bei 182, über der Summenzeile bei 187
        PY = 77
        ' Resumes at the first unprinted applicant invoice.
        For je As Integer = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
            ' The check comes before the increment, so the page holds at most 22 rows.
            If gezaehlte_Pos = 22 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosAntragsteller_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosAntragsteller(je))
            With Rechnungen(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 5, PY)
                e.Graphics.DrawString("A", pr.Font10, pr.FColor, PX + 28, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 40, PY)
                ' The amount column ends at PX + 70, the same position used for the carry-over and
                ' total at y 187.
                pr.Right(.dblReSumme.ToString("C"), PX + 70, PY, pr.Font10, e)
                ' When another payer refunded part of the invoice, that amount goes in the right
                ' column. Otherwise the applicant's own percentage is printed at PX + 77.
                If .dblErstattung_von_anderer_Seite > 0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 92, PY, pr.Font10, e)
                Else
                    pr.Right(Kundendaten.Antragsteller_Erst_Prozent_Vers, PX + 77, PY, pr.Font10, e)
                End If
                Summe_Übertrag += .dblReSumme
                ' Rows are 5 mm apart, so the 22nd row lands at 77 + 21 × 5 = 182.
                PY += 5
            End With
        Next je
        For je As Integer = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1
            If gezaehlte_Pos = 22 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosEhegatte_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosEhegatte(je))
            With Rechnungen(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 5, PY)
                e.Graphics.DrawString("E", pr.Font10, pr.FColor, PX + 28, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 40, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 70, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 92, PY, pr.Font10, e)
                Else
                    ' The spouse's own percentage is used when no refund from another payer is
                    ' recorded.
                    pr.Right(Kundendaten.Ehegatte_Erst_Prozent_Vers, PX + 77, PY, pr.Font10, e)
                End If
                Summe_Übertrag += .dblReSumme
                PY += 5
            End With
        Next je
        For je As Integer = allePosKinder_gedruckt To listPosKinder.Count - 1
            If gezaehlte_Pos = 22 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosKinder_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosKinder(je))
            Kind_Nr = 0
            With Kundendaten
                ' The child number comes from the "Nachname, Vorname" comparison with the patient
                ' string. The last match wins.
                If .Kind1_Nachname & ", " & .Kind1_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 1
                If .Kind2_Nachname & ", " & .Kind2_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 2
                If .Kind3_Nachname & ", " & .Kind3_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 3
                If .Kind4_Nachname & ", " & .Kind4_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 4
                If .Kind5_Nachname & ", " & .Kind5_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 5
                If .Kind6_Nachname & ", " & .Kind6_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 6
            End With
            With Rechnungen(DS)
                ' Prozentsatz_Vers des Kindes
                ClassProgs.Einzel_Einstellung_Person_laden(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 5, PY)
                e.Graphics.DrawString("K" & Kind_Nr, pr.Font10, pr.FColor, PX + 28, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 40, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 70, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 92, PY, pr.Font10, e)
                Else
                    ' Prints the percentage loaded above for this invoice's person, not the
                    ' applicant's or the spouse's.
                    pr.Right(Prozentsatz_Vers, PX + 77, PY, pr.Font10, e)
                End If
                Summe_Übertrag += .dblReSumme
                PY += 5
            End With
        Next je

        ' A 12 by 4 white block at 71/187 is painted over the background in the sum row before the
        ' carry-over or total is written.
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(71, 187, 12, 4))
        ' With positions remaining, the page number goes at the top right at y 5, then Seite is
        ' raised and the carry-over is written in the sum row.
        If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
            e.Graphics.DrawString("Seite: " & Seite, pr.Font10B, pr.FColor, PX + 170, 5)
            Seite += 1
            e.Graphics.DrawString("Übertrag:", pr.Font10B, pr.FColor, PX + 30, 187)
            pr.Right(Summe_Übertrag.ToString("C"), PX + 70, 187, pr.Font10, e)
        Else
            ' A one-page run shows only the bare total. The "Summe:" label and the page number
            ' appear only when earlier pages exist.
            If Seite > 1 Then
                e.Graphics.DrawString("Seite: " & Seite, pr.Font10B, pr.FColor, PX + 170, 5)
                e.Graphics.DrawString("Summe:", pr.Font10B, pr.FColor, PX + 30, 187)
            End If
            ' The final total is always printed, taken from dblBeihilfe_GesamtSumme_Einreichungen.
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), PX + 70, 187, pr.Font10B, e)
        End If

        Img_Grundbild.Dispose()
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' One Performa Nord (Bremen) page with at most 20 entries, resuming from the class-level
    ''' counters like Beihilfe_SA_drucken; the child rows carry the child's first name.
    ''' </summary>
    Private Sub Beihilfe_Bremen_performa_drucken(sender As Object, e As PrintPageEventArgs)
        ' Caps the page at 20 rows, shared by the three groups.
        Dim gezaehlte_Pos As Integer = 0
        ' Reset per child row, so an unmatched child prints as "K " followed by nothing.
        Dim Vorname As String = ""
        Dim g As Graphics = e.Graphics

        pr.Millimeter(g)
        Dim Rect_Grundformular As New Rectangle(-2, -2, 210, 295)
        Dim Img_Grundbild As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Bremen_Performa_Summen.jpg")
        g.DrawImage(Img_Grundbild, Rect_Grundformular)

        ClassProgs.DemoDruck(e, False, False)

        ' Header at 20/28 with name, personnel number and form date.
        Start.PX = 20 : Start.PY = 28
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font10, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragsteller_PK_Beihilfe, pr.Font10, pr.FColor, PX + 100, PY)
            e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX + 145, PY)
        End With

        ' 20 Zeilen mit 8 mm ab 70 enden bei 222, über der Summenzeile bei 235
        PY = 70
        ' Resumes at the first unprinted applicant invoice, as on the other pages.
        For je As Integer = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
            ' The check comes before the increment, so the page holds at most 20 rows.
            If gezaehlte_Pos = 20 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosAntragsteller_gedruckt += 1

            ' Document numbers here use the 12-point font and continue across pages. For example,
            ' the first row after one full page is 21.
            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font12, e)
            BelegNr += 1
            DS = CInt(listPosAntragsteller(je))
            With Rechnungen(DS)
                e.Graphics.DrawString("A", pr.Font10, pr.FColor, PX + 8, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 30, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 55, PY)
                e.Graphics.DrawString(.ReGeber, pr.Font8, pr.FColor, PX + 68, PY + 0.5)
                pr.Right(.dblReSumme.ToString("C"), PX + 145, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 170, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                ' Rows are 8 mm apart. The 20th row sits at 70 + 19 × 8 = 222.
                PY += 8
            End With
        Next je
        For je As Integer = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1
            If gezaehlte_Pos = 20 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosEhegatte_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font12, e)
            BelegNr += 1
            DS = CInt(listPosEhegatte(je))
            With Rechnungen(DS)
                e.Graphics.DrawString("E", pr.Font10, pr.FColor, PX + 8, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 30, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 55, PY)
                e.Graphics.DrawString(.ReGeber, pr.Font8, pr.FColor, PX + 68, PY + 0.5)
                pr.Right(.dblReSumme.ToString("C"), PX + 145, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 170, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 8
            End With
        Next je
        For je As Integer = allePosKinder_gedruckt To listPosKinder.Count - 1
            If gezaehlte_Pos = 20 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosKinder_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font12, e)
            BelegNr += 1
            DS = CInt(listPosKinder(je))
            Vorname = ""
            With Kundendaten
                ' Same name comparison as on the Bayern page; the matched first name is printed
                ' after the letter K.
                If .Kind1_Nachname & ", " & .Kind1_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind1_Vorname
                If .Kind2_Nachname & ", " & .Kind2_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind2_Vorname
                If .Kind3_Nachname & ", " & .Kind3_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind3_Vorname
                If .Kind4_Nachname & ", " & .Kind4_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind4_Vorname
                If .Kind5_Nachname & ", " & .Kind5_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind5_Vorname
                If .Kind6_Nachname & ", " & .Kind6_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind6_Vorname
            End With
            With Rechnungen(DS)
                e.Graphics.DrawString("K " & Vorname, pr.Font8, pr.FColor, PX + 8, PY + 0.5)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 30, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 55, PY)
                e.Graphics.DrawString(.ReGeber, pr.Font8, pr.FColor, PX + 68, PY + 0.5)
                pr.Right(.dblReSumme.ToString("C"), PX + 145, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 170, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 8
            End With
        Next je

        ' While positions remain, the page number, the label and the running carry-over are
        ' printed, with the sum row at y 235.
        If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
            e.Graphics.DrawString("Seite: " & Seite, pr.Font10B, pr.FColor, PX + 155, 10)
            e.Graphics.DrawString("Übertrag:", pr.Font10B, pr.FColor, PX + 95, 235)
            pr.Right(Summe_Übertrag.ToString("C"), PX + 145, 235, pr.Font10B, e)
            Seite += 1
        Else
            ' The last page prints the page number only when there were earlier pages, then the
            ' total and the place and date line at y 252.
            If Seite > 1 Then e.Graphics.DrawString("Seite: " & Seite, pr.Font10B, pr.FColor, PX + 155, 10)
            e.Graphics.DrawString("Summe:", pr.Font10B, pr.FColor, PX + 95, 235)
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), PX + 145, 235, pr.Font10B, e)
            e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX, 252)
        End If

        Img_Grundbild.Dispose()
        ' One page per Print call. The calling loop starts the next page while positions remain.
        e.HasMorePages = False
    End Sub

#End Region

End Class
