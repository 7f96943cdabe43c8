' Prints claim summaries for health-cost aid onto scanned blank forms, drawing each form image
' over the whole page and placing invoice data on top at fixed coordinates. Each Druck_einleiten_
' method calls CheckFormular_vorhanden for its form image, attaches its page handler to the shared
' PD, sets printer name and orientation, and then either opens a preview (printing only on OK) or
' prints Einstellungen.AnzahlAusdrucke copies and calls Beihilfe_eingereicht_setzen. The page
' handlers read invoice indexes from listPosAntragsteller, listPosEhegatte and listPosKinder, load
' Rechnungen(DS), and share the form fields BelegNr, PX, PY and DS.
Imports System.CodeDom
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Runtime.ConstrainedExecution
Imports System.Security.Cryptography
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

Partial Public Class frm_Rechnungen
    Inherits Form

#Region "Beihilfe BAV"
    ''' <summary>
    ''' Fills a landscape form laid out as three columns: applicant from X 11, spouse from X 91 and
    ''' children from X 170, each starting at Y 82 and moving down 7.8 per row. BelegNr runs on
    ''' across the columns, so two applicant invoices and one spouse invoice give the spouse row the
    ''' number 3. The page handler always ends with HasMorePages False.
    ''' </summary>
    Private Sub Beihilfe_BAV_drucken(sender As Object, e As PrintPageEventArgs)

        ' These counters are reset on every page call, so each run numbers from 1 and counts
        ' printed positions from zero.
        BelegNr = 1
        PosAntragsteller_gedruckt = 0
        PosEhegatte_gedruckt = 0
        PosKinder_gedruckt = 0

        ' This one local sum is reused for all three columns and set back to zero after each
        ' column total is drawn.
        Dim dblBeihilfe_Summe As Double = 0
        Summe_Einreichungen_Ehegatte = 0.0
        Summe_Einreichungen_Kinder = 0.0

        With e.Graphics
            pr.Millimeter(e.Graphics)
            PX = 15 : PY = 34

            ' The rectangle starts slightly negative so the scanned form is shifted up and left on
            ' the page; 296 by 210 matches the landscape page in the units pr.Millimeter sets.
            Dim rec As New Rectangle(-4, -2, 296, 210)
            Dim Rechnung_von_Ehegatte As Image =
                    Image.FromFile(ProgVariablen.PfadFormulare & "BAV_Summenzusammenstellung.jpg")

            .DrawImage(Rechnung_von_Ehegatte, rec)
        End With 'With e.Graphics

        ' DemoDruck runs after the background image is drawn, so whatever it draws is not hidden
        ' under the form.
        ClassProgs.DemoDruck(e, False, False)

        ' The header line at Y 34 holds the form date at X 15, the applicant name at X 75 and the
        ' PK authority at X 235.
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, PX, PY)

        e.Graphics.DrawString(Start.Kundendaten.Antragsteller_Name & ", " & Start.Kundendaten.Antragsteller_Vorname,
                              pr.Font12, pr.FColor, PX + 60, PY)
        e.Graphics.DrawString(Start.Kundendaten.Antragsteller_PK_Behörde,
                              pr.Font12, pr.FColor, PX + 220, PY)

        PX = 11 : PY = 82

        ' Each listed index stands for one invoice of the applicant; the number of entries decides
        ' how many rows this column gets.
        For index As Integer = 0 To listPosAntragsteller.Count - 1
            PosAntragsteller_gedruckt += 1

            ' pr.Right is given the right-hand X, so receipt numbers of different widths end at
            ' the same edge.
            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1

            ' DS is a shared field, and Einzel_Einstellung_Person_laden is given the same index
            ' right after it is set.
            DS = CInt(listPosAntragsteller(index))

            With Rechnungen(DS)

                ClassProgs.Einzel_Einstellung_Person_laden(DS)

                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font7, pr.FColor, PX + 7, PY + 0.5)

                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 22, PY)

                'Rechnug
                pr.Right(.dblReSumme.ToString("C"), PX + 55, PY, pr.Font10, e)

                ' Refunds from other payers are printed only when positive, so a value of zero
                ' leaves that cell of the form empty.
                If .dblErstattung_von_anderer_Seite > 0.0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 75, PY, pr.Font10, e)

                End If

                ' The column total adds the full invoice amount; refunds from other payers are not
                ' subtracted.
                dblBeihilfe_Summe += .dblReSumme
                ' With rows 7.8 apart starting at 82, row 13 lands at 175.6 and row 14 at 183.4,
                ' just above the total line at 184.
                PY += 7.8

            End With 'Rechnungen(DS)
        Next 'index

        ' The total is drawn at the fixed Y 184 whatever the number of rows, so it stays on the
        ' form's sum line.
        pr.Right(dblBeihilfe_Summe.ToString("C"), PX + 55, 184, pr.Font10, e)

        dblBeihilfe_Summe = 0.0

        ' Spouse column; BelegNr is not reset, so numbering continues from the applicant column.
        PX = 91 : PY = 82

        For index As Integer = 0 To listPosEhegatte.Count - 1

            PosEhegatte_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e) : BelegNr += 1

            DS = CInt(listPosEhegatte(index))

            With Rechnungen(DS)

                ClassProgs.Einzel_Einstellung_Person_laden(DS)

                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font7, pr.FColor, PX + 7, PY + 0.5)

                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 22, PY)

                'Rechnug
                pr.Right(.dblReSumme.ToString("C"), PX + 55, PY, pr.Font10, e)

                If .dblErstattung_von_anderer_Seite > 0.0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 75, PY, pr.Font10, e)

                End If

                dblBeihilfe_Summe += .dblReSumme
                PY += 7.8

            End With 'Rechnungen(DS)

        Next 'index

        pr.Right(dblBeihilfe_Summe.ToString("C"), PX + 55, 184, pr.Font10, e)

        dblBeihilfe_Summe = 0.0

        ' Children column, the last one; BelegNr continues from the spouse rows.
        PX = 170 : PY = 82

        For index As Integer = 0 To listPosKinder.Count - 1
            PosKinder_gedruckt += 1

            DS = CInt(listPosKinder(index))

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e) : BelegNr += 1

            With Rechnungen(DS)

                ClassProgs.Einzel_Einstellung_Person_laden(DS)

                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font7, pr.FColor, PX + 7, PY + 0.5)

                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 22, PY)

                'Rechnug
                pr.Right(.dblReSumme.ToString("C"), PX + 55, PY, pr.Font10, e)

                If .dblErstattung_von_anderer_Seite > 0.0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 75, PY, pr.Font10, e)
                End If

                ' Children share one column, so the patient name from RePatient is added in small
                ' print to tell rows apart.
                e.Graphics.DrawString(Rechnungen(DS).RePatient, pr.Font7, pr.FColor, PX + 79, PY)

                dblBeihilfe_Summe += .dblReSumme

                PY += 7.8

            End With 'Rechnungen(DS)

        Next 'index

        pr.Right(dblBeihilfe_Summe.ToString("C"), PX + 55, 184, pr.Font10, e)

        ' The overall total is copied from dblBeihilfe_GesamtSumme_Einreichungen; the column sums
        ' worked out above are not added into it.
        Summe_Einreichungen_Gesamt = dblBeihilfe_GesamtSumme_Einreichungen

        PY += 5.6

        e.HasMorePages = False

    End Sub
