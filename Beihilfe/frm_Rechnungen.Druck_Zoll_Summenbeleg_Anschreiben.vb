' Prints the claim paperwork for a submission from form data: the Zoll summary form, a multi-page
' receipt list and a one-page cover letter. It also turns type codes into words and picks one
' person's first name and birth date. Each print routine is a PrintPage handler on the shared
' PrintDocument PD, and Summen_Beleg_drucken_einleiten chooses which handler to attach before
' printing. The handlers share form-level position and counter fields (PX, PY, BelegNr). Static
' locals carry the current row from one page to the next, and they are cleared only when the last
' row has been drawn.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal
Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PrintPage handler that draws rows of DaGr_Einreichungen onto a scanned form image, one
    ''' character per printed box. The static aZ holds the grid row to resume from on the next page,
    ''' and BelegNr counts pages for the box at the top left. Both are reset only after the last
    ''' row, so a job cancelled partway through keeps them.
    ''' </summary>
    Private Sub Beihilfe_Zoll_drucken(sender As Object, e As PrintPageEventArgs)
        ' Deckblatt mit Summenblatt drucken
        BelegNr += 1
        Static aZ As Integer = 0
        Dim i As Integer
        Dim DS As Integer
        Dim k As Integer
        Dim p As Single
        Dim dblSumme As String
        Dim Preis As String()
        ' i counts rows on the current page starting at 1, and the check below breaks the page
        ' when i reaches 20, so each page takes at most 19 rows.
        i = 1
        With e.Graphics
            pr.Millimeter(e.Graphics)
            Dim rectDest As New Rectangle(-4, -2, 300, 210)
            ' The form image is loaded again for every page, and Using disposes it once it is
            ' drawn, so no file handle stays open between pages.
            Using imgFrontJpg As Image = Bitmap.FromFile(ProgVariablen.PfadFormulare & "Zoll_Summen_1-20.jpg")
                .DrawImage(imgFrontJpg, rectDest)
            End Using
        End With
        ClassProgs.DemoDruck(e, False, False)

        'Antragsteller
        PY = 25
        PX = 17
        ' The white rectangle blanks the page-number box on the form image before BelegNr is drawn
        ' into it.
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(PX, PY, 7, 5))
        e.Graphics.DrawString(BelegNr.ToString, pr.Font14, pr.FColor, PX, PY - 1)
        p = 0
        ' Each character of the authority key goes in its own box 4.4 units apart, starting at PX
        ' + 205 = 222.
        For k = 0 To Kundendaten.Antragsteller_PK_Behörde.Length - 1
            e.Graphics.DrawString(Kundendaten.Antragsteller_PK_Behörde.Substring(k, 1), pr.Font12, pr.FColor, PX + 205 + p, PY)
            p += 4.4
        Next

        ' *******************************************************************************************
        '   Tabelle der belge füllen
        ' *******************************************************************************************
        PY = 47
        ' Starting the loop from the static aZ resumes at the row where the previous page stopped.
        For aZ = aZ To DaGr_Einreichungen.RowCount - 1
            DS = DaGr_Einreichungen.Item(0, aZ).Value
            ' The page break comes before anything is drawn and before aZ advances, so the row
            ' that triggers it is printed first on the next page.
            If i = 20 Then
                e.HasMorePages = True
                i = 1
                Exit Sub
            End If
            PX = 25.5
            ' Beleg-Nr.
            p = 0
            ' Column 1 is printed as characters at indices 0–1, 3–4 and 6–10 in separate boxes;
            ' the extra 4.8 gaps stand in for the skipped indices 2 and 5. The value must have at
            ' least 11 characters or Substring throws.
            For k = 0 To 1
                e.Graphics.DrawString(DaGr_Einreichungen.Item(1, aZ).Value.ToString.Substring(k, 1), pr.Font12, pr.FColor, PX + p, PY)
                p += 4.4
            Next
            p += 4.8
            For k = 3 To 4
                e.Graphics.DrawString(DaGr_Einreichungen.Item(1, aZ).Value.ToString.Substring(k, 1), pr.Font12, pr.FColor, PX + p, PY)
                p += 4.4
            Next
            p += 4.8
            For k = 6 To 10
                e.Graphics.DrawString(DaGr_Einreichungen.Item(1, aZ).Value.ToString.Substring(k, 1), pr.Font12, pr.FColor, PX + p, PY)
                p += 4.4
            Next
            ' Betrag
            PX = 90
            p = 0
            ' The amount is formatted as currency, cleaned by
            ' ClassProgs.func_ohneEZeichenundTausender and split at the comma into whole and
            ' fractional parts. This assumes a comma decimal separator and at least two fractional
            ' digits in Preis(1).
            dblSumme = Rechnungen(DS).dblReSumme.ToString("C")
            Preis = Split(ClassProgs.func_ohneEZeichenundTausender(dblSumme), ",")
            ' Whole-number digits are drawn right to left from PX = 90 so they line up on the
            ' right edge. For example, "1234,56" puts 4 at 90, 3 at 85.6, 2 at 81.2 and 1 at 76.8,
            ' then the cents 5 and 6 at 97.5 and 101.9.
            For k = Preis(0).Length - 1 To 0 Step -1
                e.Graphics.DrawString(Preis(0).Substring(k, 1), pr.Font12, pr.FColor, PX - p, PY)
                p += 4.4
            Next
            PX += 7.5
            p = 0
            For k = 0 To 1
                e.Graphics.DrawString(Preis(1).Substring(k, 1), pr.Font12, pr.FColor, PX + p, PY)
                p += 4.4
            Next
            ' Erstattung von anderer Seite
            PX = 127
            p = 0
            ' The refund column uses the same digit layout anchored at 127 and stays empty when
            ' there is no refund from another party.
            If Rechnungen(DS).dblErstattung_von_anderer_Seite > 0 Then
                dblSumme = Rechnungen(DS).dblErstattung_von_anderer_Seite.ToString("C")
                Preis = Split(ClassProgs.func_ohneEZeichenundTausender(dblSumme), ",")
                For k = Preis(0).Length - 1 To 0 Step -1
                    e.Graphics.DrawString(Preis(0).Substring(k, 1), pr.Font12, pr.FColor, PX - p, PY)
                    p += 4.4
                Next
                PX += 7.5
                p = 0
                For k = 0 To 1
                    e.Graphics.DrawString(Preis(1).Substring(k, 1), pr.Font12, pr.FColor, PX + p, PY)
                    p += 4.4
                Next
            End If
            i += 1
            PY += 7.7
        Next
        ' Reached only after the last row, so the next print job starts again at row 0 and page 1.
        BelegNr = 0
        aZ = 0
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Prepares PD and starts the receipt printout, either through a fresh preview dialog or by
    ''' printing directly as many times as Einstellungen.AnzahlAusdrucke says.
    ''' </summary>
    Private Sub Summen_Beleg_drucken_einleiten()

        ' Old handlers are removed first so that only one PrintPage handler draws each page.
        Druckhandler_löschen()
        ' An ordered table goes to the table handler; otherwise Summen_Beleg_drucken builds the
        ' list grouped by person.
        If Not flag_Tabelle_geordnet Then
            AddHandler PD.PrintPage, AddressOf Summen_Beleg_drucken
        Else
            AddHandler PD.PrintPage, AddressOf Druck_Tabelle_Einreichungen_nach_Ordnung
        End If
        ' Counters and totals are cleared here so that each job starts from zero.
        PosAntragsteller_gedruckt = 0
        PosEhegatte_gedruckt = 0
        PosKinder_gedruckt = 0
        BelegNr = 0
        Summe_Einreichungen_Antragsteller = 0
        Summe_Einreichungen_Ehegatte = 0
        Summe_Einreichungen_Kinder = 0
        With PD
            .DocumentName = "Summen Beihilfeantrag"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False
            If flag_Druckvorschau Then
                ' A new preview dialog is built for every call, and the previous one is disposed
                ' first.
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    If flag_Druckvorschau Then
                        pr.Druckknopf(PrintPreviewDialog1, False)
                    End If
                    .Size = New System.Drawing.Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)
                    .Document = PD
                    ' The job is only sent to the printer if the preview dialog returns OK.
                    ' BelegNr is reset first because the preview run already advanced it.
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        BelegNr = 0
                        PD.Print()
                    End If
                End With
            Else
                ' BelegNr is reset before each copy so that every copy numbers its receipts from
                ' 1.
                For i = 1 To Einstellungen.AnzahlAusdrucke
                    BelegNr = 0
                    PD.Print()
                    PD.Dispose()
                Next
                RemoveHandler PD.PrintPage, AddressOf Summen_Beleg_drucken
                ' The submission is only marked as submitted on the direct-print path, not after
                ' printing from the preview.
                Beihilfe_eingereicht_setzen()
            End If
        End With
    End Sub


    ''' <summary>
    ''' PrintPage handler that lists receipts in three sections: applicant, spouse and children.
    ''' Each section has a heading with its total. Static counters remember, across pages, the next
    ''' list index for each section, whether its heading is done, the page number and the rows drawn
    ''' so far. Everything resets once the rows drawn equal the combined length of the three lists.
    ''' </summary>
    Private Sub Summen_Beleg_drucken(sender As Object, e As PrintPageEventArgs)
        ' Deckblatt mit Summenblatt drucken
        If flag_Tabelle_geordnet Then
            Druck_einleiten_Tabelle_Einreichungen()
            Exit Sub
        End If
        Dim summe_A As Double
        Dim summe_E As Double
        Dim summe_K As Double
        ' Rows printed across all pages are compared with this total to decide when the document
        ' is complete.
        Dim zaehlanzahl = listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count
        Static Seite As Integer
        Static Zeilen_gesamt As Integer
        Static ZeileA_user As Integer
        Static ZeileA_posi As Integer
        Static ZeileE_user As Integer
        Static ZeileE_posi As Integer
        Static ZeileK_kind As Integer
        Static ZeileK_posi As Integer
        Static Flag_Summe_A_gedruckt As Boolean
        Static Flag_Summe_E_gedruckt As Boolean
        Static Flag_Summe_K_gedruckt As Boolean
        Dim i As Integer
        ' The section totals are rebuilt from the full lists on every page, before any row is
        ' drawn, so each heading shows the total for its whole list.
        For i = 0 To listPosAntragsteller.Count - 1
            DS = listPosAntragsteller(i)
            With Rechnungen(DS)
                summe_A += .dblReSumme
            End With
        Next
        For i = 0 To listPosEhegatte.Count - 1
            DS = listPosEhegatte(i)
            With Rechnungen(DS)
                summe_E += .dblReSumme
            End With
        Next
        For i = 0 To listPosKinder.Count - 1
            DS = listPosKinder(i)
            With Rechnungen(DS)
                summe_K += .dblReSumme
            End With
        Next
        ' Belegdruck
        Seite += 1
        PX = 15
        pr.Millimeter(e.Graphics)
        PX = 10
        PY = 10
        ClassProgs.DemoDruck(e, False, False)
        ' The page header, with page number, name, date, area and the total from lbl_Summe, is
        ' repeated on every page.
        e.Graphics.DrawString("Seite: " & Seite, pr.Font12, pr.FColor, PX + 170, 15)
        e.Graphics.DrawString(Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname, pr.Font12, pr.FColor, PX, PY)
        If flag_Beihilfe Then
            e.Graphics.DrawString("Beihilfeantrag vom: " & dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, PX, PY + 7)

            e.Graphics.DrawString(strBeihilfebereich, pr.Font10, pr.FColor, PX, PY + 12)
            pr.Right(Kundendaten.Antragsteller_PK, PX + 181, PY, pr.Font12, e)
        Else
            e.Graphics.DrawString("Versicherung-Antrag vom: " & dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, PX, PY + 7)

            e.Graphics.DrawString(strVersicherung, pr.Font10, pr.FColor, PX, PY + 12)
            pr.Right(DatenVersicherung.Versicherungsnummer, PX + 181, PY, pr.Font12, e)
        End If
        pr.Right("Summe: " & lbl_Summe.Text, PX + 141, PY + 7, pr.Font12B, e)
        ' Antragsteller
        If Seite > 1 Then PY = 30
        ' Each heading is drawn once per job. Its line sits 7 units above the column titles.
        If Flag_Summe_A_gedruckt = False Then
            PY += 25
            pr.Right(summe_A.ToString("C"), PX + 141, PY - 7, pr.Font10B, e)
            e.Graphics.DrawString("Belege Antragsteller", pr.Font12, pr.FColor, PX, PY - 7)
            e.Graphics.DrawString("lfd. Nr Beleg Nr.   Datum     Leistungsart    von", pr.Font10, pr.FColor, PX, PY)
            e.Graphics.DrawString("Betrag    %%    von anderer Seite", pr.Font10, pr.FColor, PX + 130, PY)
            PY += 5
            Flag_Summe_A_gedruckt = True
        End If
        ' Variable für laufende Nummer der Aufzählung
        If ZeileA_posi <= listPosAntragsteller.Count Then
            ' Rows stop once PY passes 270. On page 1 rows start at 40 and step 5.6, so 40 + 5.6 ×
            ' 41 = 269.6 is the last row drawn and 42 applicant rows fit.
            For ZeileA_user = ZeileA_user To listPosAntragsteller.Count - 1
                If PY > 270 Then Exit For
                ZeileA_posi += 1
                Zeilen_gesamt += 1
                BelegNr += 1
                pr.Right(BelegNr, PX + 5, PY, pr.Font10, e)
                DS = listPosAntragsteller(ZeileA_user)
                With Rechnungen(DS)
                    pr.Right(.intDSNr.ToString, PX + 20, PY, pr.Font10, e)
                    ' This runs for each row before Prozentsatz_Vers is printed, so the percentage
                    ' column shows the value as it stands after that call for the record.
                    ClassProgs.Einzel_Einstellung_Person_laden(DS)
                    e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 25, PY)
                    e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 50, PY)
                    e.Graphics.DrawString(.ReGeber, pr.Font10, pr.FColor, PX + 65, PY)
                    pr.Right(.dblReSumme.ToString("C"), PX + 141, PY, pr.Font10, e)
                    ' A row shows either the refund from another party at +175 or the percentage
                    ' at +150, never both.
                    If .dblErstattung_von_anderer_Seite > 0 Then        'Erstattung von andere Seite
                        pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 175, PY, pr.Font10, e)
                    Else
                        pr.Right(Prozentsatz_Vers.ToString, PX + 150, PY, pr.Font10, e)
                    End If
                    summe_A += .dblReSumme
                    PY += 5.6
                End With
            Next
        End If
        ' Ehegatte
        If Flag_Summe_E_gedruckt = False Then
            ' Before a new section heading, 15 units of space are added. If that passes 260 the
            ' page ends, and the heading is drawn first thing on the next page.
            PY += 15
            If PY > 260 Then
                e.HasMorePages = True
                Exit Sub
            End If
            pr.Right(summe_E.ToString("C"), PX + 141, PY - 7, pr.Font10B, e)
            e.Graphics.DrawString("Belege Ehegatte", pr.Font12, pr.FColor, PX, PY - 7)
            e.Graphics.DrawString("lfd. Nr Beleg Nr.   Datum     Leistungsart    von", pr.Font10, pr.FColor, PX, PY)
            e.Graphics.DrawString("Betrag    %%    von anderer Seite", pr.Font10, pr.FColor, PX + 130, PY)
            PY += 5
            Flag_Summe_E_gedruckt = True
        End If
        ' Variable für laufende Nummer der Aufzählung
        If ZeileE_posi <= listPosEhegatte.Count Then
            For ZeileE_user = ZeileE_user To listPosEhegatte.Count - 1
                ZeileE_posi += 1
                If PY > 270 Then Exit For
                Zeilen_gesamt += 1
                BelegNr += 1
                e.Graphics.DrawString(BelegNr.ToString, pr.Font10, pr.FColor, PX, PY)
                DS = listPosEhegatte(ZeileE_user)
                With Rechnungen(DS)
                    pr.Right(.intDSNr.ToString, PX + 20, PY, pr.Font10, e)
                    ClassProgs.Einzel_Einstellung_Person_laden(DS)
                    e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 25, PY)
                    e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 50, PY)
                    e.Graphics.DrawString(.ReGeber, pr.Font10, pr.FColor, PX + 65, PY)
                    pr.Right(.dblReSumme.ToString("C"), PX + 141, PY, pr.Font10, e)
                    If .dblErstattung_von_anderer_Seite > 0 Then        'Erstattung von andere Seite
                        pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 175, PY, pr.Font10, e)
                    Else
                        pr.Right(Prozentsatz_Vers.ToString, PX + 150, PY, pr.Font10, e)
                    End If
                    summe_E += .dblReSumme
                    PY += 5.6
                End With
            Next
        End If
        ' Kinder
        If Flag_Summe_K_gedruckt = False Then
            PY += 15
            If PY > 260 Then
                e.HasMorePages = True
                Exit Sub
            End If
            pr.Right(summe_K.ToString("C"), PX + 141, PY - 7, pr.Font10B, e)
            e.Graphics.DrawString("Belege Kinder", pr.Font12, pr.FColor, PX, PY - 7)
            e.Graphics.DrawString("lfd. Nr Beleg Nr.   Datum     Leistungsart    von", pr.Font10, pr.FColor, PX, PY)
            e.Graphics.DrawString("Betrag    %%    von anderer Seite", pr.Font10, pr.FColor, PX + 130, PY)
            PY += 5
            Flag_Summe_K_gedruckt = True
        End If
        ' Variable für laufende Nummer der Aufzählung
        If ZeileK_posi <= listPosKinder.Count Then
            ' The children section follows the same pattern as the spouse section. The loop
            ' variable is the static ZeileK_kind, so the next page resumes at the first child row
            ' that was not drawn.
            For ZeileK_kind = ZeileK_kind To listPosKinder.Count - 1
                ZeileK_posi += 1
                If PY > 270 Then Exit For
                Zeilen_gesamt += 1
                BelegNr += 1
                e.Graphics.DrawString(BelegNr.ToString, pr.Font10, pr.FColor, PX, PY)
                DS = listPosKinder(ZeileK_kind)
                With Rechnungen(DS)
                    pr.Right(.intDSNr.ToString, PX + 20, PY, pr.Font10, e)
                    ClassProgs.Einzel_Einstellung_Person_laden(DS)
                    e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 25, PY)
                    e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 50, PY)
                    e.Graphics.DrawString(.ReGeber, pr.Font10, pr.FColor, PX + 65, PY)
                    pr.Right(.dblReSumme.ToString("C"), PX + 141, PY, pr.Font10, e)
                    If .dblErstattung_von_anderer_Seite > 0 Then        'Erstattung von andere Seite
                        pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 175, PY, pr.Font10, e)
                    Else
                        pr.Right(Prozentsatz_Vers.ToString, PX + 150, PY, pr.Font10, e)
                    End If
                    summe_K += .dblReSumme
                    PY += 5.6
                End With
            Next
        End If
        ' The job ends only when every listed row has been drawn. If a page ended early by Exit
        ' Sub, this block is skipped and the static state stays in place for the next page.
        If Zeilen_gesamt = zaehlanzahl Then
            e.HasMorePages = False
            Zeilen_gesamt = 0
            Seite = 0
            ZeileA_user = 0
            ZeileE_user = 0
            ZeileK_kind = 0
            ZeileA_posi = 0
            ZeileE_posi = 0
            ZeileK_posi = 0
            Flag_Summe_A_gedruckt = False
            Flag_Summe_E_gedruckt = False
            Flag_Summe_K_gedruckt = False
        Else
            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' Draws a one-page cover letter: sender block, insurer address, policy number, the number of
    ''' receipts, the total amount and the bank details for the refund.
    ''' </summary>
    Private Sub Anscheiben_drucken(sender As Object, e As PrintPageEventArgs)
        ' Anschreiben zum Beihilfeantrag drucken
        With e.Graphics
            pr.Millimeter(e.Graphics)
        End With
        PX = 15
        PY = 10
        ClassProgs.DemoDruck(e, False, False)
        e.Graphics.DrawString(VN_Ort & " den, " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX + 115, PY)
        e.Graphics.DrawString(VN_Weg, pr.Font10, pr.FColor, PX + 126, PY + 5)
        e.Graphics.DrawString(VN_Vorname & " " & VN_Name, pr.Font10, pr.FColor, PX, PY)
        ' Without the salutation line, PY moves up 5 so that the phone and e-mail lines close the
        ' gap.
        If flag_DG_Drucken Then e.Graphics.DrawString(VN_Anrede, pr.Font10, pr.FColor, PX, PY + 5) Else PY -= 5
        e.Graphics.DrawString("Tel.: " & VN_Telefon, pr.Font10, pr.FColor, PX, PY + 10)
        e.Graphics.DrawString("E-Mail: " & VN_EMail, pr.Font10, pr.FColor, PX, PY + 15)
        PY = 50
        e.Graphics.DrawString(strAbsenderzeile, pr.Font8, pr.FColor, PX, PY)
        pr.LineH(PX, PY + 4, 82, e)
        e.Graphics.DrawString(strVersicherung, pr.Font10, pr.FColor, PX, PY + 5)
        e.Graphics.DrawString(strVersicherungWeg, pr.Font10, pr.FColor, PX, PY + 10)
        e.Graphics.DrawString(strVersicherungort, pr.Font10, pr.FColor, PX, PY + 15)
        ' This short separate line is drawn at fixed position (2, 100), independent of PX and PY.
        pr.LineH(2, 100, 4, e)
        e.Graphics.DrawString("Vers. Nr.: " & strVersicherungsnummer, pr.Font10, pr.FColor, PX, PY + 35)
        PY = 100

        e.Graphics.DrawString("Sehr geehrte Damen und Herren,", pr.Font10, pr.FColor, PX, PY)
        ' The receipt count is every row in DaGr_Einreichungen, not the lists grouped by person.
        e.Graphics.DrawString("anbei übersende ich Ihnen " & DaGr_Einreichungen.Rows.Count & " Belege in Höhe von:", pr.Font10, pr.FColor, PX, PY + 5)
        ' CDbl parses the label text with the current culture and throws if it is not numeric.
        e.Graphics.DrawString(CDbl(lbl_Summe.Text).ToString("C"), pr.Font10B, pr.FColor, PX + 5, PY + 12)
        e.Graphics.DrawString("zur Erstattung auf mein Konto bei der", pr.Font10, pr.FColor, PX, PY + 20)
        e.Graphics.DrawString(strKontoBank_Erstattung, pr.Font10, pr.FColor, PX, PY + 30)
        e.Graphics.DrawString("BIC: " & strKontoBIC_Erstattung, pr.Font10, pr.FColor, PX, PY + 38)
        e.Graphics.DrawString("IBAN: " & ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font10, pr.FColor, PX, PY + 46)

        e.Graphics.DrawString("Mit freundlichem Gruß", pr.Font10, pr.FColor, PX, 225)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Looks up the text for a record's ReTypBeihilfe code in lst_Leistungsart_Beihilfe and returns
    ''' "" when no entry matches. Each entry is read as a code and a text separated by two spaces,
    ''' and the first entry whose code matches wins.
    ''' </summary>
    Public Function funcLeistungsart_Beihilfe_als_Wort(ds As Integer) As String
        Dim wert As String = ""
        With lst_Leistungsart_Beihilfe
            Dim LR As String()
            For i = 0 To lst_Leistungsart_Beihilfe.Items.Count
                ' Any exception while reading an item, for example a missing second part when an
                ' entry has no double space, is ignored and the scan moves on.
                Try
                    LR = Split(lst_Leistungsart_Beihilfe.Items(i).ToString, "  ")
                    If LR(0) = Rechnungen(ds).ReTypBeihilfe Then
                        wert = LR(1)
                        Exit For
                    End If
                Catch ex As Exception

                End Try
            Next
        End With
        Return wert
    End Function

    ''' <summary>
    ''' Same lookup as the Beihilfe version, but it uses lst_Leistungsart_Vers and the record's
    ''' ReTypVers code.
    ''' </summary>
    Public Function funcLeistungsart_Versicherung_als_Wort(ds As Integer) As String
        Dim wert As String = ""
        With lst_Leistungsart_Vers
            Dim LR As String()
            For i = 0 To lst_Leistungsart_Vers.Items.Count
                Try
                    LR = Split(lst_Leistungsart_Vers.Items(i).ToString, "  ")
                    If LR(0) = Rechnungen(ds).ReTypVers Then
                        wert = LR(1)
                        Exit For
                    End If
                Catch ex As Exception

                End Try
            Next
        End With
        Return wert
    End Function

    ''' <summary>
    ''' Beeps and warns that the entries do not fit on one form sheet, asking the user to split them
    ''' into two applications.
    ''' </summary>
    Private Sub Antrag_überladen()
        Beep()
        MsgBox("Es ist ein Problem aufgetaucht." & vbLf & vbLf &
               "Es gibt mehr Personen oder Positionen als mit dem Programm auf ein Blatt gedruckt werden können." & lf2 &
                "Bitte teilen Sie Ihre Eingabe in zwei Anträge auf." & lf2 &
               "Diesen Antrag nicht so nutzen.", MsgBoxStyle.Exclamation, strPI)
    End Sub

    ''' <summary>
    ''' Fills strVorname and strGeboren for the person named in strName(p). The checks run in a
    ''' fixed order: applicant, spouse, then children 1 to 6. Because each later check requires
    ''' strVorname to still be empty, the first match wins.
    ''' </summary>
    Private Sub Patientendaten_holen_für_PKV_Formular(p As Integer)
        ' Daten des Patienten herausholen
        strVorname = ""
        With Kundendaten
            If strName(p) = "Antragsteller" Then
                strVorname = .Antragsteller_Vorname
                strGeboren = .Antragesteller_dtGeburt.ToString
            End If
            If strName(p) = "Ehegatte" And strVorname = "" Then
                strVorname = .Ehegatte_Vorname
                strGeboren = .Ehegatte_dtGeburt.ToString
            End If
            ' Children match when strName(p) contains their first name. An empty KindN_Vorname
            ' matches any name, because Contains with an empty string returns True.
            If strName(p).Contains(.Kind1_Vorname) And strVorname = "" Then
                strVorname = .Kind1_Vorname
                strGeboren = .Kind1_dtGeburt.ToString
            End If
            If strName(p).Contains(.Kind2_Vorname) And strVorname = "" Then
                strVorname = .Kind2_Vorname
                strGeboren = .Kind2_dtGeburt.ToString
            End If
            If strName(p).Contains(.Kind3_Vorname) And strVorname = "" Then
                strVorname = .Kind3_Vorname
                strGeboren = .Kind3_dtGeburt.ToString
            End If
            If strName(p).Contains(.Kind4_Vorname) And strVorname = "" Then
                strVorname = .Kind4_Vorname
                strGeboren = .Kind4_dtGeburt.ToString
            End If
            If strName(p).Contains(.Kind5_Vorname) And strVorname = "" Then
                strVorname = .Kind5_Vorname
                strGeboren = .Kind5_dtGeburt.ToString
            End If
            If strName(p).Contains(.Kind6_Vorname) And strVorname = "" Then
                strVorname = .Kind6_Vorname
                strGeboren = .Kind6_dtGeburt.ToString
            End If
        End With
        ' Only the first 10 characters of the DateTime text are kept. If nothing matched,
        ' strGeboren keeps whatever value it had before.
        strGeboren = strGeboren.Substring(0, 10)
    End Sub



End Class
