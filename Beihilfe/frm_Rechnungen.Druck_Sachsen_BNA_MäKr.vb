' Prints one-page Beihilfe summary forms for several client groups by drawing a scanned form image
' onto the page and writing invoice rows on top of it. Each Druck_einleiten_* routine checks that
' the form image exists and attaches its page handler to the shared PrintDocument PD. It then sets
' the printer from the main menu's combo box and either shows a preview dialog or prints
' Einstellungen.AnzahlAusdrucke copies before calling Beihilfe_eingereicht_setzen. The page
' handlers read invoice indices from listPosAntragsteller, listPosEhegatte and listPosKinder, look
' up each record in Rechnungen, and share the form-level PX/PY cursor, DS and BelegNr fields.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form


#Region "Printdokument - Beihilfe - Sachsen"
    ''' <summary>
    ''' Sachsen page handler: rows are written in the order applicant, spouse, children in one
    ''' column, all continuing the same PY, so spouse rows follow the last applicant row with no
    ''' gap; HasMorePages is set False, so everything goes on a single page.
    ''' </summary>
    Private Sub Beihilfe_Sachsen_drucken(sender As System.Object, e As PrintPageEventArgs)
        Dim vorname As String = ""

        Dim g As Graphics = e.Graphics
        ' pr.Millimeter runs before any drawing, so every coordinate below is read in the unit it
        ' sets on this Graphics.
        pr.Millimeter(g)
        PX = 25.0
        PY = 35.0

        ' The target rectangle starts at -2,-2 and is 213 x 295, so the form image is stretched
        ' over the whole page; all fixed overlay coordinates depend on this placement.
        Dim zielRechteck As New Rectangle(-2, -2, 213, 295)
        Dim meinbild As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Sachsen_Zusammenstellung_Summen.jpg")
        g.DrawImage(meinbild, zielRechteck)
        ' The image is disposed right after drawing, because Image.FromFile keeps the file open
        ' until the image is disposed.
        meinbild.Dispose()

        ' DemoDruck is called after the background is drawn, so whatever it draws lies over the
        ' form image but under the data rows.
        ClassProgs.DemoDruck(e, False, False)

        ' Header: the form date goes 120 right of PX and 1 above PY; the applicant's "Name,
        ' Vorname" goes 2 below PY at PX.
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, PX + 120.0, PY - 1.0)
        e.Graphics.DrawString(Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname, pr.Font10, pr.FColor, PX, PY + 2.0)

        ' Antragsteller:
        PX = 47.0
        PY = 68.0
        ' Each entry of the list is an index into Rechnungen; DS is a shared field and still holds
        ' the last index after the loop ends.
        For t = 0 To listPosAntragsteller.Count - 1
            PosAntragsteller_gedruckt += 1
            e.Graphics.DrawString("A", pr.Font10, pr.FColor, PX, PY)
            DS = CInt(listPosAntragsteller(t))
            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 75.0F, PY)
                ' pr.Right aligns the amount so it ends at PX + 145, which keeps amounts of
                ' different lengths in one column; "C" uses the current culture's currency format.
                pr.Right(.dblReSumme.ToString("C"), PX + 145.0F, PY, pr.Font10, e)
            End With
            ' Worked example: rows start at 68, so the second is at 74.9 and the fourth at 68 + 3
            ' × 6.9 = 88.7.
            PY += 6.9
        Next

        ' Ehegatte:
        For t = 0 To listPosEhegatte.Count - 1
            PosEhegatte_gedruckt += 1
            ' The spouse row is marked E, or L when Kundendaten flags the partner as
            ' Ehegatte_Lebenspartner.
            If Not Kundendaten.Ehegatte_Lebenspartner Then
                e.Graphics.DrawString("E", pr.Font10, pr.FColor, PX, PY)
            Else
                e.Graphics.DrawString("L", pr.Font10, pr.FColor, PX, PY)
            End If
            DS = CInt(listPosEhegatte(t))
            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 75.0F, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 145.0F, PY, pr.Font10, e)
            End With
            PY += 6.9
        Next

        ' Kinder:
        For t = 0 To listPosKinder.Count - 1
            PosKinder_gedruckt += 1
            DS = CInt(listPosKinder(t))
            ' BelegNr and vorname are cleared for each child so a previous child's match cannot
            ' carry over to this row.
            BelegNr = 0
            vorname = ""
            With Kundendaten
                ' RePatient must equal "Nachname, Vorname" exactly. If several children match, the
                ' last one wins. If none matches, BelegNr is 0 and vorname stays empty.
                If .Kind1_Nachname & ", " & .Kind1_Vorname = Rechnungen(DS).RePatient Then
                    BelegNr = 1
                    vorname = .Kind1_Vorname
                End If
                If .Kind2_Nachname & ", " & .Kind2_Vorname = Rechnungen(DS).RePatient Then
                    BelegNr = 2
                    vorname = .Kind2_Vorname
                End If
                If .Kind3_Nachname & ", " & .Kind3_Vorname = Rechnungen(DS).RePatient Then
                    BelegNr = 3
                    vorname = .Kind3_Vorname
                End If
                If .Kind4_Nachname & ", " & .Kind4_Vorname = Rechnungen(DS).RePatient Then
                    BelegNr = 4
                    vorname = .Kind4_Vorname
                End If
                If .Kind5_Nachname & ", " & .Kind5_Vorname = Rechnungen(DS).RePatient Then
                    BelegNr = 5
                    vorname = .Kind5_Vorname
                End If
                If .Kind6_Nachname & ", " & .Kind6_Vorname = Rechnungen(DS).RePatient Then
                    BelegNr = 6
                    vorname = .Kind6_Vorname
                End If
            End With
            ' Example: if RePatient equals Kind2_Nachname & ", " & Kind2_Vorname, the label is
            ' "K2" and Kind2's first name is written 16 right of PX; an unmatched invoice prints
            ' "K0" and no name.
            e.Graphics.DrawString("K" & BelegNr, pr.Font10, pr.FColor, PX, PY)
            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 75.0F, PY)
                e.Graphics.DrawString(vorname, pr.Font10, pr.FColor, PX + 16.0F, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 145.0F, PY, pr.Font10, e)
            End With
            PY += 6.9
        Next

        ' Beihilfe gesamt:
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(163, 240, 33, 6))
        ' The total is taken from dblBeihilfe_GesamtSumme_Einreichungen as it stands, not summed
        ' from the rows drawn above.
        pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), 193.0, 241.0, pr.Font10B, e)

        e.HasMorePages = False
    End Sub
#End Region
#Region "Printdokument - Beihilfe - BNA"
    ' Kundengruppe BNA
    Private Sub Druck_einleiten_BNA()
        ' flag_FormularFehler is cleared here and not read again in this routine.
        flag_FormularFehler = False
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "BNA_Zusammenstellung.jpg")
        ' When the form image is reported missing, the routine returns before any handler is
        ' attached, so nothing is printed.
        If Not flag_Formular_Vorhanden Then
            Exit Sub
        End If

        ' The handler must be attached before preview or printing, because PD raises PrintPage for
        ' every page it renders; it is removed again after the copies are printed.
        AddHandler PD.PrintPage, AddressOf Beihilfe_BNA_drucken

        ' These counters and sums are reset here, and the page handler resets them again at each
        ' page start, so each preview render or printed copy starts from zero.
        PosAntragsteller_gedruckt = 0
        PosEhegatte_gedruckt = 0
        PosKinder_gedruckt = 0
        BelegNr = 0
        Summe_Einreichungen_Antragsteller = 0.0
        Summe_Einreichungen_Ehegatte = 0.0
        Summe_Einreichungen_Kinder = 0.0

        With PD
            .DocumentName = "Zusammenfassung Summen BNA"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            ' Ausrichtung des Ausdrucks
            .DefaultPageSettings.Landscape = False
        End With
#Region "Printprev"
        ' In preview mode a new dialog is built each time and the previous one disposed; PD.Print
        ' only runs if the dialog returns OK, and this branch returns without calling
        ' Beihilfe_eingereicht_setzen.
        If flag_Druckvorschau Then
            ' *******************************************************************************
            ' als PrintpreviewDialog - sichtbar
            If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
            PrintPreviewDialog1 = New PrintPreviewDialog
            With PrintPreviewDialog1
                ' Hides the print button of the dialog's tool strip.
                If flag_Druckvorschau Then pr.Druckknopf(PrintPreviewDialog1, False)
                ' The dialog size comes from PrintviewWidth and printviewHeight, with a floor of
                ' 375 x 250.
                .Size = New Size(PrintviewWidth, printviewHeight)
                .Text = PD.DocumentName
                .MinimumSize = New Size(375, 250)
                .Document = PD
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then PD.Print()
            End With
            ' The BNA form section has ten rows per group (see the ten white strips per block in
            ' the page handler), so more than ten entries in any group calls Antrag_überladen.
            If listPosAntragsteller.Count > 10 Or listPosEhegatte.Count > 10 Or listPosKinder.Count > 10 Then Antrag_überladen()
            Exit Sub
        End If
#End Region

        ' Each copy is a separate PD.Print call; an AnzahlAusdrucke of zero or less skips the
        ' loop.
        Dim x As Integer = Einstellungen.AnzahlAusdrucke
        Dim i As Integer
        For i = 1 To x
            PD.Print()
            PD.Dispose()
        Next
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_BNA_drucken

        ' The overflow check runs after printing: an overloaded request calls Antrag_überladen and
        ' returns before the invoices are marked as submitted.
        If listPosAntragsteller.Count > 10 Or listPosEhegatte.Count > 10 Or listPosKinder.Count > 10 Then
            Antrag_überladen()
            Exit Sub
        End If

        Beihilfe_eingereicht_setzen()
    End Sub
    ''' <summary>
    ''' BNA page handler: BelegNr restarts at 1 on each render and numbers continuously across all
    ''' three groups, e.g. 3 applicant and 2 spouse invoices give spouse numbers 4 and 5, and the
    ''' children start at 6.
    ''' </summary>
    Private Sub Beihilfe_BNA_drucken(sender As System.Object, e As PrintPageEventArgs)
        BelegNr = 1
        PosAntragsteller_gedruckt = 0
        PosEhegatte_gedruckt = 0
        PosKinder_gedruckt = 0
        Summe_Einreichungen_Antragsteller = 0.0
        Summe_Einreichungen_Ehegatte = 0.0
        Summe_Einreichungen_Kinder = 0.0

        Dim g As Graphics = e.Graphics
        pr.Millimeter(g)

        ' Unlike the other forms, the image is placed inside a margin at 17,10 with size 167 x
        ' 270, so all coordinates below assume this placement.
        Dim zielRechteck As New Rectangle(17, 10, 167, 270)
        Dim meinbild As Image = Image.FromFile(ProgVariablen.PfadFormulare & "BNA_Zusammenstellung.jpg")
        g.DrawImage(meinbild, zielRechteck)
        meinbild.Dispose()

        ' weiß überschreiben...
        PY = 35.0
        ' Ten white strips at a pitch of 5 from y 35 cover the x range 72–122 of the applicant
        ' rows; the spouse and children blocks repeat this from y 110 and y 185 with slightly
        ' lower strip heights.
        For i = 1 To 10
            g.FillRectangle(Brushes.White, 72.0F, PY, 50.0F, 4.0F)
            PY += 5
        Next
        ' Blanks the applicant subtotal cell at y 87, where Summe_Einreichungen_Antragsteller is
        ' written later.
        g.FillRectangle(Brushes.White, 156, 87, 25, 4)
        pr.LineV(71.8F, 35.0F, 49.0F, e)

        PY = 110.0
        For i = 1 To 10
            g.FillRectangle(Brushes.White, 72.0F, PY, 50.0F, 3.8F)
            PY += 5
        Next
        g.FillRectangle(Brushes.White, 156, 161, 25, 4)

        PY = 185.0
        For i = 1 To 10
            g.FillRectangle(Brushes.White, 72.0F, PY, 45.0F, 3.6F)
            PY += 5
        Next
        ' Two more cells are blanked at y 236 and y 245; the overall total is written at y 245
        ' below.
        g.FillRectangle(Brushes.White, 156, 236, 25, 4)
        g.FillRectangle(Brushes.White, 156, 245, 25, 4)

        ClassProgs.DemoDruck(e, False, False)

        ' Header: date at (110, 24), applicant name 4 above it.
        PX = 110.0 : PY = 24.0
        e.Graphics.DrawString("vom: " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX, PY)
        e.Graphics.DrawString(Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname, pr.Font10, pr.FColor, PX, PY - 4.0)

        ' Antragsteller:
        PX = 42.0
        ' Applicant rows start at 36 with a step of 4.9; the tenth row lands at 36 + 9 × 4.9 =
        ' 80.1, above the subtotal at y 87.
        PY = 36.0
        For t = 0 To listPosAntragsteller.Count - 1
            PosAntragsteller_gedruckt += 1
            DS = CInt(listPosAntragsteller(t))
            With Rechnungen(DS)
                ' The applicant number is right-aligned at PX − 18 and one unit higher, while
                ' spouse and child numbers are right-aligned at PX on the row's PY.
                pr.Right(BelegNr.ToString, PX - 18.0, PY - 1.0, pr.Font10, e)
                BelegNr += 1
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 10.0, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 32.0, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 139.0, PY, pr.Font10, e)
                ' Each subtotal sums only the rows drawn on this page and is printed at a fixed y
                ' in the group's block.
                Summe_Einreichungen_Antragsteller += .dblReSumme
            End With
            PY += 4.9F
        Next
        pr.Right(Summe_Einreichungen_Antragsteller.ToString("C"), PX + 139.0, 87.0, pr.Font10, e)

        ' Ehegatte:
        PY = 110.0
        For t = 0 To listPosEhegatte.Count - 1
            PosEhegatte_gedruckt += 1
            pr.Right(BelegNr.ToString, PX, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosEhegatte(t))
            With Rechnungen(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 10.0, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 35.0, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 139.0, PY, pr.Font10, e)
                Summe_Einreichungen_Ehegatte += .dblReSumme
            End With
            PY += 4.9
        Next
        pr.Right(Summe_Einreichungen_Ehegatte.ToString("C"), PX + 139.0, 161.0, pr.Font10, e)

        ' Kinder:
        PY = 185.0
        For t = 0 To listPosKinder.Count - 1
            Dim column_PATIENT As String()
            PosKinder_gedruckt += 1
            DS = CInt(listPosKinder(t))
            pr.Right(BelegNr.ToString, PX, PY, pr.Font10, e)
            BelegNr += 1

            With Rechnungen(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 10.0, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 35.0, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 139.0, PY, pr.Font10, e)
                ' RePatient is expected in "Nachname, Vorname" form with a comma; element 1 is the
                ' text after the first comma, including its leading space, written in the smaller
                ' Font8 at PX + 80.
                column_PATIENT = Split(.RePatient, ",")
                e.Graphics.DrawString(column_PATIENT(1), pr.Font8, pr.FColor, PX + 80.0, PY)
                Summe_Einreichungen_Kinder += .dblReSumme
            End With
            PY += 4.9
        Next
        pr.Right(Summe_Einreichungen_Kinder.ToString("C"), PX + 139.0, 230.0, pr.Font10, e)

        ' The overall total is copied from dblBeihilfe_GesamtSumme_Einreichungen, not added up
        ' from the three subtotals.
        Summe_Einreichungen_Gesamt = dblBeihilfe_GesamtSumme_Einreichungen
        pr.Right(Summe_Einreichungen_Gesamt.ToString("C"), PX + 139.0, 245.0, pr.Font10, e)

        e.HasMorePages = False
        g = Nothing
    End Sub
    ' Die BNA - Formulare anzeigen

    Private Sub btn_BNA_Antrag_Click(sender As System.Object, e As System.EventArgs) Handles btn_BNA_Antrag.Click
        ' Each button passes the file name of one PDF form to PDF_anzeigen.
        PDF_anzeigen("BNA_Antrag_lang1.pdf")
    End Sub
    Private Sub btn_BNA_Kurzantrag_Click(sender As System.Object, e As System.EventArgs) Handles btn_BNA_Kurzantrag.Click
        PDF_anzeigen("BNA_Antrag_kurz1.pdf")
    End Sub
    Private Sub btn_BNA_Unfall_Click(sender As System.Object, e As System.EventArgs) Handles btn_BNA_Unfall.Click
        PDF_anzeigen("BNA_Unfall1.pdf")
    End Sub
    Private Sub btn_BNA_Vollmacht_Click(sender As Object, e As EventArgs) Handles btn_BNA_Vollmacht.Click
        PDF_anzeigen("BNA_Vollmacht1.pdf")
    End Sub
    Private Sub btn_BNA_Abschlag_Click(sender As Object, e As EventArgs) Handles btn_BNA_Abschlag.Click
        PDF_anzeigen("BNA_Abschlag1.pdf")
    End Sub
    Private Sub btn_BNA_Anträge_Internet_Click(sender As Object, e As EventArgs) Handles btn_BNA_Anträge_Internet.Click
        ' Process.Start with a web address opens the forms page through the shell, normally in the
        ' default browser.
        Process.Start("https://ssc.bundesnetzagentur.de/cln_1411/DE/Leistungen/Beihilfe/Formulare/Formulare_Beihilfe_allgemein/formulare_Beihilfe_allgemein_node.html")
    End Sub