#End Region 'Beihilfe BAV

#Region "Beihilfe BADV"
    ''' <summary>
    ''' Sets up printing of the BADV form, which can run to several pages. The handler is attached
    ''' only when flag_Formular_Vorhanden is True after the form check.
    ''' </summary>
    Private Sub Druck_einleiten_BADV()

        'Formular aufrufen
        flag_FormularFehler = False

        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "BADV_Summen_041001-1.jpg")

        If flag_Formular_Vorhanden = True Then

            ' Druckhandler_löschen runs before the BADV handler is attached to PD.
            Druckhandler_löschen()

            AddHandler PD.PrintPage, AddressOf Beihilfe_BADV_drucken

            With PD
                .DocumentName = "Beihilfeantrag"
                .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
                .DefaultPageSettings.Landscape = True

                ' BelegNr starts at 0 because the page handler raises it before drawing, so the
                ' first page shows 1.
                BelegNr = 0 : Zeile = 0

                If flag_Druckvorschau = True Then

                    If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                    PrintPreviewDialog1 = New PrintPreviewDialog

                    With PrintPreviewDialog1
                        pr.Druckknopf(PrintPreviewDialog1, False)
                        .Size = New Size(PrintviewWidth, printviewHeight)
                        .Text = PD.DocumentName
                        .MinimumSize = New Size(375, 250)
                        .Document = PD

                        ' The preview has already run the page handler and raised BelegNr, so the
                        ' counters are set back before the real print to number its pages from 1
                        ' again.
                        If .ShowDialog = DialogResult.OK Then
                            BelegNr = 0 : Zeile = 0
                            PD.Print()
                        End If

                    End With 'PrintPreviewDialog1

                Else
                    ' Every copy sets the counters back first, so each copy numbers its pages from
                    ' 1.
                    For i = 1 To (Einstellungen.AnzahlAusdrucke)
                        BelegNr = 0 : Zeile = 0
                        PD.Print()
                        PD.Dispose()
                    Next

                    ' Claims are marked as submitted only on the direct print path; after a
                    ' preview this call is not made.
                    Beihilfe_eingereicht_setzen()

                End If 'Druckvorschau
            End With 'PD

        End If 'Formular vorhanden

    End Sub 'Druck_einleiten_BADV

    ''' <summary>
    ''' Draws up to 20 rows from DaGr_Einreichungen per page. The Static ak keeps the next row index
    ''' between PrintPage calls, while Ausdruck counts rows on the current page from 1. When
    ''' Ausdruck reaches 21 the page ends with HasMorePages True and ak still points at the
    ''' unprinted row, so the next call resumes there. For 45 rows this gives pages with rows 0-19,
    ''' 20-39 and 40-44. Exactly 20 rows fit on one page, because the loop ends before the check is
    ''' reached again.
    ''' </summary>
    Private Sub Beihilfe_BADV_drucken(sender As Object, e As PrintPageEventArgs)

        ' BelegNr serves here as the page number printed at top left, one higher on each page
        ' call.
        BelegNr += 1

        Static ak As Integer = 0

        Dim Ausdruck As Integer = 1

        With e.Graphics

            pr.Millimeter(e.Graphics)

            Dim rec As New Rectangle(-4, -2, 296, 210)
            Dim Blankoformular As Image = Image.FromFile(ProgVariablen.PfadFormulare & "BADV_Summen_041001-1.jpg")

            .DrawImage(Blankoformular, rec)
            ' The form image is disposed right after drawing; it is loaded again on every page.
            Blankoformular.Dispose()

        End With

        ClassProgs.DemoDruck(e, False, False)

        With e.Graphics
            .DrawString(BelegNr.ToString, pr.Font12, pr.FColor, 15, 17)
        End With

        Dim offset As Single = 0

        ' Each character of the PK authority goes into its own box, 4.4 apart from X 226, so a
        ' five-character value spans X 226 to 243.6.
        For i As Integer = 0 To Kundendaten.Antragsteller_PK_Behörde.Length - 1
            e.Graphics.DrawString(Kundendaten.Antragsteller_PK_Behörde.Substring(i, 1), pr.Font12, pr.FColor, 226 + offset, 17)
            offset += 4.4
        Next

        PY = 40

        ' Starting the loop at ak itself, not at 0, is what lets a follow-up page carry on where
        ' the last one stopped.
        For ak = ak To DaGr_Einreichungen.RowCount - 1

            If Ausdruck = 21 Then
                e.HasMorePages = True
                Ausdruck = 1
                Exit Sub

            Else
                PX = 23
                offset = 0

                'Versicherungsnummer Stellen 1-2
                For k As Integer = 0 To 1
                    e.Graphics.DrawString(DaGr_Einreichungen.Item(1, ak).Value.ToString.Substring(k, 1), pr.Font12, pr.FColor, PX + offset, PY)
                    offset += 4.4
                Next

                offset += 4.8

                'Versicherungsnummer Stellen 4-5
                For k As Integer = 3 To 4
                    e.Graphics.DrawString(DaGr_Einreichungen.Item(1, ak).Value.ToString.Substring(k, 1), pr.Font12, pr.FColor, PX + offset, PY)
                    offset += 4.4

                Next

                offset += 4.8

                'Versicherungsnummer Stellen 7-11
                For k As Integer = 6 To 10
                    e.Graphics.DrawString(DaGr_Einreichungen.Item(1, ak).Value.ToString.Substring(k, 1), pr.Font12, pr.FColor, PX + offset, PY)
                    offset += 4.4
                Next

                PX = 89 : offset = 0


                ' The amount in column 7 is split at the comma, so the cell text must have a comma
                ' followed by at least two digits.
                Dim Zahlenteile() As String = Split(CStr(DaGr_Einreichungen.Item(7, ak).Value.ToString), ",")

                ' Whole-number digits are drawn from right to left starting at X 89, so they are
                ' right-aligned: for "123,45" the 3 is at 89, the 2 at 84.6 and the 1 at 80.2.
                For i As Integer = Zahlenteile(0).Length - 1 To 0 Step -1
                    e.Graphics.DrawString(Zahlenteile(0).Substring(i, 1), pr.Font12, pr.FColor, PX - offset, PY)
                    offset += 4.4
                Next

                ' Decimal digits start at X 98, one box of 4.4 each, so "45" is drawn at 98 and
                ' 102.4.
                PX = PX + 9 : offset = 0

                'Nachkommastellen
                For k As Integer = 0 To 1
                    e.Graphics.DrawString(Zahlenteile(1).Substring(k, 1), pr.Font12, pr.FColor, PX + offset, PY)
                    offset += 4.4

                Next

                ' Rows are 8 apart from Y 40, so the twentieth row is at 192.
                Ausdruck += 1 : PY = PY + 8

            End If 'Zeilenabfrage

        Next

        ' Once all rows are printed, the Static row index and the page number are reset, so the
        ' next print or copy starts again at the first row and at page 1.
        BelegNr = 0 : ak = 0
        e.HasMorePages = False

    End Sub 'Beihilfe_BADV_drucken
