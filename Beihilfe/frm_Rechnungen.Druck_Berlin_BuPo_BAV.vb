' Prints the Beihilfe summary forms for Berlin, BuPo and BAV by drawing invoice rows from
' Rechnungen over scanned form images, using the form-wide PrintDocument PD. Each
' Druck_einleiten_* method clears old PrintPage handlers, checks that its form image exists,
' attaches its page handler and then either opens a fresh PrintPreviewDialog or prints
' Einstellungen.AnzahlAusdrucke copies. Rows come from three index lists (applicant, spouse,
' children), always drawn in that order. The Berlin form shows 15 rows per page and keeps its
' progress in form-level counters between separate Print calls. BuPo puts everything on one
' landscape page and passes lists that are too long to Antrag_überladen. Checkbox handlers switch
' the Berlin screen between its general and Pflege variants.
Imports System.Drawing.Printing

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

#Region "Berlin_und_Hamburg"

    '################################################################################

#Region "Neue_Druckfunktionen"

#End Region

    'Berlin
    Private Sub Druck_einleiten_Berlin()
        flag_FormularFehler = False
        ' Runs before the handler is attached here and before every re-attach in the loops below,
        ' so PD does not collect several Beihilfe_Berlin_drucken subscriptions that would each
        ' draw over the same page.
        Druckhandler_löschen()
        ' Only the image that matches chk_Berlin_Pflege_Einreichungen ends the run: a missing
        ' Beihilfe image is ignored when Pflege is checked, and a missing Pflege image is ignored
        ' when it is not. Each exit reads flag_Formular_Vorhanden right after the matching check.
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Berlin_Summen_Beihilfe.jpg")
        If flag_Formular_Vorhanden = False AndAlso chk_Berlin_Pflege_Einreichungen.Checked = False Then Exit Sub
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Berlin_Summen_Pflege.jpg")
        If flag_Formular_Vorhanden = False AndAlso chk_Berlin_Pflege_Einreichungen.Checked = True Then Exit Sub

        ' This total stops the page loops. With all three lists empty it is 0, so the non-preview
        ' loop below prints nothing at all.
        alle_zudruckende_Positionen = listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count
        alle_Pos_gedruckt = 0
        allePosAntragsteller_gedruckt = 0
        allePosEhegatte_gedruckt = 0
        allePosKinder_gedruckt = 0

        With PD
            ' Seite starts at 3, and the page handler writes a number only when Seite > 3. The
            ' first page therefore stays unnumbered, and later pages show "- 4 -", "- 5 -" and so
            ' on.
            Seite = 3
            BelegNr = 1
            Summe_Übertrag = 0
            .DocumentName = "Beihilfeantrag_Berlin"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False

            ' In preview each ShowDialog renders one page and moves the shared counters forward.
            ' So the first dialog shows page one and every later dialog in the loop shows the next
            ' page.
            If flag_Druckvorschau = True Then
                AddHandler PD.PrintPage, AddressOf Beihilfe_Berlin_drucken

                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    pr.Druckknopf(PrintPreviewDialog1, False) 'this is the Printbutton
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)
                    .Document = PD
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        PD.Print()
                    End If
                    ' Repeats until the page handler has consumed every position. Each pass
                    ' re-attaches the handler and shows the dialog again for the following page.
                    Do Until alle_Pos_gedruckt >= alle_zudruckende_Positionen
                        Druckhandler_löschen()
                        AddHandler PD.PrintPage, AddressOf Beihilfe_Berlin_drucken
                        .Document = PD
                        If .ShowDialog = Windows.Forms.DialogResult.OK Then PD.Print()
                    Loop
                End With
                ' Leaving here skips Beihilfe_eingereicht_setzen, so a preview run never marks the
                ' submissions as filed.
                Exit Sub
            Else 'kein Printviewdialog
                ' Every copy resets the counters, the carried sum, Seite and BelegNr, so each copy
                ' starts at row 1 and page 3 again.
                For iii As Integer = 1 To Einstellungen.AnzahlAusdrucke
                    alle_Pos_gedruckt = 0
                    allePosAntragsteller_gedruckt = 0
                    allePosEhegatte_gedruckt = 0
                    allePosKinder_gedruckt = 0
                    Summe_Übertrag = 0
                    Seite = 3
                    BelegNr = 1
                    ' Each PD.Print produces exactly one page, because the handler always sets
                    ' HasMorePages = False. Pagination happens here by calling Print until
                    ' alle_Pos_gedruckt reaches the total.
                    Do Until alle_Pos_gedruckt >= alle_zudruckende_Positionen
                        Druckhandler_löschen()
                        AddHandler PD.PrintPage, AddressOf Beihilfe_Berlin_drucken
                        PrintPreviewDialog1.Document = PD
                        PD.Print()
                        PD.Dispose()
                    Loop
                Next
            End If
        End With
        ' Reached only on the non-preview path, after all copies have been printed.
        Beihilfe_eingereicht_setzen()
    End Sub

    ''' <summary>
    ''' Draws one Berlin page: the chosen form image, the header, then up to 15 rows. It continues
    ''' from wherever the previous page stopped (applicant rows first, then spouse, then children)
    ''' and finishes with a footer showing either the carried sum or the final total.
    ''' </summary>
    Private Sub Beihilfe_Berlin_drucken(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        Dim gr As Drawing.Rectangle
        Dim Vorname As String = ""
        Dim Kindzeile As Integer = 0
        PX = 15

        With e.Graphics
            pr.Millimeter(e.Graphics)
            PX = 16
            PY = 16.5
            Dim bild As Image 'Bild erstellen
            ' The form image is stretched over a 215 x 295 area that starts one unit left of and
            ' above the origin.
            gr = New Rectangle(-1, -1, 215, 295)

            If chk_Berlin_Pflege_Einreichungen.Checked = False Then
                bild = Image.FromFile(ProgVariablen.PfadFormulare & "Berlin_Summen_Beihilfe.jpg")
            Else
                bild = Image.FromFile(ProgVariablen.PfadFormulare & "Berlin_Summen_Pflege.jpg")
            End If
            .DrawImage(bild, gr)
            bild.Dispose()

            ClassProgs.DemoDruck(e, False, False)
            e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX + 95, PY)

            'Adresse antragsteller
            e.Graphics.DrawString(Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname, pr.Font10, pr.FColor, PX, PY)

            'Zeile 1
            e.Graphics.DrawString(Kundendaten.Antragsteller_PK_Behörde, pr.Font10, pr.FColor, PX + 119, PY + 1)

            PX = 15
            PY = 147

            ' Starting at allePosAntragsteller_gedruckt resumes after the rows already printed on
            ' earlier pages. Kindzeile counts rows on this page only, for all three lists
            ' together. For example, 15 rows from PY 147 in steps of 6.5 put the last row at 238,
            ' just above the footer at 244–245. Once the cap is reached, the spouse and children
            ' loops also exit immediately.
            For lll As Integer = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
                If Kindzeile = 15 Then Exit For
                Kindzeile += 1
                alle_Pos_gedruckt += 1
                allePosAntragsteller_gedruckt += 1
                e.Graphics.DrawString(BelegNr.ToString, pr.Font10, pr.FColor, PX, PY)
                BelegNr += 1
                e.Graphics.DrawString("A", pr.Font10, pr.FColor, PX + 7, PY)
                DS = CInt(listPosAntragsteller.Item(lll))
                With Rechnungen(DS)
                    Call ClassProgs.Einzel_Einstellung_Person_laden(DS)
                    e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 35, PY)

                    e.Graphics.DrawString(funcLeistungsart_Beihilfe_als_Wort(DS), pr.Font10, pr.FColor, PX + 56, PY)

                    ' Invoices whose ReGeber is "Rezept" leave this small-font column empty. Any
                    ' other issuer is printed right-aligned, 3 units lower than the row.
                    If .ReGeber <> "Rezept" Then pr.Right(.ReGeber, PX + 117, PY + 3, pr.Font6, e)
                    pr.Right(.dblReSumme.ToString("C"), PX + 136, PY, pr.Font10, e)
                    ' Summe_Übertrag keeps growing across pages and is printed as the carried sum
                    ' while rows remain.
                    Summe_Übertrag += .dblReSumme
                    PY = PY + 6.5
                End With
            Next

            ' Same row layout as the applicant block, but with "E" as the person marker and its
            ' own resume counter.
            For mmm As Integer = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1
                If Kindzeile = 15 Then Exit For
                Kindzeile += 1
                alle_Pos_gedruckt += 1
                allePosEhegatte_gedruckt += 1
                e.Graphics.DrawString(BelegNr.ToString, pr.Font10, pr.FColor, PX, PY)
                BelegNr += 1
                e.Graphics.DrawString("E", pr.Font10, pr.FColor, PX + 7, PY)
                DS = CInt(listPosEhegatte.Item(mmm))
                With Rechnungen(DS)
                    Call ClassProgs.Einzel_Einstellung_Person_laden(DS)
                    e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 35, PY)

                    e.Graphics.DrawString(funcLeistungsart_Beihilfe_als_Wort(DS), pr.Font10, pr.FColor, PX + 56, PY)

                    If .ReGeber <> "Rezept" Then pr.Right(.ReGeber, PX + 117, PY + 3, pr.Font6, e)
                    pr.Right(.dblReSumme.ToString("C"), PX + 136, PY, pr.Font10, e)
                    Summe_Übertrag += .dblReSumme
                    PY = PY + 6.5
                End With
            Next

            ' Children rows show the child's first name instead of a letter marker. The cap is
            ' tested before BelegNr is drawn, so a capped row consumes no number.
            For nnn As Integer = allePosKinder_gedruckt To listPosKinder.Count - 1
                If Kindzeile = 15 Then Exit For
                e.Graphics.DrawString(BelegNr.ToString, pr.Font10, pr.FColor, PX, PY)
                BelegNr += 1
                Kindzeile += 1
                alle_Pos_gedruckt += 1
                allePosKinder_gedruckt += 1
                DS = CInt(listPosKinder.Item(nnn))
                Vorname = ""
                With Kundendaten
                    ' Children are matched by the exact text "Nachname, Vorname" against
                    ' RePatient. If no child matches, Vorname stays "".
                    If .Kind1_Nachname & ", " & .Kind1_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind1_Vorname
                    If .Kind2_Nachname & ", " & .Kind2_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind2_Vorname
                    If .Kind3_Nachname & ", " & .Kind3_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind3_Vorname
                    If .Kind4_Nachname & ", " & .Kind4_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind4_Vorname
                    If .Kind5_Nachname & ", " & .Kind5_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind5_Vorname
                    ' All six checks run without stopping early, so if two children both match
                    ' RePatient, the later child's Vorname wins.
                    If .Kind6_Nachname & ", " & .Kind6_Vorname = Rechnungen(DS).RePatient Then Vorname = .Kind6_Vorname
                End With

                e.Graphics.DrawString(Vorname, pr.Font10, pr.FColor, PX + 7, PY)

                With Rechnungen(DS)
                    Call ClassProgs.Einzel_Einstellung_Person_laden(DS)
                    e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 35, PY)

                    e.Graphics.DrawString(funcLeistungsart_Beihilfe_als_Wort(DS), pr.Font10, pr.FColor, PX + 56, PY)

                    If .ReGeber <> "Rezept" Then pr.Right(.ReGeber, PX + 117, PY + 3, pr.Font6, e)
                    pr.Right(.dblReSumme.ToString("C"), PX + 136, PY, pr.Font10, e)
                    Summe_Übertrag += .dblReSumme
                    PY = PY + 6.5
                End With
            Next

            'Leeren Bereich füllen, weil er gelöscht wurde durch die Überschriften...
            .FillRectangle(Brushes.White, PX + 119, 244, 16, 6)
            ' Example: 20 positions. Page one prints 15 rows; 15 < 20, Seite is 3, so no page
            ' number is drawn. Seite becomes 4 and "Übertrag" shows the sum of those 15 rows. Page
            ' two prints 5 rows, draws "- 4 -" and then the final total.
            If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
                If Seite > 3 Then 'Seitennummer Summen-Formular
                    .FillRectangle(Brushes.White, PX + 80, 9, 10, 4)
                    e.Graphics.DrawString("- " & Seite & " -", pr.Font9B, pr.FColor, PX + 80, 10)
                End If
                Seite += 1 'Format geht bis drei
                .FillRectangle(Brushes.White, PX + 100, 244, 16, 6)
                e.Graphics.DrawString("Übertrag:", pr.Font10B, pr.FColor, PX + 98, 245)
                pr.Right(Summe_Übertrag.ToString("C"), PX + 135, 245, pr.Font10, e)
            Else
                If Seite > 3 Then 'Seitennummer Summen-Formular
                    .FillRectangle(Brushes.White, PX + 80, 9, 10, 4)
                    e.Graphics.DrawString("- " & Seite & " -", pr.Font9B, pr.FColor, PX + 80, 10)

                End If

                ' The last page shows dblBeihilfe_GesamtSumme_Einreichungen, not the
                ' Summe_Übertrag built up from the printed rows.
                pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), PX + 135, 245, pr.Font10, e)
            End If

            ' Always one page per Print call. Further pages come only from the loops in
            ' Druck_einleiten_Berlin.
            e.HasMorePages = False

        End With
    End Sub

    Private Sub btn_Berlin_Click(sender As Object, e As EventArgs) Handles btn_Berlin_Antrag.Click
        PDF_anzeigen("Berlin_Beihilfeantrag_0315.pdf")
    End Sub

    Private Sub btn_Berlin_Antrag_Pflege_Click(sender As Object, e As EventArgs) Handles btn_Berlin_Antrag_Pflege.Click
        PDF_anzeigen("Berlin_Pflegeantrag_0315.pdf")
    End Sub
    Private Sub btn_Berlin_Stammdaten_Click(sender As Object, e As EventArgs) Handles btn_Berlin_Stammdaten.Click
        'Stammdatenblatt und Pflege erbracht
        PDF_anzeigen("Berlin_Stammdatenblatt_0515.pdf")
    End Sub

    ''' <summary>
    ''' Picks the Leistungsart list file that matches the Pflege checkbox, checks that it exists
    ''' under PfadDaten_allgemein, and reloads the main menu's Leistungsart list from it.
    ''' </summary>
    Private Sub chk_Berlin_Pflege_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Berlin_Pflege_Rechnungen.CheckedChanged
        Dim Dateiname As String
        If chk_Berlin_Pflege_Rechnungen.Checked = True Then
            Dateiname = "Leistungsart_Berlin_Pflege.txt"
        Else
            Dateiname = "Leistungsart_Berlin_allgemein.txt"
        End If
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadDaten_allgemein, Dateiname)
        frm_Hauptmenü.Listfeld_Leistungsart_Beihilfe_belegen(Dateiname)
    End Sub

    ''' <summary>
    ''' Shows only the form button that matches the selected variant, refills the submissions grid
    ''' and reloads the matching Leistungsart list. Unlike the handler above, it does not check that
    ''' the file exists first.
    ''' </summary>
    Private Sub chk_Berlin_Pflege_Einreichungen_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Berlin_Pflege_Einreichungen.CheckedChanged
        If chk_Berlin_Pflege_Einreichungen.Checked = True Then
            btn_Berlin_Antrag_Pflege.Visible = True
            btn_Berlin_Antrag.Visible = False
        Else
            btn_Berlin_Antrag_Pflege.Visible = False
            btn_Berlin_Antrag.Visible = True
        End If
        Grid_Einreichungen_füllen()

        Dim Dateiname As String
        If chk_Berlin_Pflege_Einreichungen.Checked = True Then
            Dateiname = "Leistungsart_Berlin_Pflege.txt"
        Else
            Dateiname = "Leistungsart_Berlin_allgemein.txt"
        End If
        frm_Hauptmenü.Listfeld_Leistungsart_Beihilfe_belegen(Dateiname)
    End Sub

    Private Sub lbl_Info_Berlin_Click(sender As Object, e As EventArgs) Handles lbl_Info_Berlin.Click
        Hilfe_anzeigen("43")
    End Sub