#End Region

#Region "Printdokument - Beihilfe - Märkischer Kreis"
    Private Sub Druck_einleiten_MäKr()
        ' More than 22 grid rows shows a message and closes the submission dialog by simulating a
        ' click on its close button, without printing.
        If DaGr_Einreichungen.RowCount > 22 Then
            Call MsgBox("Es sind mehr als 20 Positionen aktiviert." & lf2 &
                        "Auf dem Vordruck sind nicht soviele Positionen vorgesehen." & lf2 &
                        "Bitte deaktivieren einige Positionen für diesen Antrag.", MsgBoxStyle.Exclamation, strPI)
            btn_Einreichungen_Schließen.PerformClick()
            Exit Sub
        End If

        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "MärkischerKreis_Summen.jpg")
        If Not flag_Formular_Vorhanden Then Exit Sub
        AddHandler PD.PrintPage, AddressOf Beihilfe_MäKr_drucken
#Region "Printer definieren"
        With PD
            .DocumentName = "Beihilfeantrag MK"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            ' Ausrichtung des Ausdrucks
            .DefaultPageSettings.Landscape = False
        End With
#End Region
#Region "Printpreview"
        ' The preview branch prints only on OK and returns without marking the invoices as
        ' submitted.
        If flag_Druckvorschau Then
            ' *******************************************************************************
            ' als PrintpreviewDialog - sichtbar
            If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
            PrintPreviewDialog1 = New PrintPreviewDialog
            With PrintPreviewDialog1
                If flag_Druckvorschau Then pr.Druckknopf(PrintPreviewDialog1, False)
                .Size = New Size(PrintviewWidth, printviewHeight)
                .Text = PD.DocumentName
                .MinimumSize = New Size(375, 250)
                .Document = PD
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then PD.Print()
            End With
            Exit Sub
        End If