#End Region 'Beihilfe BADV

#Region "Beihilfe Kreis Minden"
    ''' <summary>
    ''' The Kreis Minden form has room for 20 rows, so a larger total across the three lists shows a
    ''' warning, closes the submissions view by clicking its close button, and prints nothing.
    ''' </summary>
    Private Sub Druck_einleiten_Kreis_Minden()

        If listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count > 20 Then

            MsgBox("Es sind mehr als 20 Positionen aktiviert." & lf2 &
                   "Auf dem Vordruck sind nicht soviele Positionen vorgesehen." & lf2 &
                   "Bitte deaktivieren einige Positionen für diesen Antrag.",
                   MsgBoxStyle.Exclamation,
                   strPI)

            btn_Einreichungen_Schließen.PerformClick()

            Exit Sub

        End If

        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Kreis_Minden_Summen.jpg")

        AddHandler PD.PrintPage, AddressOf Beihilfe_Kreis_Minden_drucken

        With PD
            .DocumentName = "Zusammenfassung Summen Kr Minden"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            ' Portrait orientation matches the 212 by 296 rectangle the page handler fills with
            ' the form image.
            .DefaultPageSettings.Landscape = False

            If flag_Druckvorschau = True Then

                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog

                With PrintPreviewDialog1
                    pr.Druckknopf(PrintPreviewDialog1, False)
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)
                    .Document = PD

                    If .ShowDialog = DialogResult.OK Then
                        ' Nothing is reset between preview and print here, because the page
                        ' handler sets BelegNr to 1 on each call.
                        PD.Print()
                    End If

                End With 'PrintPreviewDialog1

            Else

                For i = 1 To (Einstellungen.AnzahlAusdrucke)
                    PD.Print()
                    PD.Dispose()
                Next
                ' Claims are marked as submitted only after direct printing, not after a preview.
                Beihilfe_eingereicht_setzen()

            End If 'Druckvorschau
        End With 'PD

    End Sub 'Druck_einleiten_Kreis_Minden

    ''' <summary>
    ''' Prints all positions as one list in portrait layout, applicant then spouse then children,
    ''' starting at Y 91 and moving down 5.1 per row. With the 20-row cap enforced before printing,
    ''' the last row sits at 91 + 19 × 5.1 = 187.9. Each row gets a running receipt number, a person
    ''' marker, date, type, amount and either the other payer's refund or the insurance percentage.
    ''' </summary>
    Private Sub Beihilfe_Kreis_Minden_drucken(ByVal sender As Object, e As PrintPageEventArgs)

        BelegNr = 1

        With e.Graphics

            pr.Millimeter(e.Graphics)

            Dim rec As New Rectangle(-3, -2, 212, 296)
            Dim Blankoformular As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Kreis_Minden_Summen.jpg")

            .DrawImage(Blankoformular, rec)
            Blankoformular.Dispose()
        End With

        ClassProgs.DemoDruck(e, False, False)

        ' The header line joins name, first name, salutation and pay grade with fixed runs of
        ' spaces.
        e.Graphics.DrawString(Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname & "  " & Kundendaten.Antragsteller_Anrede & "   " & Kundendaten.Antragsteller_Besoldungsgruppe, pr.Font12, pr.FColor, 20, 11)

        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, 162, 11)

        PX = 35 : PY = 91

        'Positionen des Antragstellers durchlaufen
        For index As Integer = 0 To listPosAntragsteller.Count - 1

            DS = CInt(listPosAntragsteller(index))

            With Rechnungen(DS)

                pr.Right(BelegNr.ToString, PX, PY, pr.Font12, e)

                e.Graphics.DrawString("A", pr.Font12, pr.FColor, PX + 10, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX + 26, PY)

                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 60, PY)

                pr.Right(.dblReSumme.ToString("C"), PX + 106, PY, pr.Font12, e)

                ' The percentage is printed only when no other payer refunded anything; otherwise
                ' the refund amount takes that place.
                If .dblErstattung_von_anderer_Seite > 0.0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 137, PY, pr.Font10, e)

                Else
                    e.Graphics.DrawString(Kundendaten.Antragsteller_Erst_Prozent_Vers.ToString, pr.Font12, pr.FColor, PX + 110, PY)

                End If

                PY += 5.1
                BelegNr += 1

            End With 'Rechnungen(DS)
        Next 'index

        'Positionen des Ehegatten durchlaufen
        For index As Integer = 0 To listPosEhegatte.Count - 1
            DS = CInt(listPosEhegatte(index))

            With Rechnungen(DS)
                pr.Right(BelegNr.ToString, PX, PY, pr.Font12, e)
                e.Graphics.DrawString("E", pr.Font12, pr.FColor, PX + 10, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX + 26, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 60, PY)

                pr.Right(.dblReSumme.ToString("C"), PX + 106, PY, pr.Font12, e)

                If .dblErstattung_von_anderer_Seite > 0.0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 137, PY, pr.Font10, e)

                Else
                    ' Spouse rows use the spouse's own percentage from Kundendaten.
                    e.Graphics.DrawString(Kundendaten.Ehegatte_Erst_Prozent_Vers.ToString, pr.Font12, pr.FColor, PX + 110, PY)

                End If

                PY += 5.1 : BelegNr += 1

            End With 'Rechnungen(DS)
        Next 'index

        'Positionen der Kinder durchlaufen
        For index As Integer = 0 To listPosKinder.Count - 1

            DS = CInt(listPosKinder(index))

            With Rechnungen(DS)
                pr.Right(BelegNr.ToString, PX, PY, pr.Font12, e)

                ' RePatient is split at the comma and the part after the first comma is printed
                ' after "K", so "Name, Vorname" gives "K  Vorname". The value must contain a comma
                ' for Name(1) to exist.
                Dim Name() As String = Split(.RePatient, ",")

                e.Graphics.DrawString("K " & Name(1), pr.Font8, pr.FColor, PX + 3, PY + 1.0)

                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX + 26, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 60, PY)

                pr.Right(.dblReSumme.ToString("C"), PX + 106, PY, pr.Font12, e)

                If .dblErstattung_von_anderer_Seite > 0.0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 137, PY, pr.Font10, e)

                Else
                    ' Every child row prints Kind1_Erst_Prozent_Vers, whichever child the invoice
                    ' belongs to.
                    e.Graphics.DrawString(Kundendaten.Kind1_Erst_Prozent_Vers.ToString, pr.Font12, pr.FColor, PX + 110, PY)

                End If

                PY += 5.1 : BelegNr += 1

            End With 'Rechnungen(DS)
        Next 'index

        e.HasMorePages = False

    End Sub 'Beihilfe_Kreis_Minden_drucken