#End Region


#Region "BuPo"

    ''' <summary>
    ''' Prints the BuPo summary as a single landscape page. If BuPo_Summenzusammenstellung.jpg is
    ''' missing, nothing happens and no handler is attached.
    ''' </summary>
    Private Sub Druck_einleiten_BP()

        Druckhandler_löschen()
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "BuPo_Summenzusammenstellung.jpg")
        If flag_Formular_Vorhanden = True Then
            AddHandler PD.PrintPage, AddressOf Beihilfe_BP_drucken

            PosAntragsteller_gedruckt = 0
            PosEhegatte_gedruckt = 0
            PosKinder_gedruckt = 0
            ' This 0 is replaced by Beihilfe_BP_drucken, which sets BelegNr to 1 at the start of
            ' every page it draws.
            BelegNr = 0

            Summe_Einreichungen_Antragsteller = 0
            Summe_Einreichungen_Ehegatte = 0
            Summe_Einreichungen_Kinder = 0

            With PD
                .DocumentName = "Summenzusammenstellung BP"
                .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
                .DefaultPageSettings.Landscape = True

                If flag_Druckvorschau = True Then
                    If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                    PrintPreviewDialog1 = New PrintPreviewDialog
                    With PrintPreviewDialog1
                        If flag_Druckvorschau = True Then
                            pr.Druckknopf(PrintPreviewDialog1, False) 'this is the Printbutton
                        End If
                        .Size = New Size(PrintviewWidth, printviewHeight)
                        .Text = PD.DocumentName
                        .MinimumSize = New Size(375, 250)
                        .Document = PD
                        If .ShowDialog = Windows.Forms.DialogResult.OK Then
                            PD.Print()
                        End If
                    End With
                    ' 22 rows is the column capacity. Starting at PY 60 in steps of 5.93, row 22
                    ' sits at about 184.5, and the total is printed at 192. Longer lists are
                    ' handled by Antrag_überladen after the preview closes.
                    If (listPosAntragsteller.Count > 22) Or (listPosEhegatte.Count > 22) Or (listPosKinder.Count > 22) Then
                        Call Antrag_überladen()
                    End If
                Else
                    For iii As Integer = 1 To Einstellungen.AnzahlAusdrucke
                        PD.Print()
                        PD.Dispose()
                    Next
                    ' The handler is removed only on this path. The preview path leaves it
                    ' attached until the next Druckhandler_löschen.
                    RemoveHandler PD.PrintPage, AddressOf Beihilfe_BP_drucken
                    If (listPosAntragsteller.Count > 22) Or (listPosEhegatte.Count > 22) Or (listPosKinder.Count > 22) Then
                        Call Antrag_überladen()
                    Else
                        ' Submissions are marked as filed only on the printer path and only when
                        ' no list is over the limit.
                        Beihilfe_eingereicht_setzen()
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Draws all positions on one page in three columns (applicant, spouse, children), each 81
    ''' units apart. It resets BelegNr and the per-person counters on every call, so every preview
    ''' render and every printed copy numbers from 1.
    ''' </summary>
    Private Sub Beihilfe_BP_drucken(sender As Object, e As PrintPageEventArgs)
        BelegNr = 1
        PosAntragsteller_gedruckt = 0
        PosEhegatte_gedruckt = 0
        PosKinder_gedruckt = 0

        With e.Graphics
            pr.Millimeter(e.Graphics)

            PX = 15
            PY = 22

            Dim Source As Rectangle

            Dim bild As Image 'Bild erstellen
            ' The image is drawn over a 315 x 217 area offset to -15/-7, which covers the
            ' landscape page.
            Source = New Rectangle(-15, -7, 315, 217)

            bild = Image.FromFile(ProgVariablen.PfadFormulare & "BuPo_Summenzusammenstellung.jpg")
            .DrawImage(bild, Source)
            bild.Dispose()

            ClassProgs.DemoDruck(e, False, False)
            e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, PX, PY)

            e.Graphics.DrawString(Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname, pr.Font12, pr.FColor, PX + 53, PY)

            e.Graphics.DrawString(Kundendaten.Antragsteller_PK_Behörde, pr.Font12, pr.FColor, PX + 227, PY)
            PX = 12
            PY = 60

            For iii As Integer = 0 To listPosAntragsteller.Count - 1
                PosAntragsteller_gedruckt += 1
                pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
                BelegNr += 1
                DS = CInt(listPosAntragsteller.Item(iii))
                With Rechnungen(DS)
                    Call ClassProgs.Einzel_Einstellung_Person_laden(DS)
                    e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font7, pr.FColor, PX + 6, PY + 0.3)
                    e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 21, PY)
                    pr.Right(.dblReSumme.ToString("C"), PX + 55, PY, pr.Font10, e)
                    ' A reimbursement from another party is printed only when it is positive. Zero
                    ' or negative amounts leave the column blank.
                    If .dblErstattung_von_anderer_Seite > 0 Then
                        pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 77, PY, pr.Font10, e)
                    End If
                    PY = PY + 5.93
                End With
            Next

            PX = 93
            PY = 60

            For iii As Integer = 0 To listPosEhegatte.Count - 1
                PosEhegatte_gedruckt += 1
                pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
                BelegNr += 1
                DS = CInt(listPosEhegatte.Item(iii))
                With Rechnungen(DS)
                    Call ClassProgs.Einzel_Einstellung_Person_laden(DS)
                    e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font7, pr.FColor, PX + 6, PY + 0.3)
                    e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 21, PY)
                    pr.Right(.dblReSumme.ToString("C"), PX + 55, PY, pr.Font10, e)
                    If .dblErstattung_von_anderer_Seite > 0 Then
                        pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 77, PY, pr.Font10, e)
                    End If
                    PY = PY + 5.93
                End With
            Next

            PX = 174
            PY = 60

            Dim Patientenname() As String
            For iii As Integer = 0 To listPosKinder.Count - 1
                PosKinder_gedruckt += 1
                DS = CInt(listPosKinder.Item(iii))
                pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
                BelegNr += 1
                With Rechnungen(DS)
                    Call ClassProgs.Einzel_Einstellung_Person_laden(DS)
                    e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font7, pr.FColor, PX + 6, PY + 0.3)
                    e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 21, PY)
                    pr.Right(.dblReSumme.ToString("C"), PX + 55, PY, pr.Font10, e)
                    If .dblErstattung_von_anderer_Seite > 0 Then
                        pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 77, PY, pr.Font10, e)
                    End If
                    ' Split keeps the text after the comma unchanged, so "Name, Vorname" puts "
                    ' Vorname" (with its leading space) on the second line. Only the first two
                    ' parts are drawn if there are more commas.
                    If Rechnungen(DS).RePatient.Contains(",") Then
                        Patientenname = Split(Rechnungen(DS).RePatient, ",")
                        e.Graphics.DrawString(Patientenname(0), pr.Font7, pr.FColor, PX + 80, PY)
                        e.Graphics.DrawString(Patientenname(1), pr.Font7, pr.FColor, PX + 79, PY + 3)
                    Else
                        e.Graphics.DrawString(Rechnungen(DS).RePatient, pr.Font7, pr.FColor, PX + 80, PY)
                    End If
                    PY = PY + 5.93
                End With
            Next
            Summe_Einreichungen_Gesamt = dblBeihilfe_GesamtSumme_Einreichungen
            ' The total uses the "N2" format, with no currency symbol, unlike the "C" amounts in
            ' the rows, and is placed at fixed page coordinates.
            pr.Right(Summe_Einreichungen_Gesamt.ToString("N2"), 242, 192, pr.Font12, e)
            PY = PY + 5.6
            e.HasMorePages = False

        End With
    End Sub

#End Region

#Region "Beihilfe_BAV"

#Region "Druckfunktionen"


    ''' <summary>
    ''' Same flow as Druck_einleiten_BP, but for the BAV form with Beihilfe_BAV_drucken as page
    ''' handler. The overflow limit per list is 13 rows instead of 22.
    ''' </summary>
    Private Sub Druck_einleiten_BAV()

        Druckhandler_löschen()
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "BAV_Summenzusammenstellung.jpg")

        If flag_Formular_Vorhanden = True Then
            AddHandler PD.PrintPage, AddressOf Beihilfe_BAV_drucken

            PosAntragsteller_gedruckt = 0
            PosEhegatte_gedruckt = 0
            PosKinder_gedruckt = 0
            BelegNr = 0

            Summe_Einreichungen_Antragsteller = 0
            Summe_Einreichungen_Ehegatte = 0
            Summe_Einreichungen_Kinder = 0

            With PD
                .DocumentName = "Summenzusammenstellung BAV"
                .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
                .DefaultPageSettings.Landscape = True

                If flag_Druckvorschau = True Then
                    If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                    PrintPreviewDialog1 = New PrintPreviewDialog
                    With PrintPreviewDialog1
                        If flag_Druckvorschau = True Then
                            pr.Druckknopf(PrintPreviewDialog1, False) 'this is the Printbutton
                        End If
                        .Size = New Size(PrintviewWidth, printviewHeight)
                        .Text = PD.DocumentName
                        .MinimumSize = New Size(375, 250)
                        .Document = PD
                        If .ShowDialog = Windows.Forms.DialogResult.OK Then
                            PD.Print()
                        End If
                    End With
                    ' More than 13 positions in any one list sends the run to Antrag_überladen
                    ' after the preview closes.
                    If (listPosAntragsteller.Count > 13) Or (listPosEhegatte.Count > 13) Or (listPosKinder.Count > 13) Then
                        Call Antrag_überladen()
                    End If
                Else
                    For iii As Integer = 1 To Einstellungen.AnzahlAusdrucke
                        PD.Print()
                        PD.Dispose()
                    Next
                    RemoveHandler PD.PrintPage, AddressOf Beihilfe_BAV_drucken
                    If (listPosAntragsteller.Count > 13) Or (listPosEhegatte.Count > 13) Or (listPosKinder.Count > 13) Then
                        Call Antrag_überladen()
                    Else
                        ' As with BuPo, marking as filed happens only after printing to the
                        ' printer and only when every list fits within 13 rows.
                        Beihilfe_eingereicht_setzen()
                    End If
                End If
            End With
        End If
    End Sub

#End Region

#End Region



End Class