#End Region
        ' Drucken:
        Dim x As Integer = Einstellungen.AnzahlAusdrucke
        Dim i As Integer
        For i = 1 To x
            PD.Print()
            PD.Dispose()
        Next
        ' Reached only after the copies have been printed, so printed invoices are marked as
        ' submitted.
        Beihilfe_eingereicht_setzen()
    End Sub
    ''' <summary>
    ''' Märkischer Kreis page handler: one row per invoice at a pitch of 8.4 from y 83, numbered
    ''' from 1 across all groups; each row shows either the reimbursement from the other side or the
    ''' insured percentage, never both.
    ''' </summary>
    Private Sub Beihilfe_MäKr_drucken(sender As System.Object, e As PrintPageEventArgs)
        Dim Position As Integer
        Dim Prozent As Integer
        Dim Summe_Erstattung_von_Andere_Seite_Total As Double = 0.0
        BelegNr = 1
        Dim g As Graphics = e.Graphics
        pr.Millimeter(g)
        PX = 15
        PY = 21

        Dim zielRechteck As New Rectangle(-1, -2, 210, 295)
        Dim meinbild As Image = Image.FromFile(ProgVariablen.PfadFormulare & "MärkischerKreis_Summen.jpg")
        g.DrawImage(meinbild, zielRechteck)
        meinbild.Dispose()
        ClassProgs.DemoDruck(e, False, False)

        ' Blanks the two total cells at y 268 into which the right-aligned totals ending at x 154
        ' and x 197 are written.
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(140, 268, 14, 6))
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(182, 268, 14, 6))

        With Kundendaten
            e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX + 160, PY)
            e.Graphics.DrawString(.Antragsteller_Name, pr.Font10, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragsteller_Vorname, pr.Font10, pr.FColor, PX + 85, PY)
        End With

        ' The rows use PX 20, not the header's 15, so every row offset below is relative to 20.
        PX = 20.0 : PY = 83.0
        For t = 0 To listPosAntragsteller.Count - 1
            DS = CInt(listPosAntragsteller(t))
            pr.Right(BelegNr, PX + 2, PY, pr.Font12, e)
            BelegNr += 1
            With Rechnungen(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX + 3.0F, PY)
                e.Graphics.DrawString("A", pr.Font12, pr.FColor, PX + 50.0F, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 103.0F, PY)
                ' The invoice amount uses "N2" without a currency symbol, while the other-side
                ' reimbursement uses "C".
                pr.Right(.dblReSumme.ToString("N2"), PX + 134.0, PY, pr.Font10, e)
                ' Example: an invoice with 40.00 reimbursed by the other side prints 40.00 at PX +
                ' 177 and adds it to the total, leaving the percentage column empty; with 0 or
                ' less the applicant's percentage is printed at PX + 150 instead.
                If .dblErstattung_von_anderer_Seite > 0.0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 177.0, PY, pr.Font10, e)
                    Summe_Erstattung_von_Andere_Seite_Total += .dblErstattung_von_anderer_Seite
                Else
                    pr.Right(Kundendaten.Antragsteller_Erst_Prozent_Vers.ToString, PX + 150.0, PY, pr.Font10, e)
                End If
            End With

            ' Worked example: 22 rows reach 83 + 21 × 8.4 = 259.4, just above the totals line at y
            ' 268.
            PY += 8.4F
        Next

        ' Ehegatte:
        For t = 0 To listPosEhegatte.Count - 1
            DS = CInt(listPosEhegatte(t))
            pr.Right(BelegNr, PX + 2, PY, pr.Font12, e)
            BelegNr += 1
            With Rechnungen(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX + 3.0F, PY)
                e.Graphics.DrawString("E", pr.Font12, pr.FColor, PX + 50.0F, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 103.0F, PY)
                pr.Right(.dblReSumme.ToString("N2"), PX + 134.0, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0.0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 177.0, PY, pr.Font10, e)
                    Summe_Erstattung_von_Andere_Seite_Total += .dblErstattung_von_anderer_Seite
                Else
                    pr.Right(Kundendaten.Ehegatte_Erst_Prozent_Vers.ToString, PX + 150.0, PY, pr.Font10, e)
                End If
            End With

            PY += 8.4F
        Next

        ' Kinder:
        For t = 0 To listPosKinder.Count - 1
            DS = CInt(listPosKinder(t))
            pr.Right(BelegNr, PX + 2, PY, pr.Font12, e)
            BelegNr += 1
            With Rechnungen(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX + 3.0F, PY)
                ' Prozent and Position are reset for each row, so an unmatched child prints 0 for
                ' both.
                Prozent = 0
                Position = 0
                With Kundendaten
                    ' The checks run in order and do not stop at a match, so when two children
                    ' match, the later one sets Position and Prozent.
                    If .Kind1_Nachname & ", " & .Kind1_Vorname = Rechnungen(DS).RePatient Then Position = 1 : Prozent = .Kind1_Erst_Prozent_Vers
                    If .Kind2_Nachname & ", " & .Kind2_Vorname = Rechnungen(DS).RePatient Then Position = 2 : Prozent = .Kind2_Erst_Prozent_Vers
                    If .Kind3_Nachname & ", " & .Kind3_Vorname = Rechnungen(DS).RePatient Then Position = 3 : Prozent = .Kind3_Erst_Prozent_Vers
                    If .Kind4_Nachname & ", " & .Kind4_Vorname = Rechnungen(DS).RePatient Then Position = 4 : Prozent = .Kind4_Erst_Prozent_Vers
                    If .Kind5_Nachname & ", " & .Kind5_Vorname = Rechnungen(DS).RePatient Then Position = 5 : Prozent = .Kind5_Erst_Prozent_Vers
                    If .Kind6_Nachname & ", " & .Kind6_Vorname = Rechnungen(DS).RePatient Then Position = 6 : Prozent = .Kind6_Erst_Prozent_Vers
                End With
                Dim column_PATIENT As String() = Split(.RePatient, ",")
                ' The label looks like "K3  ( Vorname)", because element 1 of the split keeps the
                ' space after the comma; this needs a comma in RePatient.
                e.Graphics.DrawString("K" & Position & "  (" & column_PATIENT(1) & ")", pr.Font10, pr.FColor, PX + 50.0F, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 103.0F, PY)
                pr.Right(.dblReSumme.ToString("N2"), PX + 134.0, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0.0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 177.0, PY, pr.Font10, e)
                    Summe_Erstattung_von_Andere_Seite_Total += .dblErstattung_von_anderer_Seite
                Else
                    pr.Right(Prozent.ToString, PX + 150.0, PY, pr.Font10, e)
                End If
            End With
            PY += 8.4F
        Next

        ' The other-side total is printed only when at least one row had a positive reimbursement.
        If Summe_Erstattung_von_Andere_Seite_Total > 0.0 Then pr.Right(Summe_Erstattung_von_Andere_Seite_Total.ToString("C"), PX + 177.0, 268, pr.Font10, e)

        ' The invoice total is the text of lbl_Summe as shown on the form, not a sum of the rows
        ' drawn here.
        pr.Right(lbl_Summe.Text, PX + 134.0, 268, pr.Font10, e)

        e.HasMorePages = False
    End Sub
#End Region
#Region "Printdokument - Beihilfe - Schleswig Holstein"
    Private Sub Druck_einleiten_SH()
        flag_FormularFehler = False
        ' Druckhandler_löschen runs before the new handler is attached.
        Druckhandler_löschen()
        With PD
            ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "SH_Summenzusammenstellung.jpg")
            If Not flag_Formular_Vorhanden Then Exit Sub
            AddHandler PD.PrintPage, AddressOf Beihilfe_SH_Summenzusammenstellung_drucken
            .DefaultPageSettings.Landscape = False
            ' PD.DocumentName is not set in this routine, so the preview title shows whatever name
            ' PD last received.
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
        End With

        If flag_Druckvorschau Then
            ' *******************************************************************************
            ' als PrintpreviewDialog - sichtbar
            If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
            PrintPreviewDialog1 = New PrintPreviewDialog
            With PrintPreviewDialog1
                pr.Druckknopf(PrintPreviewDialog1, False)
                .Size = New Size(PrintviewWidth, printviewHeight)
                .Text = PD.DocumentName
                .MinimumSize = New Size(375, 250)
                .Document = PD
                If .ShowDialog = Windows.Forms.DialogResult.OK Then PD.Print()
            End With
            Exit Sub
        End If

        Dim x As Integer = Einstellungen.AnzahlAusdrucke
        Dim i As Integer
        For i = 1 To x
            PD.Print()
            PD.Dispose()
        Next
        ' flag_FormularFehler was cleared at the start; if it is set by the time printing ends,
        ' the invoices are not marked as submitted.
        If flag_FormularFehler Then Exit Sub
        Beihilfe_eingereicht_setzen()
    End Sub

#End Region

End Class