#End Region 'Beihilfe Kreis Minden

#Region "Beihilfegruppe Schleswig-Holstein VAK Verwaltungs- und Versorgungsanstalt des Landes Schleswig-Holstein"
    ''' <summary>
    ''' Same 20-row cap as Kreis Minden. Both the short and the long form images are checked,
    ''' because the page handler picks one of them only when the page is drawn, based on
    ''' flag_Antrag_kurz.
    ''' </summary>
    Private Sub Druck_einleiten_SH_VAK_Beamte()

        If listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count > 20 Then

            MsgBox("Es sind mehr als 20 Positionen aktiviert." & lf2 &
                   "Auf dem Vordruck sind nicht soviele Positionen vorgesehen." & lf2 &
                   "Bitte deaktivieren einige Positionen für diesen Antrag.",
                   MsgBoxStyle.Exclamation,
                   strPI)

            btn_Einreichungen_Schließen.PerformClick()

            Exit Sub

        End If

        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "SH_VAK_Summen_kurz_Beamte-0820.jpg")
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "SH_VAK_Summen_lang_Beamte-0820.jpg")

        AddHandler PD.PrintPage, AddressOf Beihilfe_SH_VAK_drucken

        With PD
            .DocumentName = "Zusammenfassung Summen SH VAK"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False

            If flag_Druckvorschau = True Then

                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog

                With PrintPreviewDialog1
                    pr.Druckknopf(PrintPreviewDialog1, False)
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)
                    .Document = PD

                    If .ShowDialog = DialogResult.OK Then
                        ' The page handler sets BelegNr and its row positions itself, so preview
                        ' and print need no reset between them.
                        PD.Print()
                    End If

                End With 'PrintPreviewDialog1

            Else

                For i = 1 To (Einstellungen.AnzahlAusdrucke)
                    PD.Print()
                    PD.Dispose()
                Next

                ' Claims are marked as submitted only after direct printing.
                Beihilfe_eingereicht_setzen()

            End If 'Druckvorschau
        End With 'PD

    End Sub 'Druck_einleiten_SH_VAK_Beamte


    ''' <summary>
    ''' Chooses the short or long SH VAK form through flag_Antrag_kurz. The short form starts rows
    ''' at Y 61, X 36, spaced 8.3 apart; the long one at Y 56, X 37, spaced 7.8 apart. With 20 rows
    ''' the last one lands at 218.7 on the short form and at 204.2 on the long one, both above the
    ''' place-and-date line.
    ''' </summary>
    Private Sub Beihilfe_SH_VAK_drucken(ByVal sender As Object, e As PrintPageEventArgs)

        ' This default spacing holds for the short form; the long branch below replaces it.
        Dim Zeilenabstand As Single = 8.3

        BelegNr = 1

        With e.Graphics

            pr.Millimeter(e.Graphics)

            Dim rec As New Rectangle(-4, -4, 210, 295)

            If flag_Antrag_kurz = True Then
                Dim Blankoformular As Image = Image.FromFile(ProgVariablen.PfadFormulare & "SH_VAK_Summen_kurz_Beamte-0820.jpg")
                .DrawImage(Blankoformular, rec)
                Blankoformular.Dispose()
                PY = 61 : PX = 36

            Else
                Dim Blankoformular As Image = Image.FromFile(ProgVariablen.PfadFormulare & "SH_VAK_Summen_lang_Beamte-0820.jpg")
                .DrawImage(Blankoformular, rec)
                Blankoformular.Dispose()
                PY = 56 : PX = 37

                Zeilenabstand = 7.8

            End If

        End With 'e.Graphics

        ClassProgs.DemoDruck(e, False, False)

        'Positionen des Antragstellers durchlaufen
        For index As Integer = 0 To listPosAntragsteller.Count - 1

            DS = CInt(listPosAntragsteller(index))

            With Rechnungen(DS)

                e.Graphics.DrawString("A", pr.Font12, pr.FColor, PX, PY)
                ' The invoice issuer is right-aligned to end at X PX + 95, while the date and type
                ' are drawn from the left at +13 and +36.
                pr.Right(.ReGeber, PX + 95, PY + 1, pr.Font10, e)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 13, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 36, PY)

                ' Amounts here use "N2" with no currency sign, unlike the "C" format used on the
                ' BAV and Kreis Minden forms.
                pr.Right(.dblReSumme.ToString("N2"), PX + 122, PY + 1, pr.Font10, e)

                If .dblErstattung_von_anderer_Seite > 0.0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 142, PY + 1, pr.Font10, e)
                End If

                PY += Zeilenabstand

            End With 'Rechnungen(DS)

        Next 'index

        'Positionen des Ehegatten durchlaufen
        For index As Integer = 0 To listPosEhegatte.Count - 1

            DS = CInt(listPosEhegatte(index))

            With Rechnungen(DS)
                e.Graphics.DrawString("E", pr.Font12, pr.FColor, PX, PY)
                pr.Right(.ReGeber, PX + 95, PY + 1, pr.Font10, e)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 13, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 36, PY)

                pr.Right(.dblReSumme.ToString("N2"), PX + 122, PY + 1, pr.Font10, e)

                If .dblErstattung_von_anderer_Seite > 0.0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 142, PY + 1, pr.Font10, e)
                End If

                PY += Zeilenabstand

            End With 'Rechnungen(DS)

        Next 'index

        'Positionen der Kinder durchlaufen
        For index As Integer = 0 To listPosKinder.Count - 1

            DS = CInt(listPosKinder(index))

            With Rechnungen(DS)

                ' Child rows show the part of RePatient after the first comma, centred on PX,
                ' instead of a letter marker; RePatient must contain a comma.
                Dim PatName() As String = Split(.RePatient, ",")
                pr.Center(PatName(1), PX, PY, pr.Font10, e)
                pr.Right(.ReGeber, PX + 95, PY + 1, pr.Font10, e)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 13, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 36, PY)

                pr.Right(.dblReSumme.ToString("N2"), PX + 122, PY + 1, pr.Font10, e)

                If .dblErstattung_von_anderer_Seite > 0.0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 142, PY + 1, pr.Font10, e)
                End If

                PY += Zeilenabstand

            End With 'Rechnungen(DS)

        Next 'index

        ' The place-and-date line goes to a fixed Y that depends on the form: 259 on the short
        ' one, 236 on the long one. It starts 16 to the left of the row column.
        PY = 259
        If flag_Antrag_kurz = False Then PY = 236

        e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10B, pr.FColor, PX - 16, PY)

        e.HasMorePages = False

    End Sub 'Beihilfe_SH_VAK_drucken

#End Region

#Region "Consal"
    ''' <summary>
    ''' Prepares the Consal summary print. Summe_Übertrag is reset and alle_zudruckende_Positionen
    ''' is set to the total of the three position lists before any page is drawn.
    ''' </summary>
    Private Sub Druck_einleiten_Consal()

        flag_FormularFehler = False

        Druckhandler_löschen()

        Summe_Übertrag = 0.0
        alle_zudruckende_Positionen = listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count

        With PD
            'Formulare prüfen
            ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Consal_Summen.jpg")

            AddHandler PD.PrintPage, AddressOf Beihilfe_Consal_drucken
            .DefaultPageSettings.Landscape = False
            .DocumentName = "Beihilfeantrag Consal Summen"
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

                    If .ShowDialog = DialogResult.OK Then
                        PD.Print()
                    End If

                End With 'PrintPreviewDialog1

            Else

                'ohne Druckvorschau gleich drucken
                For i = 1 To (Einstellungen.AnzahlAusdrucke)
                    ' For each copy, the carried-over sum goes back to zero and the handler is
                    ' removed and attached again, so every copy starts with a fresh total.
                    Summe_Übertrag = 0.0
                    Druckhandler_löschen()

                    AddHandler PD.PrintPage, AddressOf Beihilfe_Consal_drucken

                    PD.Print()
                    PD.Dispose()
                Next

                ' Claims are marked as submitted only if flag_FormularFehler is still False after
                ' all copies have printed.
                If flag_FormularFehler = False Then
                    Beihilfe_eingereicht_setzen()

                End If 'Fehler Formular
            End If 'Druckvorschau
        End With 'PD

    End Sub

#End Region 'Consal

End Class
