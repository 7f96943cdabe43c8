' Works out how much the insurer and the Beihilfe repay for the current invoice record
' Rechnungen(DS), opens stored application forms and web pages with their associated programs,
' prints a three-page application over scanned page images, and moves selected invoices to the
' archive or deletes them there. DS is the form-wide index into Rechnungen that every calculation
' and checkbox handler reads and writes. flag_Erstattungsmodus decides whether a new amount is
' saved at once with Datensatz_speichern or only flagged by turning the save button coral. The
' Beihilfe calculation needs dblBeihilfe_erstattungsfähig to be filled first, so its button
' handler runs SummeRezept_addieren when that sum is zero. The printing code attaches one
' PrintPage handler at a time and swaps it between preview dialogs, one page per dialog.
Imports System.IO

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Val reads the leading number of the button caption as the insurer's percentage, so a caption
    ''' starting with 80 gives 80. An invoice of 250 then gives 250 / 100 * 80 = 200, shown as
    ''' currency in the current culture.
    ''' </summary>
    Private Sub btn_Summe_Erst_Vers_setzen_Click(sender As Object, e As EventArgs) Handles btn_Summe_Erst_Vers_setzen.Click
        Dim intAnteil As Integer = Val(btn_Summe_Erst_Vers_setzen.Text)
        ' CDbl throws if tb_ReSumme does not hold a number, so the invoice total must be filled
        ' before this button is used.
        tb_von_Vers_erstattet.Text = (CDbl(tb_ReSumme.Text) / 100 * intAnteil).ToString("C")
        ' z.B. 80% Versicherung
        If btn_Rechnungsauswahl_anzeigen.BackColor = Color.LightGreen Then
            dagr_Rechnungenauswahl.Visible = True
        End If

        ' The amount is read back from the formatted text box, so the record holds the same
        ' currency-rounded figure the user sees.
        Rechnungen(DS).dblVers_erst_Summe = CDbl(tb_von_Vers_erstattet.Text)

        ' In reimbursement mode the xAntragVers cell of the grid row Zeile_Dagr_Erstattung is
        ' cleared and the record saved at once; otherwise the coral save button only signals
        ' unsaved changes.
        If flag_Erstattungsmodus Then
            dagr_Rechnungenauswahl.Item("xAntragVers", Zeile_Dagr_Erstattung).Value = ""
            Datensatz_speichern(DS)
        Else
            btn_Rechnung_speichern.BackColor = Color.Coral
        End If
    End Sub

    ''' <summary>
    ''' Recalculates the Beihilfe share of the current record; it aborts with an error, changing
    ''' nothing, when no eligible amount can be found.
    ''' </summary>
    Private Sub btn_Summe_Erst_Beihilfe_setzen_Click(sender As Object, e As EventArgs) Handles btn_Summe_Erst_Beihilfe_setzen.Click
        Dim intAnteil As Integer = Val(btn_Summe_Erst_Beihilfe_setzen.Text)
        With Rechnungen(DS)
            ' A zero eligible sum gets one recount through SummeRezept_addieren; if it is still
            ' zero, the customer's co-payment rules leave nothing eligible and the calculation
            ' would only yield 0.
            If .dblBeihilfe_erstattungsfähig = 0 Then
                SummeRezept_addieren()
                If .dblBeihilfe_erstattungsfähig = 0 Then
                    MsgBox("Die Summe ""Beihilfe erstattungsfähig"" ist ""0""" & lf2 & "Dies ist ein Fehler." & lf2 & "Prüfen Sie Ihre ""Zuzahlungsregeln"" in Einstellung für die Beihilfe", MsgBoxStyle.Critical, strPI)
                    Exit Sub
                End If
            End If
            ' Clearing the direct-entry flag makes Beihilfe_erstattung_berechnen compute the
            ' amount instead of taking the typed value from the text box.
            .flag_Beihilfe_direkt_eingegeben = False
            Beihilfe_erstattung_berechnen()
            If flag_Erstattungsmodus Then
                ' Only in reimbursement mode is the amount read back from the currency text that
                ' Beihilfe_erstattung_berechnen has just written, before the grid cell is cleared
                ' and the record saved.
                .dblBeihilfe_erst_Summe = CDbl(tb_von_Beihilfe_erstattet.Text)
                dagr_Rechnungenauswahl.Item("xAntragBeihilfe", Zeile_Dagr_Erstattung).Value = ""
                Datensatz_speichern(DS)
            Else
                btn_Rechnung_speichern.BackColor = Color.Coral
            End If
        End With
    End Sub

    ''' <summary>
    ''' Sets dblBeihilfe_erst_Summe, intProzentBeihilfe and dblDifferenz_Summe for Rechnungen(DS)
    ''' and shows the amount in tb_von_Beihilfe_erstattet. A typed amount is taken as it stands;
    ''' otherwise the customer flags and the invoice type choose between a flat percentage of the
    ''' eligible sum and a per-prescription calculation with fixed deductions. dblDifferenz_Summe is
    ''' other refunds + Beihilfe + insurer - invoice total, so an invoice of 200 with 100 from the
    ''' insurer and 60 from the Beihilfe gives -40 still uncovered.
    ''' </summary>
    Private Sub Beihilfe_erstattung_berechnen()
        ' A typed amount wins: the text box value is stored and only the difference is updated, so
        ' intProzentBeihilfe keeps its old value.
        If Rechnungen(DS).flag_Beihilfe_direkt_eingegeben Then
            With Rechnungen(DS)
                .dblBeihilfe_erst_Summe = CDbl(tb_von_Beihilfe_erstattet.Text)
                ' Ggf. aktualisiere Erstattung
                .dblDifferenz_Summe = .dblErstattung_von_anderer_Seite + .dblBeihilfe_erst_Summe + .dblVers_erst_Summe - .dblReSumme
            End With
            Exit Sub
        End If

        Dim Beihilfeerstattung As Double = 0
        Dim Einzel_Beihilfeerstattung As Double = 0

        Dim dblSummeRechnung As Double = 0

        ' The Beihilfe percentage comes from the leading number of the button caption, as for the
        ' insurer.
        Dim intAnteil As Integer = Val(btn_Summe_Erst_Beihilfe_setzen.Text)
        Dim intAnzahlAbschlaege As Integer = 0
        With Rechnungen(DS)

            ' Either customer flag sends every invoice type down the flat-percentage path, before
            ' the invoice type is even looked at.
            If Kundendaten.flag_Kostendämpfung_Beihilfe Or Kundendaten.flag_Beihilfe_kein_Abzug Then
                ' Beihilfe wird komplett ausgehend von der Summe zu prozentuell erstattet
                Beihilfeerstattung = ((.dblBeihilfe_erstattungsfähig / 100) * intAnteil)
                ' Example: eligible 150 at 70 % gives 150 / 100 * 70 = 105.
                .dblBeihilfe_erst_Summe = Beihilfeerstattung


                dblSummeRechnung = .dblBeihilfe_erstattungsfähig
                ' A divisor of 1 avoids a division by zero; with nothing eligible the amount is 0,
                ' so the percentage becomes 0.
                If dblSummeRechnung = 0 Then dblSummeRechnung = 1

                ' Recovers the effective percentage, e.g. CInt(105 * 100 / 150) = 70; CInt rounds
                ' to the nearest whole number, halves to even.
                .intProzentBeihilfe = CInt(.dblBeihilfe_erst_Summe * 100 / dblSummeRechnung)
            ElseIf (.ReTypBeihilfe = "R" Or .ReTypBeihilfe = "RP") Then
                ' Festbetrag pro Rezept.
                If Kundendaten.flag_Festbetrag_Abschlag_Beihilfe_nachgelagert Then
                    ' Bei Festbetrag vom Erstattungsbetrag (% Anteil) abziehen
                    For n = 1 To maxEinzelSummenRezept
                        ' Only prescription items with a positive amount that are marked eligible
                        ' contribute; items exempt from co-payment get the share without the fixed
                        ' deduction.
                        If Rezept_Einzelsumme(n) > 0 AndAlso Rezept_beihilfefähig(n) Then
                            ' Example: an item of 30 at 70 % gives 21, and with a fixed deduction
                            ' of 5 the refund for it is 16.
                            Einzel_Beihilfeerstattung = (Rezept_Einzelsumme(n) / 100) * intAnteil
                            If Not Rezept_Zuzahlungbefreit(n) Then
                                Einzel_Beihilfeerstattung = _
                                    Einzel_Beihilfeerstattung - Kundendaten.dblFestbetrag_Abschlag_Beihilfe
                                ' Adding the deduction back and comparing with it is the same as
                                ' testing for a negative result, so an item whose share is smaller
                                ' than the deduction refunds 0 and is not counted as a deduction.
                                If Einzel_Beihilfeerstattung + Kundendaten.dblFestbetrag_Abschlag_Beihilfe < Kundendaten.dblFestbetrag_Abschlag_Beihilfe Then
                                    Einzel_Beihilfeerstattung = 0
                                Else
                                    ' The count of deductions actually taken is needed later to
                                    ' rebuild the gross refund for the percentage.
                                    intAnzahlAbschlaege += 1
                                End If
                            End If
                            Beihilfeerstattung += Einzel_Beihilfeerstattung

                        End If
                    Next
                    ' The Beihilfe amount is the sum of the per-item refunds after their
                    ' deductions.
                    .dblBeihilfe_erst_Summe = Beihilfeerstattung

                    dblSummeRechnung = .dblBeihilfe_erstattungsfähig
                    If dblSummeRechnung = 0 Then dblSummeRechnung = 1
                    Dim dblSummeErstattung As Double
                    ' Deductions are added back so the percentage reflects the share before
                    ' deductions. Items of 30 and 20 at 70 % give 21 + 14, minus 5 each gives 25,
                    ' plus 2 * 5 gives 35, and 35 * 100 / 50 = 70.
                    dblSummeErstattung = Beihilfeerstattung + (intAnzahlAbschlaege * Kundendaten.dblFestbetrag_Abschlag_Beihilfe)
                    .intProzentBeihilfe = CInt(dblSummeErstattung * 100 / dblSummeRechnung)
                End If

                ' This test follows the per-prescription block instead of being its alternative,
                ' so when one of these flags is set the flat percentage of the whole eligible sum
                ' replaces any per-prescription result.
                If Kundendaten.flag_Beihilfe_Prozenzabzug Or Kundendaten.flag_Festbetrag_Abschlag_Beihilfe_vorgelagert Then
                    ' Beihilfe wird komplett ausgehend von der Summe zu prozentuell erstattet
                    Beihilfeerstattung = ((.dblBeihilfe_erstattungsfähig / 100) * intAnteil)
                    .dblBeihilfe_erst_Summe = Beihilfeerstattung


                    dblSummeRechnung = .dblBeihilfe_erstattungsfähig
                    If dblSummeRechnung = 0 Then dblSummeRechnung = 1

                    ' Same percentage recovery as in the flat branch, e.g. 120 eligible and 84
                    ' refunded gives 70.
                    .intProzentBeihilfe = CInt(.dblBeihilfe_erst_Summe * 100 / dblSummeRechnung)
                End If
            Else

                If Rechnungen(DS).flag_Beihilfe_direkt_eingegeben = False Then
                    ' Types other than R and RP get the plain percentage of the eligible sum, e.g.
                    ' 80 at 50 % gives 40.
                    Beihilfeerstattung = ((Rechnungen(DS).dblBeihilfe_erstattungsfähig / 100) * intAnteil)
                    Rechnungen(DS).dblBeihilfe_erst_Summe = Beihilfeerstattung
                End If

                dblSummeRechnung = .dblBeihilfe_erstattungsfähig
                Dim dblSummeErstattung As Double
                ' intAnzahlAbschlaege is still 0 on this path, so the percentage is taken from the
                ' plain refund alone.
                dblSummeErstattung = Beihilfeerstattung + (intAnzahlAbschlaege * Kundendaten.dblFestbetrag_Abschlag_Beihilfe)
                If dblSummeRechnung = 0 Then dblSummeRechnung = 1
                Rechnungen(DS).intProzentBeihilfe = CInt(dblSummeErstattung * 100 / dblSummeRechnung)
            End If
            ' The display is written last so it matches the stored amount; the button handler may
            ' read this text back when in reimbursement mode.
            tb_von_Beihilfe_erstattet.Text = .dblBeihilfe_erst_Summe.ToString("C")
            ' Ggf. aktualisiere Erstattung
            Rechnungen(DS).dblDifferenz_Summe = .dblErstattung_von_anderer_Seite + .dblBeihilfe_erst_Summe + .dblVers_erst_Summe - .dblReSumme

        End With
    End Sub

    ''' <summary>
    ''' Opens a stored form with whatever program Windows associates with its extension. This covers
    ''' the .pdf files and the .ffwp files passed by the handlers below.
    ''' </summary>
    Private Sub PDF_anzeigen(strPDF As String)
        Cursor = Cursors.WaitCursor
        ' ClassProgs.CheckFormular_vorhanden is called with the folder and file name before the
        ' file is looked up.
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare_PDF, strPDF)
        Try
            ' The file name is appended straight to PfadFormulare_PDF, so that path must end with
            ' a separator; a file that still does not exist is skipped without any message.
            If IO.File.Exists(ProgVariablen.PfadFormulare_PDF & strPDF) Then
                System.Diagnostics.Process.Start(ProgVariablen.PfadFormulare_PDF & strPDF)
            End If
        Catch ex As Exception
            Beep()
            MsgBox("Es gibt eine Problem." & lf & "Der Datei:" & lf2 & strPDF & lf2 & _
                   "ist kein Programm zum Öffnen zugeordnet.", MsgBoxStyle.Critical, strPI)
        End Try
        ' The wait cursor is reset after both the success and the error path, because the
        ' exception is caught above.
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' A numeric argument is treated as a topic ID in the help file; any other text is looked up in
    ''' the help file's keyword index.
    ''' </summary>
    Private Sub Hilfe_anzeigen(Hilfe As String)
        Beep()
        If IsNumeric(Hilfe) Then
            System.Windows.Forms.Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, Hilfe)
        Else
            System.Windows.Forms.Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.KeywordIndex, Hilfe)
        End If
    End Sub
    ''' <summary>
    ''' Each form button passes one fixed file name from the forms folder to PDF_anzeigen; these
    ''' handlers differ only in that name.
    ''' </summary>
    Private Sub btn_Hamburg_allgemeine_Leistungen_click(sender As Object, e As EventArgs) Handles btn_Hamburg_Antrag.Click
        PDF_anzeigen("Hamburg_allg_Leistungen_2018_05.pdf")
    End Sub

    Private Sub btn_Hamburg_Ergänzungsblatt_Click(sender As Object, e As EventArgs) Handles btn_Hamburg_Ergänzungsblatt.Click
        PDF_anzeigen("Hamburg_ergänzungsblatt_2018_05.pdf")
    End Sub
    Private Sub btn_Hamburg_Pflege_und_Hospiz_Click(sender As Object, e As EventArgs) Handles btn_Hamburg_Pflege_und_Hospiz.Click
        PDF_anzeigen("Hamburg_Pflege_Hospiz_2018_05.pdf")
    End Sub

    Private Sub btn_Hamburg_Unfallbericht_Click(sender As Object, e As EventArgs) Handles btn_Hamburg_Unfallbericht.Click
        PDF_anzeigen("Hamburg_Unfallbericht.pdf")
    End Sub

    Private Sub btn_Hamburg_Vollmacht_Click(sender As Object, e As EventArgs) Handles btn_Hamburg_Vollmacht.Click
        PDF_anzeigen("Hamburg_Vollmacht_2018_05.pdf")
    End Sub

    Private Sub btn_BAA_pdf_Click(sender As Object, e As EventArgs) Handles btn_BAA_pdf.Click
        PDF_anzeigen("BAA_0418.pdf")
    End Sub

    ''' <summary>
    ''' Sets the preview flag before starting the three-page print of the application.
    ''' </summary>
    Private Sub btn_BAA_Seite1_Click(sender As Object, e As EventArgs) Handles btn_BAA_Seite1.Click
        flag_Druckvorschau = True
        Druck_einleiten_BAA()
    End Sub
    ''' <summary>
    ''' Shows a print preview for each of the three pages in turn and prints a page only when its
    ''' dialog is confirmed with OK, repeating everything Einstellungen.AnzahlAusdrucke times.
    ''' </summary>
    Private Sub Druck_einleiten_BAA()
        ' Removing earlier handlers first leaves exactly one PrintPage handler on PD; several
        ' handlers would all draw onto the same page.
        Druckhandler_löschen()
        flag_FormularFehler = False
        ' The three background images are checked before any page handler loads them from
        ' PfadFormulare.
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "BAA_S1_0418.jpg")
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "BAA_S2_0418.jpg")
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "BAA_S3_0418.jpg")
        AddHandler PD.PrintPage, AddressOf Beihilfe_BAA_S1_drucken
        With PD
            .DocumentName = "Beihilfeantrag BAA"
            ' The printer is the one chosen in the main menu's printer list.
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False
            ' With AnzahlAusdrucke at 0 or below the loop does not run, and nothing is shown or
            ' printed.
            For n = 1 To Einstellungen.AnzahlAusdrucke
                ' The previous preview dialog is disposed before a new one is created, so each
                ' pass starts with a fresh window.
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    .Size = New System.Drawing.Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New System.Drawing.Size(375, 250)
                    .Document = PD
                    pr.Druckknopf(PrintPreviewDialog1, True)
                    ' Each page handler sets HasMorePages to False, so one document holds a single
                    ' page and each page needs its own dialog and Print call.
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        PD.Print()
                    End If
                    ' Handlers are swapped between dialogs so the next preview renders the next
                    ' page.
                    Druckhandler_löschen()
                    AddHandler PD.PrintPage, AddressOf Beihilfe_BAA_S2_drucken
                    .Document = PD
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        PD.Print()
                    End If
                    Druckhandler_löschen()
                    AddHandler PD.PrintPage, AddressOf Beihilfe_BAA_S3_drucken
                    .Document = PD
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        PD.Print()
                    End If
                    Druckhandler_löschen()
                    ' Page 1 is attached again so the next copy starts with it, and it stays
                    ' attached after the method returns.
                    AddHandler PD.PrintPage, AddressOf Beihilfe_BAA_S1_drucken
                End With
            Next
        End With
    End Sub


    ''' <summary>
    ''' Draws page 1: the scanned form as the background, then the applicant's data and summary
    ''' figures from Kundendaten and the form's lists. The rectangle and all positions are in the
    ''' units that pr.Millimeter sets on the Graphics.
    ''' </summary>
    Private Sub Beihilfe_BAA_S1_drucken(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        pr.Millimeter(e.Graphics)
        Dim rectDraw As New Rectangle(-2, -1, 210, 295)
        ' Using disposes the image after drawing, which releases the image file after each page.
        Using img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "BAA_S1_0418.jpg")
            e.Graphics.DrawImage(img, rectDraw)
        End Using
        ' PX and PY anchor the field block; every field below is placed relative to them, so
        ' moving the anchor moves the whole block.
        PX = 112
        PY = 34
        ClassProgs.DemoDruck(e, False, False)
        With Kundendaten
            ' Name, postcode with town, and street are joined with "*" separators into one small
            ' line for the address area.
            e.Graphics.DrawString(.Antragsteller_Vorname & " " & .Antragsteller_Name & "*" & .Antragsteller_PLZ & " " & .Antragsteller_Ort & _
                                  "*" & .Antragsteller_Weg, pr.Font8, pr.FColor, PX - 84, PY + 14)

            e.Graphics.DrawString(.Antragsteller_PK_Behörde, pr.Font12, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragsteller_Telefon, pr.Font12, pr.FColor, PX + 31, PY)

            e.Graphics.DrawString(.Antragsteller_Name, pr.Font10, pr.FColor, PX, PY + 15)
            e.Graphics.DrawString(.Antragsteller_Vorname, pr.Font10, pr.FColor, PX + 31, PY + 15)
            e.Graphics.DrawString(.Antragesteller_dtGeburt.ToShortDateString, pr.Font10, pr.FColor, PX + 63, PY + 15)

            e.Graphics.DrawString(.Antragsteller_Versorgungsempfänger_seit, pr.Font10, pr.FColor, PX - 50, PY + 224)

            ' The counts of the applicant, spouse and children lists are printed side by side in
            ' one row.
            e.Graphics.DrawString(listPosAntragsteller.Count, pr.Font12, pr.FColor, PX - 80, PY + 205)
            e.Graphics.DrawString(listPosEhegatte.Count, pr.Font12, pr.FColor, PX - 35, PY + 205)
            e.Graphics.DrawString(listPosKinder.Count, pr.Font12, pr.FColor, PX + 10, PY + 205)

            ' The total of submitted amounts is printed with two decimals and no currency symbol.
            e.Graphics.DrawString(dblBeihilfe_GesamtSumme_Einreichungen.ToString("N2"), pr.Font14, pr.FColor, PX + 40, PY + 198)

        End With
        pr.LineH(1, 100, 5, e)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Page 2 carries only the scanned form image; no data is printed on it.
    ''' </summary>
    Private Sub Beihilfe_BAA_S2_drucken(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        pr.Millimeter(e.Graphics)
        Dim rectDraw As New Rectangle(-2, -2, 210, 294)
        Using img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "BAA_S2_0418.jpg")
            e.Graphics.DrawImage(img, rectDraw)
        End Using
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Page 3 adds the applicant's town and today's date on the scanned form.
    ''' </summary>
    Private Sub Beihilfe_BAA_S3_drucken(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        pr.Millimeter(e.Graphics)
        Dim rectDraw As New Rectangle(-2, -2, 210, 295)
        Using img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "BAA_S3_0418.jpg")
            e.Graphics.DrawImage(img, rectDraw)
        End Using
        ClassProgs.DemoDruck(e, False, False)
        e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & DateTime.Now.ToShortDateString, pr.Font14, pr.FColor, 15, 255)
        e.HasMorePages = False
    End Sub
    Private Sub btn_Antrag_Consal_Click(sender As Object, e As EventArgs) Handles btn_Antrag_Consal_Bayern.Click
        PDF_anzeigen("Consal_Beihilfeantrag_Bayern.pdf")
    End Sub

    Private Sub btn_Antrag_Consal_Bund_Click(sender As Object, e As EventArgs) Handles btn_Antrag_Consal_Bund.Click
        PDF_anzeigen("Consal_Beihilfeantrag_Bund.pdf")
    End Sub

    ''' <summary>
    ''' The three link labels share this handler: the clicked one is marked visited and the same
    ''' fixed web page opens in the default browser.
    ''' </summary>
    Private Sub LinkLabel_BADV_Beihilfe(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_BADV.LinkClicked, _
        LinkLabel_Zoll.LinkClicked, LinkLabel3.LinkClicked

        CType(sender, LinkLabel).LinkVisited = True
        System.Diagnostics.Process.Start("http://www.bva.bund.de/DE/Organisation/Abteilungen/Abteilung_VII/020_Beihilfe/beihilfe_node.html")
    End Sub


    Private Sub btn_BADV_Click(sender As Object, e As EventArgs) Handles btn_BADV_Antrag.Click
        ' The .ffwp files go through the same routine, so they open in whatever program is
        ' registered for that extension.
        PDF_anzeigen("BVA_Antrag_neu.ffwp")
    End Sub

    Private Sub btn_BADV_Antragsteller_Click(sender As Object, e As EventArgs) Handles btn_BADV_Antragsteller.Click
        PDF_anzeigen("BADV_Antragsteller_1.ffwp")
    End Sub

    Private Sub btn_BADV_Ehegatte_Click(sender As Object, e As EventArgs) Handles btn_BADV_Ehegatte.Click
        PDF_anzeigen("BADV_Ehegatte.ffwp")
    End Sub

    Private Sub btn_BADV_Kind_Click(sender As Object, e As EventArgs) Handles btn_BADV_Kind.Click
        PDF_anzeigen("BADV_Kind.ffwp")
    End Sub

    Private Sub btn_BADV_Pflege_Click(sender As Object, e As EventArgs) Handles btn_BADV_Pflege.Click
        PDF_anzeigen("BADV_Pflege.ffwp")
    End Sub

    Private Sub btn_BADV_Vollmacht_Click(sender As Object, e As EventArgs) Handles btn_BADV_Vollmacht.Click
        PDF_anzeigen("BADV_Vollmacht.ffwp")
    End Sub


    Private Sub btn_BADV_Unfall_Click(sender As Object, e As EventArgs) Handles btn_BADV_Unfall.Click
        PDF_anzeigen("BADV_Unfall.ffwp")
    End Sub

    Private Sub btn_BADV_Abschlag_Click(sender As Object, e As EventArgs) Handles btn_BADV_Abschlag.Click
        PDF_anzeigen("BADV_Abschlag.ffwp")
    End Sub

    Private Sub btn_BP_Antrag_lang_Click(sender As Object, e As EventArgs) Handles btn_BP_Antrag_lang.Click
        PDF_anzeigen("BP_Antrag_lang_neu.pdf")
    End Sub

    Private Sub btn_BP_Antrag_kurz_Click(sender As Object, e As EventArgs) Handles btn_BP_Antrag_kurz.Click
        PDF_anzeigen("BP_Antrag_kurz_neu.pdf")
    End Sub

    Private Sub btn_DRV_Antrag_Click(sender As Object, e As EventArgs) Handles btn_DRV_Bund_Antrag.Click
        PDF_anzeigen("DRV Bund Kurzantrag p1393 0920.pdf")
    End Sub

    Private Sub btn_DRV_Nord_Antrag_Click(sender As Object, e As EventArgs) Handles btn_DRV_Nord_Antrag_kurz.Click
        PDF_anzeigen("DRV Nord Beihilfeantragkurz p1003 1220.pdf")
    End Sub

    Private Sub btn_DRV_Nord_Antrag_lang_Click(sender As Object, e As EventArgs) Handles btn_DRV_Nord_Antrag_lang.Click
        PDF_anzeigen("DRV Nord Beihilfeantraglang p1003 1220.pdf")
    End Sub

    Private Sub btn_Hessen_Antrag_kurz_Click(sender As Object, e As EventArgs) Handles btn_Hessen_Antrag_kurz.Click
        PDF_anzeigen("Hessen_Antrag_kurz.pdf")
    End Sub

    Private Sub btn_Hessen_Antrag_lang_Click(sender As Object, e As EventArgs) Handles btn_Hessen_Antrag_lang.Click
        PDF_anzeigen("Hessen_Antrag_lang.pdf")
    End Sub

    Private Sub Btn_Hessen_Pflege_Click(sender As Object, e As EventArgs) Handles btn_Hessen_Pflege.Click
        PDF_anzeigen("Hessen_Anlage_Pflege.pdf")
    End Sub

    Private Sub btn_Hessen_Internet_Click(sender As Object, e As EventArgs) Handles btn_Hessen_Internet.Click
        ' Buttons of this kind open a fixed web page in the default browser instead of a local
        ' form.
        System.Diagnostics.Process.Start("https://rp-kassel.hessen.de/irj/RPKS_Internet?cid=949a1537e99e1e894ba4295657343b63")
    End Sub

    Private Sub btn_Hessen_Abschlag_Click(sender As Object, e As EventArgs) Handles btn_Hessen_Abschlag.Click
        PDF_anzeigen("Hessen_Abschlag.pdf")
    End Sub

    Private Sub btn_KVK_lang_Click(sender As Object, e As EventArgs) Handles btn_KVK_lang.Click
        PDF_anzeigen("KVK_Antrag_01.2015.pdf")
    End Sub

    Private Sub btn_KVK_Vollmacht_Click(sender As Object, e As EventArgs) Handles btn_KVK_Vollmacht.Click
        PDF_anzeigen("KVK_Vollmacht.pdf")
    End Sub

    Private Sub btn_KVK_Abschlag_Click(sender As Object, e As EventArgs) Handles btn_KVK_Abschlag.Click
        PDF_anzeigen("KVK_Abschlag.pdf")
    End Sub

    Private Sub btn_Antrag_KV_BW_Click(sender As Object, e As EventArgs) Handles btn_Antrag_KV_BW.Click
        PDF_anzeigen("KV-BW_01_2017.pdf")
    End Sub

    Private Sub btn_NS_Antrag_Click(sender As Object, e As EventArgs) Handles btn_NS_Antrag.Click
        PDF_anzeigen("NS_Beihilfeantrag.pdf")
    End Sub

    Private Sub btn_NS_Eränzungsblatt_Click(sender As Object, e As EventArgs) Handles btn_NS_Eränzungsblatt.Click
        PDF_anzeigen("NS_Ergänzungsblatt.pdf")
    End Sub

    Private Sub btn_NS_Abschlag_Click(sender As Object, e As EventArgs) Handles btn_NS_Abschlag.Click
        PDF_anzeigen("NS_Abschlag.pdf")
    End Sub

    Private Sub btn_NS_Vollmacht_Click(sender As Object, e As EventArgs) Handles btn_NS_Vollmacht.Click
        PDF_anzeigen("NS_Vollmacht.pdf")
    End Sub

    Private Sub btn_NS_Unfall_Click(sender As Object, e As EventArgs) Handles btn_NS_Unfall.Click
        PDF_anzeigen("NS_Unfall.pdf")
    End Sub

    Private Sub btn_NS_Internet_Click(sender As Object, e As EventArgs) Handles btn_NS_Internet.Click
        System.Diagnostics.Process.Start("http://www.nlbv.niedersachsen.de/portal/live.php?navigation_id=17879&article_id=68425&_psmand=111")
    End Sub

    Private Sub btn_NRW_Antrag_Click(sender As Object, e As EventArgs) Handles btn_NRW_Antrag.Click
        PDF_anzeigen("NRW_Beihilfeantrag.pdf")
    End Sub

    Private Sub NRW_Kurzantrag_Click(sender As Object, e As EventArgs) Handles btn_NRW_Kurzantrag.Click
        flag_Druckvorschau = True
        Druck_einleiten_NRW()
    End Sub

    Private Sub NRW_Kind_Click(sender As Object, e As EventArgs) Handles btn_NRW_Kind.Click
        PDF_anzeigen("NRW_Kind.pdf")
    End Sub

    Private Sub btn_NRW_Pflege_Click(sender As Object, e As EventArgs) Handles btn_NRW_Pflege.Click
        PDF_anzeigen("NRW_Pflege.pdf")
    End Sub

    Private Sub btn_NRW_Vollmacht_Click(sender As Object, e As EventArgs) Handles btn_NRW_Vollmacht.Click
        PDF_anzeigen("NRW_Vollmacht.pdf")
    End Sub

    Private Sub btn_NRW_Abschlag_Click(sender As Object, e As EventArgs) Handles btn_NRW_Abschlag.Click
        PDF_anzeigen("NRW_Abschlag.pdf")
    End Sub

    Private Sub btn_NRW_Unfall_Click(sender As Object, e As EventArgs) Handles btn_NRW_Unfall.Click
        PDF_anzeigen("NRW_Unfall.pdf")
    End Sub

    Private Sub btn_RMK_Antrag_Click(sender As Object, e As EventArgs) Handles btn_RMK_Antrag.Click
        PDF_anzeigen("RBK_Antrag_Beihilfe_2015.pdf")
    End Sub

    Private Sub btn_RP_Antrag_kurz_Click(sender As Object, e As EventArgs) Handles btn_RP_Antrag_kurz.Click
        PDF_anzeigen("RLP_Antrag_kurz_Juni 2019.pdf")
    End Sub

    Private Sub btn_RP_lang_Click(sender As Object, e As EventArgs) Handles btn_RP_lang.Click
        PDF_anzeigen("RLP_Antrag_lang_Juni 2019.pdf")
    End Sub

    Private Sub btn_RP_PPA_lang_Click(sender As Object, e As EventArgs) Handles btn_RP_PPA_lang.Click
        PDF_anzeigen("RLP_PPA_Antrag_lang_25_02.pdf")
    End Sub

    Private Sub btn_RP_PPA_kurz_Click(sender As Object, e As EventArgs) Handles btn_RP_PPA_kurz.Click
        PDF_anzeigen("RLP_PPA_Antrag_kurz_25_02.pdf")
    End Sub

    Private Sub btn_RP_PPA_Pflege_Click(sender As Object, e As EventArgs) Handles btn_RP_PPA_Pflege.Click
        PDF_anzeigen("RLP_PPA_Anlage_Pflege_12_02.pdf")

    End Sub

    Private Sub Btn_RP_PPA_INternet_Click(sender As Object, e As EventArgs) Handles btn_RLP_PPA.Click
        System.Diagnostics.Process.Start("https://www.ppa-duew.de/beihilfe/beihilfenberechnung/antraege-formulare/")
    End Sub

    Private Sub btn_RVK_NRW_Click(sender As Object, e As EventArgs) Handles btn_RVK_NRW.Click
        System.Diagnostics.Process.Start("https://www.versorgungskassen.de/beihilfen/vordrucke.html")
    End Sub

    Private Sub btn_SH_VAK_Antrag_beamte_Click(sender As Object, e As EventArgs) Handles btn_SH_VAK_Antrag_beamte.Click
        ' flag_Antrag_kurz is set to True for the short form here and to False by the long-form
        ' button below, before the file opens.
        flag_Antrag_kurz = True
        PDF_anzeigen("SH_VAK_Beihilfeantrag_Beamte-0820.pdf")
    End Sub

    Private Sub btn_SH_VAK_Antrag_lang_Beamte_Click(sender As Object, e As EventArgs) Handles btn_SH_VAK_Antrag_lang_Beamte.Click
        flag_Antrag_kurz = False
        PDF_anzeigen("SH_VAK_Beihilfeantrag_lang-Beamte-0820.pdf")
    End Sub

    Private Sub btn_SH_VAK_Internet_Click(sender As Object, e As EventArgs) Handles btn_SH_VAK_Internet.Click
        System.Diagnostics.Process.Start("https://www.vak-sh.de/die-vak/downloadbereich/#beihilfe")
    End Sub

    Private Sub btn_SA_Antrag_Click(sender As Object, e As EventArgs) Handles btn_SA_Antrag.Click
        PDF_anzeigen("SA_Antrag.pdf")
    End Sub


    ''' <summary>
    ''' Toggles the archive selection mode; a coral button means the mode is on. Leaving it restores
    ''' single selection and hides the move button. Entering it hides the delete button and allows
    ''' multiple selection, with a message that depends on flag_Archiv_aktiv: archiving in the
    ''' normal view, final deletion in the archive view.
    ''' </summary>
    Private Sub btn_für_Archiv_auswählen_Click(sender As Object, e As EventArgs) Handles btn_für_Archiv_auswählen.Click
        With btn_für_Archiv_auswählen
            If .BackColor = Color.Coral Then
                .Text = "Funktion: Verschiebung ins Archiv"
                .BackColor = Color.LightGreen
                DaGr_Rechnungen.MultiSelect = False
                btn_Ins_Archiv_verschieben.Visible = False
            Else
                .BackColor = Color.Coral
                .Text = "Funktion: Verschiebung ins Archiv beenden"
                btn_Datumsantrag_komplett_löschen.Visible = False

                Dim strInfo As String = "die in das Archiv verschoben werden sollen."
                If flag_Archiv_aktiv Then strInfo = "die endgültig gelöscht werden sollen."
                MsgBox("Wählen Sie die Rechnungen, " & strInfo _
                       & vbLf & vbLf & "Mehrfachauswahl mit ""STRG"" und linken Mausklick möglich.", MsgBoxStyle.Information, strPI)
                DaGr_Rechnungen.MultiSelect = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Outside the archive view the selected invoices get flag_Archiv set; in the archive view they
    ''' are reset to defaults and their prescription files deleted. Column 0 of each grid row holds
    ''' the record index.
    ''' </summary>
    Private Sub btn_Ins_Archiv_verschieben_Click(sender As Object, e As EventArgs) Handles btn_Ins_Archiv_verschieben.Click
        If flag_Archiv_aktiv = False Then
            If MsgBox("Auswahl in das Archiv verschieben?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + _
                      MsgBoxStyle.DefaultButton2, "Rechnung löschen") = MsgBoxResult.Yes Then
                With DaGr_Rechnungen
                    For n = 0 To .RowCount - 1
                        If .Rows(n).Selected Then
                            ' DS, the form-wide current record, is reassigned for each selected
                            ' row and afterwards still points at the last one.
                            DS = DaGr_Rechnungen.Item(0, n).Value
                            Rechnungen(DS).flag_Archiv = True
                        End If
                    Next
                End With
            End If
        Else
            If MsgBox("Auswahl endgültig löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + _
                      MsgBoxStyle.DefaultButton2, "Rechnung löschen") = MsgBoxResult.Yes Then
                With DaGr_Rechnungen
                    For n = 0 To .RowCount - 1
                        If .Rows(n).Selected Then
                            DS = DaGr_Rechnungen.Item(0, n).Value

                            ' Deleting resets the record with Rechnung_Default_setzen and then
                            ' removes the file Rezept_<index>.txt from PfadRezepte.
                            Rechnung_Default_setzen(DS)
                            If IO.File.Exists(ProgVariablen.PfadRezepte & "Rezept_" & DS & ".txt") Then
                                Try
                                    IO.File.Delete(ProgVariablen.PfadRezepte & "Rezept_" & DS & ".txt")
                                Catch ex As Exception
                                    ' A file that cannot be deleted is reported, and the loop goes
                                    ' on with the remaining rows.
                                    MsgBox("Rezept löschen nicht möglich", MsgBoxStyle.Exclamation, strPI)
                                End Try
                            End If

                        End If
                    Next
                End With
            End If
        End If

        ' Runs whether or not the user confirmed: the list is saved, re-read and redrawn, and
        ' selection mode is left.
        ClassProgs.Rechnungen_speichern()
        ClassProgs.Rechnungen_einlesen()
        GridRechnungen_Reset()
        DaGr_Rechnungen.MultiSelect = False

        btn_Ins_Archiv_verschieben.Visible = False
        btn_für_Archiv_auswählen.Text = "Funktion: Verschiebung ins Archiv"
        btn_für_Archiv_auswählen.BackColor = Color.LightGreen
    End Sub


    ''' <summary>
    ''' Both checkboxes share this handler, so each change recomputes the visibility of both groups
    ''' from their current states.
    ''' </summary>
    Private Sub chk_nicht_erstattungsfähig_Beihilfe_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Beihilfe_nicht_erstattungsfähig.CheckedChanged, chk_Vers_nicht_erstattungsfähig.CheckedChanged
        With Rechnungen(DS)
            If chk_Beihilfe_nicht_erstattungsfähig.Checked Then
                grp_Beihilfe.Visible = False
                ' A ticked Beihilfe box sets the eligible sum to 0 and hides the Beihilfe group.
                .dblBeihilfe_erstattungsfähig = 0
                lbl_Beihilfefähig.Text = "beihilfefähig:" & vbLf & .dblBeihilfe_erstattungsfähig.ToString("C")

            Else
                ' Unticking restores eligibility as invoice total minus deductible, e.g. 200 - 20
                ' = 180, and then SummeRezept_addieren recounts it.
                .dblBeihilfe_erstattungsfähig = .dblReSumme - .dblBeihilfe_Selbstbehalt

                lbl_Beihilfefähig.Text = "beihilfefähig:" & vbLf & .dblBeihilfe_erstattungsfähig.ToString("C")
                SummeRezept_addieren()
                grp_Beihilfe.Visible = True
            End If
            If chk_Vers_nicht_erstattungsfähig.Checked Then
                grp_Versicherung.Visible = False
            Else
                grp_Versicherung.Visible = True
            End If
            ' Any change here leaves the record unsaved, signalled by the coral save button.
            btn_Rechnung_speichern.BackColor = Color.Coral
        End With
    End Sub

    ''' <summary>
    ''' These buttons open .ffwp forms through PDF_anzeigen, the same way as the .pdf files.
    ''' </summary>
    Private Sub btn_Bw_Antrag_Ehegatte_Click(sender As Object, e As EventArgs) Handles btn_Bw_Antrag_Ehegatte.Click
        PDF_anzeigen("Bw_Antrag_Ehegatte_0121.ffwp")
    End Sub
    Private Sub btn_Bw_Antrag_kurz_Click(sender As Object, e As EventArgs) Handles btn_Bw_Kurzantrag.Click
        PDF_anzeigen("Bw_Antrag_0121.ffwp")
    End Sub
End Class
