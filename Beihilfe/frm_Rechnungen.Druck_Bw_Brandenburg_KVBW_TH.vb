Imports System.Drawing.Printing

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

#Region "Seiten Bw"

    ''' <summary>
    ''' One page of the Bw short application: applicant data, then up to 8 applicant, 4 spouse and
    ''' 5 children rows, resuming where the previous page stopped (twin of Beihilfe_TH_kurz_drucken).
    ''' </summary>
    Private Sub Beihilfe_Bw_Kurzantrag_drucken(sender As Object, e As PrintPageEventArgs)
        ' The counters reset below are per page, while the allePos…_gedruckt counters, BelegNr and
        ' Summe_Übertrag are not reset here. Each call therefore continues from where the previous
        ' page stopped. Example: with 10 applicant positions, the first call prints indexes 0–7,
        ' and the next call starts at index 8 and prints 8 and 9.
        Seite += 1
        PosAntragsteller_gedruckt = 0
        PosEhegatte_gedruckt = 0
        PosKinder_gedruckt = 0

        ' 8 Antragstellerzeilen enden bei 92 + 7 × 6 = 134, 5 Kinderzeilen bei 180 + 4 × 6 = 204,
        ' vor der Summenzeile bei 214
        Dim PY_A As Single = 92
        ' Spouse rows start at 146 and step 6, so four rows end at 146 + 3 × 6 = 164. That is
        ' above the first children row at 180. Changing the spouse limit of 4 needs this gap
        ' checked.
        Dim PY_E As Single = 146
        Dim PY_K As Single = 180
        Dim p As Integer

        ' Called before anything is drawn, so every coordinate below is read in the units it sets
        ' up.
        pr.Millimeter(e.Graphics)
        'Formular einfügen
        Dim Rect As New Rectangle(-2, -2, 210, 296)
        ' Image.FromFile throws if the form file is missing under ProgVariablen.PfadFormulare. The
        ' image stays open until it is disposed at the end of the method.
        Dim img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Bw_Kurzantrag_0121.jpg")
        ' The form background is drawn first, so every text drawn afterwards lands on top of it.
        e.Graphics.DrawImage(img, Rect)
        ' Runs after the background and before any entry, so whatever it adds sits between the
        ' two.
        ClassProgs.DemoDruck(e, False, False)

        'Seite
        e.Graphics.DrawString("Seite: " & Seite.ToString, pr.Font9, pr.FColor, 182, 2)

        'Kopfdaten eintragen
        PX = 20
        ' The header is repeated on every page of a multi-page run, because each call draws the
        ' whole form afresh.
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font12, pr.FColor, PX, 30)
            e.Graphics.DrawString(.Antragesteller_dtGeburt.ToShortDateString, pr.Font12, pr.FColor, PX + 100, 30)
            e.Graphics.DrawString(.Antragsteller_PK_Behörde, pr.Font12, pr.FColor, PX + 135, 30)
            e.Graphics.DrawString(.Antragsteller_Weg, pr.Font10, pr.FColor, PX, 40)
            e.Graphics.DrawString(.Antragsteller_PLZ & " " & .Antragsteller_Ort, pr.Font10, pr.FColor, PX + 100, 40)
            e.Graphics.DrawString(.Antragsteller_Telefon, pr.Font10, pr.FColor, PX, 50)
        End With
        ' The date comes from the form's date picker, not from the customer record.
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, PX + 135, 50)

        'Positionentabelle
        'Antragsteller--------------------------------------------------------------------------
        PX = 35
        ' PY is reset to the block start on every page. Rows on a continuation page therefore
        ' begin at the top of the applicant block again.
        PY = PY_A
        ' The loop starts at the first unprinted applicant index. If that list is empty or already
        ' finished, the body does not run and the block stays blank.
        For p = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
            ' The check comes before any counter is raised, so exactly 8 rows print before the
            ' exit. The index that caused the exit is not counted, so the next page starts with
            ' it.
            If PosAntragsteller_gedruckt = 8 Then Exit For
            ' alle_Pos_gedruckt counts rows over all pages and blocks. The foot compares it with
            ' alle_zudruckende_Positionen to choose between carry-over and final total.
            alle_Pos_gedruckt += 1
            PosAntragsteller_gedruckt += 1
            allePosAntragsteller_gedruckt += 1

            ' BelegNr is not reset in this method, so receipt numbers run on across pages and
            ' across all three blocks. Example: 8 applicant rows numbered 1–8 are followed by
            ' spouse row 9.
            e.Graphics.DrawString(BelegNr.ToString, pr.Font12, pr.FColor, PX - 12, PY)
            BelegNr += 1

            ' The list holds record indexes as text, converted here to an index into Rechnungen.
            ' CInt throws if an entry is not numeric.
            DS = CInt(listPosAntragsteller(p))
            With Rechnungen(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 29, PY)
                pr.Right(.ReGeber, PX + 97, PY + 1, pr.Font10, e)
                pr.Right(.dblReSumme.ToString("N2"), PX + 128, PY + 1, pr.Font12, e)
                ' The refund column stays empty for zero or negative refunds. Only positive
                ' amounts are printed.
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 160, PY + 1, pr.Font12, e)
                ' The running total is not reset here, so on a continuation page it includes every
                ' earlier page.
                Summe_Übertrag += .dblReSumme
                PY += 6
            End With
        Next

        'Ehegatte-------------------------------------------------------------------------------
        PY = PY_E
        ' Same scheme as the applicant block, limited to 4 rows per page. It resumes from
        ' allePosEhegatte_gedruckt.
        For p = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1
            ' Spouse rows are limited separately. A page can therefore end with spouse positions
            ' left over while the applicant block is finished, and the next page then shows only
            ' spouse and children rows.
            If PosEhegatte_gedruckt = 4 Then Exit For
            alle_Pos_gedruckt += 1
            PosEhegatte_gedruckt += 1
            allePosEhegatte_gedruckt += 1

            e.Graphics.DrawString(BelegNr.ToString, pr.Font12, pr.FColor, PX - 12, PY)
            BelegNr += 1

            DS = CInt(listPosEhegatte(p))
            With Rechnungen(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 29, PY)
                pr.Right(.ReGeber, PX + 97, PY + 1, pr.Font10, e)
                pr.Right(.dblReSumme.ToString("N2"), PX + 128, PY + 1, pr.Font12, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 160, PY + 1, pr.Font12, e)
                Summe_Übertrag += .dblReSumme
                PY += 6
            End With
        Next

        'Kinder---------------------------------------------------------------------------------
        PY = PY_K
        ' Children are limited to 5 rows per page. Each block has its own limit, so one page holds
        ' at most 8 + 4 + 5 = 17 rows.
        For p = allePosKinder_gedruckt To listPosKinder.Count - 1
            If PosKinder_gedruckt = 5 Then Exit For
            alle_Pos_gedruckt += 1
            PosKinder_gedruckt += 1
            allePosKinder_gedruckt += 1

            ' Children numbering continues from the last spouse number drawn on this page.
            e.Graphics.DrawString(BelegNr.ToString, pr.Font12, pr.FColor, PX - 12, PY)
            BelegNr += 1

            DS = CInt(listPosKinder(p))
            With Rechnungen(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 29, PY)
                pr.Right(.ReGeber, PX + 97, PY + 1, pr.Font10, e)
                pr.Right(.dblReSumme.ToString("N2"), PX + 128, PY + 1, pr.Font12, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 160, PY + 1, pr.Font12, e)
                Summe_Übertrag += .dblReSumme
                PY += 6
            End With
        Next

        'Summen
        If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
            ' Blanks a 55 × 7 area just above the text line, so the carry-over label and amount
            ' stand on white instead of over the form's printed foot.
            e.Graphics.FillRectangle(Brushes.White, PX + 45, 213, 55, 7)
            e.Graphics.DrawString("Übertrag:", pr.Font12B, pr.FColor, PX + 73, 214)
            ' Example: 800.00 on the first page and 200.00 on the second give a carry-over of
            ' 1,000.00 on the second page, if positions still remain.
            pr.Right(Summe_Übertrag.ToString("N2"), PX + 128, 215, pr.Font12, e)
        Else
            ' On the last page the total is taken from dblBeihilfe_GesamtSumme_Einreichungen, not
            ' from the running total built by the loops above.
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("N2"), PX + 128, 214, pr.Font12, e)
            e.Graphics.DrawString(Kundendaten.Antragsteller_PLZ & " " & Kundendaten.Antragsteller_Ort & " den, " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX - 11, 240)
        End If

        ' Releases the form image opened with Image.FromFile at the start.
        img.Dispose()
        ' Each call prints exactly one page. A further page needs a new print run, which picks up
        ' the counters left here.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' One page of the Bw summary sheet: at most 24 rows for applicant, spouse and children in
    ''' that order, resuming from the class-level counters; carry-over or final total at the foot.
    ''' </summary>
    Private Sub Beihilfe_BW_drucken(sender As Object, e As PrintPageEventArgs)
        ' Seite is raised at the start, so the number drawn below is the number of this page.
        Seite += 1
        ' One row counter is shared by all three loops. The limit of 24 therefore applies to
        ' applicant, spouse and children rows together. Example: 20 applicant and 10 spouse
        ' positions give 20 A + 4 E on the first page and the remaining 6 E, then children, on the
        ' next.
        Dim gezaehlte_Pos As Integer = 0
        ' Byte, so the child marker can only be 0 to 6 as set by the matching below.
        Dim Kind_Nr As Byte

        pr.Millimeter(e.Graphics)
        Dim Rect As New Rectangle(-2, -2, 210, 296)
        ' The same image-loading rule as the short application applies: the file must exist, and
        ' it is disposed at the end.
        Dim img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Bw_Summen_0121.jpg")
        e.Graphics.DrawImage(img, Rect)
        ClassProgs.DemoDruck(e, False, False)

        e.Graphics.DrawString("Seite: " & Seite.ToString, pr.Font9, pr.FColor, 182, 2)

        ' The header takes only name, authority and form date. No address is printed on this
        ' sheet.
        PX = 20 : PY = 20
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font12, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragsteller_PK_Behörde, pr.Font12, pr.FColor, PX + 100, PY)
        End With
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, PX + 145, PY)

        ' 24 Zeilen mit 7 mm ab 60 enden bei 221, über der Summenzeile bei 232
        PY = 60
        ' Resumes at the first applicant index not yet printed on any earlier page.
        For je As Integer = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
            ' Checked before counting. After 24 rows, every later loop on this page exits at its
            ' first iteration and leaves its resume counter unchanged.
            If gezaehlte_Pos = 24 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosAntragsteller_gedruckt += 1

            ' Numbers continue from BelegNr as left by earlier pages or forms. This method does
            ' not reset it.
            pr.Right(BelegNr.ToString, PX + 5, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosAntragsteller(je))
            With Rechnungen(DS)
                ' The person column shows A for the applicant, E for the spouse and K plus a
                ' number for a child.
                e.Graphics.DrawString("A", pr.Font10, pr.FColor, PX + 9, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 18, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 42, PY)
                ' Drawn in the smaller font and shifted half a unit down to stay on the same
                ' baseline as the larger text.
                pr.Right(.ReGeber, PX + 115, PY + 0.5, pr.Font8, e)
                pr.Right(.dblReSumme.ToString("N2"), PX + 145, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 170, PY, pr.Font10, e)
                ' The running total feeds the carry-over line at the foot.
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next je
        ' The spouse block continues directly below the last applicant row. PY is not reset, so
        ' the three groups share one 24-row column.
        For je As Integer = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1
            If gezaehlte_Pos = 24 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosEhegatte_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 5, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosEhegatte(je))
            With Rechnungen(DS)
                e.Graphics.DrawString("E", pr.Font10, pr.FColor, PX + 9, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 18, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 42, PY)
                pr.Right(.ReGeber, PX + 115, PY + 0.5, pr.Font8, e)
                pr.Right(.dblReSumme.ToString("N2"), PX + 145, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 170, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next je
        ' Children continue in the same column and share the same 24-row limit.
        For je As Integer = allePosKinder_gedruckt To listPosKinder.Count - 1
            If gezaehlte_Pos = 24 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosKinder_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 5, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosKinder(je))
            ' Reset for each row. A patient matching none of the six children is drawn as K0
            ' instead of keeping the previous row's number.
            Kind_Nr = 0
            With Kundendaten
                ' Matches "Nachname, Vorname" exactly against RePatient. All six checks always
                ' run, so if two children have the same full name, the higher number wins.
                If .Kind1_Nachname & ", " & .Kind1_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 1
                If .Kind2_Nachname & ", " & .Kind2_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 2
                If .Kind3_Nachname & ", " & .Kind3_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 3
                If .Kind4_Nachname & ", " & .Kind4_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 4
                If .Kind5_Nachname & ", " & .Kind5_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 5
                If .Kind6_Nachname & ", " & .Kind6_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 6
            End With
            With Rechnungen(DS)
                ' The child's number from the match above is joined to K.
                e.Graphics.DrawString("K" & Kind_Nr, pr.Font10, pr.FColor, PX + 9, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 18, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 42, PY)
                pr.Right(.ReGeber, PX + 115, PY + 0.5, pr.Font8, e)
                pr.Right(.dblReSumme.ToString("N2"), PX + 145, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 170, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next je

        ' Exactly one of the two feet is printed: a carry-over while positions remain, or the
        ' final sum with the place line on the last page.
        If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
            e.Graphics.DrawString("Übertrag:", pr.Font12B, pr.FColor, PX + 95, 232)
            pr.Right(Summe_Übertrag.ToString("N2"), PX + 145, 232, pr.Font12, e)
        Else
            e.Graphics.DrawString("Summe:", pr.Font12B, pr.FColor, PX + 95, 232)
            ' As in the short application, the final figure comes from
            ' dblBeihilfe_GesamtSumme_Einreichungen, not from Summe_Übertrag.
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("N2"), PX + 145, 232, pr.Font12B, e)
            ' The place and date line is printed only on the last page.
            e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX, 250)
        End If

        img.Dispose()
        ' One page per call. The caller decides whether to print again with the counters left
        ' here.
        e.HasMorePages = False
    End Sub

#End Region

#Region "Seiten Brandenburg"

    ''' <summary>
    ''' Brandenburg application page: applicant, address and Beihilfe number; the sums per person
    ''' and the total only when flag_Summen_drucken is set.
    ''' </summary>
    Private Sub Beihilfe_Brandenburg_Antrag_drucken(sender As Object, e As PrintPageEventArgs)
        ' The three sums are cleared on every call, so printing the same form twice (for example,
        ' preview then print) does not double them.
        Summe_Einreichungen_Antragsteller = 0
        Summe_Einreichungen_Ehegatte = 0
        Summe_Einreichungen_Kinder = 0

        pr.Millimeter(e.Graphics)
        Dim Rect As New Rectangle(-2, -2, 210, 295)
        ' The Brandenburg form image uses a height of 295, one less than the Bw forms.
        Dim img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Brandenburg_Antrag_kurz_2024.jpg")
        e.Graphics.DrawImage(img, Rect)
        ClassProgs.DemoDruck(e, False, False)

        ' PY is set to 40 and the Beihilfe number is placed 15 above it, at 25.
        PX = 20 : PY = 40
        With Kundendaten
            ' This form takes the Beihilfe number (Antragsteller_PK_Beihilfe), where the Bw forms
            ' take the authority field.
            e.Graphics.DrawString(.Antragsteller_PK_Beihilfe, pr.Font12, pr.FColor, PX + 120, PY - 15)
            e.Graphics.DrawString(.Antragsteller_Name, pr.Font12, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragsteller_Vorname, pr.Font12, pr.FColor, PX + 70, PY)
            e.Graphics.DrawString(.Antragesteller_dtGeburt.ToShortDateString, pr.Font12, pr.FColor, PX + 135, PY)
            e.Graphics.DrawString(.Antragsteller_Weg, pr.Font12, pr.FColor, PX, PY + 10)
            e.Graphics.DrawString(.Antragsteller_PLZ & " " & .Antragsteller_Ort, pr.Font12, pr.FColor, PX + 95, PY + 10)
            e.Graphics.DrawString(.Antragsteller_Telefon, pr.Font10, pr.FColor, PX, PY + 20)
            e.Graphics.DrawString(.Antragsteller_EMail, pr.Font10, pr.FColor, PX + 70, PY + 20)
        End With

        ' Summen in das Formular nur, wenn flag_Summen_drucken gesetzt ist
        If flag_Summen_drucken = True Then
            ' The sums are built from the complete lists, independent of the print counters. This
            ' page does not touch allePos…_gedruckt, BelegNr or Summe_Übertrag.
            For Each strDS As String In listPosAntragsteller
                ' Each list entry is text, converted with CInt into an index into Rechnungen.
                Summe_Einreichungen_Antragsteller += Rechnungen(CInt(strDS)).dblReSumme
            Next
            For Each strDS As String In listPosEhegatte
                Summe_Einreichungen_Ehegatte += Rechnungen(CInt(strDS)).dblReSumme
            Next
            For Each strDS As String In listPosKinder
                Summe_Einreichungen_Kinder += Rechnungen(CInt(strDS)).dblReSumme
            Next
            PY = 150
            e.Graphics.DrawString("Antragsteller/in", pr.Font10, pr.FColor, PX, PY)
            ' The count column shows how many positions each list holds. An empty list prints 0
            ' and a zero amount.
            pr.Right(listPosAntragsteller.Count.ToString, PX + 100, PY, pr.Font10, e)
            ' "C" uses the current culture's currency format, whereas the Bw pages print plain
            ' "N2" numbers.
            pr.Right(Summe_Einreichungen_Antragsteller.ToString("C"), PX + 150, PY, pr.Font10, e)
            e.Graphics.DrawString("Ehegatte/in", pr.Font10, pr.FColor, PX, PY + 7)
            pr.Right(listPosEhegatte.Count.ToString, PX + 100, PY + 7, pr.Font10, e)
            pr.Right(Summe_Einreichungen_Ehegatte.ToString("C"), PX + 150, PY + 7, pr.Font10, e)
            e.Graphics.DrawString("Kinder", pr.Font10, pr.FColor, PX, PY + 14)
            pr.Right(listPosKinder.Count.ToString, PX + 100, PY + 14, pr.Font10, e)
            pr.Right(Summe_Einreichungen_Kinder.ToString("C"), PX + 150, PY + 14, pr.Font10, e)
            ' The rule sits 20 below the first row, just under the children row at +14, and
            ' separates the three rows from the total.
            pr.LineH(PX + 110, PY + 20, 40, e)
            ' The total count is read from alle_zudruckende_Positionen, not from the sum of the
            ' three list counts.
            pr.Right(alle_zudruckende_Positionen.ToString, PX + 100, PY + 22, pr.Font10B, e)
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), PX + 150, PY + 22, pr.Font10B, e)
        End If

        ' The place line is always printed, whether or not the sums are.
        e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX, 255)

        img.Dispose()
        ' This is a single-page form; nothing here requests a further page.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' One Brandenburg summary page with at most 24 entries, resuming from the class-level counters
    ''' like Beihilfe_SA_drucken; the last page carries the total.
    ''' </summary>
    Private Sub Beihilfe_Brandenburg_Summen_drucken(sender As Object, e As PrintPageEventArgs)
        ' One row counter for all three loops, so together they print at most 24 rows per page.
        Dim gezaehlte_Pos As Integer = 0
        ' Holds the child's first name found by matching; it is reset for each child row.
        Dim Vorname As String = ""

        pr.Millimeter(e.Graphics)
        Dim Rect As New Rectangle(-2, -2, 210, 295)
        Dim img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Brandenburg_Summen_2024.jpg")
        e.Graphics.DrawImage(img, Rect)
        ClassProgs.DemoDruck(e, False, False)

        ' The header for this summary sheet is drawn on every page of the run.
        PX = 20 : PY = 25
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font10, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragsteller_PK_Beihilfe, pr.Font10, pr.FColor, PX + 95, PY)
        End With
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX + 145, PY)

        ' 24 Zeilen mit 7 mm ab 62 enden bei 223, über der Summenzeile bei 235
        PY = 62
        For je As Integer = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
            If gezaehlte_Pos = 24 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosAntragsteller_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosAntragsteller(je))
            With Rechnungen(DS)
                ' Every applicant row shows the applicant's own first name instead of a letter
                ' code.
                e.Graphics.DrawString(Kundendaten.Antragsteller_Vorname, pr.Font8, pr.FColor, PX + 7, PY + 0.5)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 32, PY)
                ' The kind of service is looked up by record index and printed as a word, unlike
                ' the Bw sheets, which print ReTypBeihilfe directly.
                e.Graphics.DrawString(funcLeistungsart_Beihilfe_als_Wort(DS), pr.Font8, pr.FColor, PX + 55, PY + 0.5)
                pr.Right(.ReGeber, PX + 125, PY + 0.5, pr.Font8, e)
                ' The amount uses currency format. The refund column beside it stays in plain
                ' "N2".
                pr.Right(.dblReSumme.ToString("C"), PX + 150, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 172, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next je
        For je As Integer = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1
            If gezaehlte_Pos = 24 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosEhegatte_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosEhegatte(je))
            With Rechnungen(DS)
                ' Spouse rows take the spouse's first name from the customer record, not from the
                ' invoice.
                e.Graphics.DrawString(Kundendaten.Ehegatte_Vorname, pr.Font8, pr.FColor, PX + 7, PY + 0.5)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 32, PY)
                e.Graphics.DrawString(funcLeistungsart_Beihilfe_als_Wort(DS), pr.Font8, pr.FColor, PX + 55, PY + 0.5)
                pr.Right(.ReGeber, PX + 125, PY + 0.5, pr.Font8, e)
                pr.Right(.dblReSumme.ToString("C"), PX + 150, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 172, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next je
        For je As Integer = allePosKinder_gedruckt To listPosKinder.Count - 1
            If gezaehlte_Pos = 24 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosKinder_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosKinder(je))
            ' Cleared before matching, so an unmatched child row gets an empty name rather than
            ' the previous row's.
            Vorname = ""
            With Kundendaten
                ' All six comparisons run. If two children share the same full name, the later
                ' child's first name is used.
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
                e.Graphics.DrawString(funcLeistungsart_Beihilfe_als_Wort(DS), pr.Font8, pr.FColor, PX + 55, PY + 0.5)
                pr.Right(.ReGeber, PX + 125, PY + 0.5, pr.Font8, e)
                pr.Right(.dblReSumme.ToString("C"), PX + 150, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 172, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next je

        ' While positions remain, the page number is drawn and Seite is raised afterwards, not at
        ' the start as on the other pages.
        If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
            e.Graphics.DrawString("Seite: " & Seite, pr.Font10B, pr.FColor, PX + 155, 10)
            e.Graphics.DrawString("Übertrag:", pr.Font10B, pr.FColor, PX + 100, 235)
            pr.Right(Summe_Übertrag.ToString("C"), PX + 150, 235, pr.Font10B, e)
            ' Example with Seite at 1 on the first page: the first page shows "Seite: 1" and Seite
            ' becomes 2, and the last page then shows "Seite: 2". A job that fits on one page
            ' shows no page number.
            Seite += 1
        Else
            ' Seite is left unchanged on the last page.
            If Seite > 1 Then e.Graphics.DrawString("Seite: " & Seite, pr.Font10B, pr.FColor, PX + 155, 10)
            e.Graphics.DrawString("Summe:", pr.Font10B, pr.FColor, PX + 100, 235)
            ' The final sum is taken from the total field, not from the running total on this
            ' page.
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), PX + 150, 235, pr.Font10B, e)
        End If

        img.Dispose()
        e.HasMorePages = False
    End Sub

#End Region

#Region "Seiten KV BW"

    ''' <summary>
    ''' KV BW page 1 (page 4 of the application): starts the count anew and takes 17 rows; the
    ''' starter prints page 2 when positions are left.
    ''' </summary>
    Private Sub Beihilfe_KVBW_drucken(sender As Object, e As PrintPageEventArgs)
        ' Byte child marker, 0 when no child name matches.
        Dim Kind_Nr As Byte

        ' jede Kopie und jede Vorschau beginnt neu
        BelegNr = 1
        ' The running total restarts at zero. Beihilfe_KVBW_Seite2_drucken reads what this page
        ' leaves, so page 2 must follow this page without another call to it in between.
        Summe_Übertrag = 0
        allePosAntragsteller_gedruckt = 0
        allePosEhegatte_gedruckt = 0
        allePosKinder_gedruckt = 0
        alle_Pos_gedruckt = 0

        pr.Millimeter(e.Graphics)
        Dim BildRect_1 As New Rectangle(-2, -2, 211, 296)   '210/297mm
        Dim Bild As Image = Image.FromFile(ProgVariablen.PfadFormulare & "KVBW_S4_01_2017.jpg")
        e.Graphics.DrawImage(Bild, BildRect_1)
        ClassProgs.DemoDruck(e, False, False)

        PX = 20 : PY = 30
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font10B, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragsteller_PK_Beihilfe, pr.Font10B, pr.FColor, PX + 100, PY)
        End With
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10B, pr.FColor, PX + 145, PY)

        ' 17 Zeilen mit 7 mm ab 95 enden bei 207, über der Summenzeile bei 216
        PY = 95
        For i As Integer = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
            ' BelegNr starts at 1 here, so it doubles as the row counter. The exit at 18 allows 17
            ' rows over all three groups, and changing the start value would change the limit.
            If BelegNr = 18 Then Exit For
            ' Here alle_Pos_gedruckt starts from zero, so after this page it equals the number of
            ' rows just printed.
            alle_Pos_gedruckt += 1 : allePosAntragsteller_gedruckt += 1

            ' Receipt numbers on this page always run from 1 to at most 17. Page 2 continues from
            ' 18.
            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosAntragsteller(i))
            With Rechnungen(DS)
                ' A marks the applicant, E the spouse and K with a number a child, as on the Bw
                ' summary sheet.
                e.Graphics.DrawString("A", pr.Font10, pr.FColor, PX + 8, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 17, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 41, PY)
                pr.Right(.ReGeber, PX + 118, PY + 0.5, pr.Font8, e)
                pr.Right(.dblReSumme.ToString("N2"), PX + 145, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 170, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next i
        ' Spouse rows continue below the applicant rows and count toward the same 17-row limit.
        For i As Integer = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1
            If BelegNr = 18 Then Exit For
            alle_Pos_gedruckt += 1 : allePosEhegatte_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosEhegatte(i))
            With Rechnungen(DS)
                e.Graphics.DrawString("E", pr.Font10, pr.FColor, PX + 8, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 17, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 41, PY)
                pr.Right(.ReGeber, PX + 118, PY + 0.5, pr.Font8, e)
                pr.Right(.dblReSumme.ToString("N2"), PX + 145, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 170, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next i
        ' Children share the same limit. With 15 applicant and 3 spouse positions, only 2 spouse
        ' rows fit, and children start on page 2.
        For i As Integer = allePosKinder_gedruckt To listPosKinder.Count - 1
            If BelegNr = 18 Then Exit For
            alle_Pos_gedruckt += 1 : allePosKinder_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosKinder(i))
            ' Reset for each row, so an unmatched patient is drawn as K0.
            Kind_Nr = 0
            With Kundendaten
                ' Exact match of "Nachname, Vorname" against RePatient. With duplicate names, the
                ' highest child number wins.
                If .Kind1_Nachname & ", " & .Kind1_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 1
                If .Kind2_Nachname & ", " & .Kind2_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 2
                If .Kind3_Nachname & ", " & .Kind3_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 3
                If .Kind4_Nachname & ", " & .Kind4_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 4
                If .Kind5_Nachname & ", " & .Kind5_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 5
                If .Kind6_Nachname & ", " & .Kind6_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 6
            End With
            With Rechnungen(DS)
                e.Graphics.DrawString("K" & Kind_Nr, pr.Font10, pr.FColor, PX + 8, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 17, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 41, PY)
                pr.Right(.ReGeber, PX + 118, PY + 0.5, pr.Font8, e)
                pr.Right(.dblReSumme.ToString("N2"), PX + 145, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 170, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next i

        ' Übertrag auf Seite 2 bzw. Endsumme
        If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
            ' The carry-over is drawn at the same height as the final sum would be. Only one of
            ' the two appears.
            e.Graphics.DrawString("Übertrag:", pr.Font12B, pr.FColor, PX + 100, 216)
            pr.Right(Summe_Übertrag.ToString("N2"), PX + 145, 216, pr.Font12, e)
        Else
            ' The final sum is drawn without a label and taken from
            ' dblBeihilfe_GesamtSumme_Einreichungen.
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("N2"), PX + 145, 216, pr.Font12B, e)
            ' The place line is printed only when everything fitted on this page.
            e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX, 240)
        End If

        Bild.Dispose()
        ' Whether page 2 follows is decided outside this method, by the code that starts the print
        ' run.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' KV BW page 2 (summary sheet): the carry-over of page 1 at the top, then up to 30 further
    ''' rows from the counters page 1 left; more rows set flag_FormularFehler.
    ''' </summary>
    Private Sub Beihilfe_KVBW_Seite2_drucken(sender As Object, e As PrintPageEventArgs)
        ' One row counter for all three groups, limited to 30 rows on this page.
        Dim gezaehlte_Pos As Integer = 0
        Dim Kind_Nr As Byte

        pr.Millimeter(e.Graphics)
        Dim BildRect_1 As New Rectangle(-2, -2, 211, 296)   '210/297mm
        ' A different form image from page 1, with the same stretch rectangle.
        Dim Bild As Image = Image.FromFile(ProgVariablen.PfadFormulare & "KVBW_Summen_01_2017.jpg")
        e.Graphics.DrawImage(Bild, BildRect_1)
        ClassProgs.DemoDruck(e, False, False)

        PX = 20 : PY = 20
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font10B, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragsteller_PK_Beihilfe, pr.Font10B, pr.FColor, PX + 100, PY)
        End With
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10B, pr.FColor, PX + 145, PY)

        ' Übertrag von Seite 1
        e.Graphics.DrawString("Übertrag:", pr.Font10B, pr.FColor, PX + 100, 40)
        ' At this point Summe_Übertrag still holds exactly what page 1 added. The loops below keep
        ' adding to it.
        pr.Right(Summe_Übertrag.ToString("N2"), PX + 145, 40, pr.Font10B, e)

        ' 30 Zeilen mit 7 mm ab 50 enden bei 253, über der Summenzeile bei 262
        PY = 50
        ' Resumes at the index where page 1 stopped. BelegNr continues from page 1, so the first
        ' row here is usually 18.
        For i As Integer = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
            ' Set only when a position is still left after 30 rows. Each later loop then exits at
            ' its first iteration and sets the flag again, so no more than 30 rows are ever drawn.
            If gezaehlte_Pos = 30 Then flag_FormularFehler = True : Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosAntragsteller_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosAntragsteller(i))
            With Rechnungen(DS)
                e.Graphics.DrawString("A", pr.Font10, pr.FColor, PX + 8, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 17, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 41, PY)
                pr.Right(.ReGeber, PX + 118, PY + 0.5, pr.Font8, e)
                pr.Right(.dblReSumme.ToString("N2"), PX + 145, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 170, PY, pr.Font10, e)
                ' Adds to the carry-over taken from page 1. This running total is not printed on
                ' this page.
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next i
        ' Spouse rows continue in the same 30-row column.
        For i As Integer = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1
            If gezaehlte_Pos = 30 Then flag_FormularFehler = True : Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosEhegatte_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosEhegatte(i))
            With Rechnungen(DS)
                e.Graphics.DrawString("E", pr.Font10, pr.FColor, PX + 8, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 17, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 41, PY)
                pr.Right(.ReGeber, PX + 118, PY + 0.5, pr.Font8, e)
                pr.Right(.dblReSumme.ToString("N2"), PX + 145, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 170, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next i
        ' Children fill whatever is left of the 30 rows.
        For i As Integer = allePosKinder_gedruckt To listPosKinder.Count - 1
            If gezaehlte_Pos = 30 Then flag_FormularFehler = True : Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosKinder_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosKinder(i))
            ' Reset for each row, so an unmatched patient is drawn as K0.
            Kind_Nr = 0
            With Kundendaten
                ' All six checks run. If two children have the same full name, the later child's
                ' number is used.
                If .Kind1_Nachname & ", " & .Kind1_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 1
                If .Kind2_Nachname & ", " & .Kind2_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 2
                If .Kind3_Nachname & ", " & .Kind3_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 3
                If .Kind4_Nachname & ", " & .Kind4_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 4
                If .Kind5_Nachname & ", " & .Kind5_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 5
                If .Kind6_Nachname & ", " & .Kind6_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 6
            End With
            With Rechnungen(DS)
                e.Graphics.DrawString("K" & Kind_Nr, pr.Font10, pr.FColor, PX + 8, PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 17, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 41, PY)
                pr.Right(.ReGeber, PX + 118, PY + 0.5, pr.Font8, e)
                pr.Right(.dblReSumme.ToString("N2"), PX + 145, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 170, PY, pr.Font10, e)
                Summe_Übertrag += .dblReSumme
                PY += 7
            End With
        Next i

        ' Endsumme
        pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("N2"), PX + 145, 262, pr.Font12B, e)
        ' This page always prints the final sum and place line. It is the last page of this form,
        ' even when rows were left over.
        e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX, 275)

        Bild.Dispose()
        ' The overflow handling runs only after the image is disposed and the page is complete.
        If flag_FormularFehler Then Antrag_überladen()
        ' Like the other pages, one page per call.
        e.HasMorePages = False
    End Sub

#End Region

#Region "Thüringen lang"

    ''' <summary>
    ''' Twin of Beihilfe_TH_kurz_drucken on the long form: up to 12 applicant, 8 spouse and 8
    ''' children rows per page, resuming where the previous page stopped.
    ''' </summary>
    Private Sub Beihilfe_TH_lang_drucken(sender As Object, e As PrintPageEventArgs)
        ' Seite is raised before drawing, so the number printed is this page's number.
        Seite += 1
        PosAntragsteller_gedruckt = 0
        PosEhegatte_gedruckt = 0
        PosKinder_gedruckt = 0
        ' The per-person sums are cleared on each page. After the call they hold only this page's
        ' amounts, while Summe_Übertrag keeps the total across pages.
        Summe_Einreichungen_Antragsteller = 0
        Summe_Einreichungen_Ehegatte = 0
        Summe_Einreichungen_Kinder = 0

        ' PX = 21 is used only for the header line. The table below switches to 35.
        PX = 21
        ' 12 Antragstellerzeilen enden bei 52 + 11 × 5.8 = 115.8, 8 Kinderzeilen bei
        ' 178 + 7 × 5.7 = 217.9, vor der Summenzeile bei 226
        Dim PY_A As Single = 52
        ' Spouse rows from 127 at a pitch of 5.7 end at 127 + 7 × 5.7 = 166.9, before the children
        ' block at 178.
        Dim PY_E As Single = 127
        Dim PY_K As Single = 178
        Dim p As Integer

        ' Called before any drawing, as on the other pages.
        With e.Graphics
            pr.Millimeter(e.Graphics)
        End With
        'Formular einfügen
        Dim Rect As New Rectangle(-2, -2, 210, 296)
        ' The Thüringen long form image, loaded once per page and disposed at the end.
        Dim img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "TH_Zusammenstellung_lang_0420.jpg")
        e.Graphics.DrawImage(img, Rect)
        ClassProgs.DemoDruck(e, False, False)

        'Seite
        e.Graphics.DrawString("Seite: " & Seite.ToString, pr.Font9, pr.FColor, 182, 2)

        'Kopfdaten eintragen
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString & "  " & Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname, pr.Font9, pr.FColor, PX, 4)

        'Positionentabelle
        'Antragsteller--------------------------------------------------------------------------
        PX = 35
        ' Each block restarts at its fixed top on every page, while the list index continues from
        ' allePosAntragsteller_gedruckt.
        PY = PY_A
        For p = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
            ' This check comes before any counter is raised, so 12 rows print and the index that
            ' caused the exit stays unprinted for the next page.
            If PosAntragsteller_gedruckt = 12 Then Exit For
            alle_Pos_gedruckt += 1
            PosAntragsteller_gedruckt += 1
            allePosAntragsteller_gedruckt += 1

            e.Graphics.DrawString(BelegNr.ToString, pr.Font12, pr.FColor, PX - 12, PY)
            BelegNr += 1

            DS = CInt(listPosAntragsteller(p))
            With Rechnungen(DS)
                ' Called with the row's record index before any of its fields are drawn, for every
                ' printed row in all three blocks.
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
                ' The per-page applicant sum and the running total grow together. Only the running
                ' total is printed on this page.
                Summe_Einreichungen_Antragsteller += .dblReSumme
                Summe_Übertrag += .dblReSumme

                ' The applicant block uses a pitch of 5.8 and the other two use 5.7. Changing
                ' either means rechecking the block bounds in the layout comment.
                PY += 5.8
            End With
        Next

        'Ehegatte-------------------------------------------------------------------------------
        PY = PY_E
        ' Same scheme with a limit of 8 spouse rows per page, resuming from
        ' allePosEhegatte_gedruckt.
        For p = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1
            If PosEhegatte_gedruckt = 8 Then Exit For
            alle_Pos_gedruckt += 1
            PosEhegatte_gedruckt += 1
            allePosEhegatte_gedruckt += 1

            e.Graphics.DrawString(BelegNr.ToString, pr.Font12, pr.FColor, PX - 12, PY)
            BelegNr += 1

            DS = CInt(listPosEhegatte(p))
            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)

                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 29, PY)
                pr.Right(.ReGeber, PX + 97, PY + 1, pr.Font10, e)
                pr.Right(.dblReSumme.ToString("N2"), PX + 128, PY + 1, pr.Font12, e)

                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 160, PY + 1, pr.Font12, e)
                Summe_Einreichungen_Ehegatte += .dblReSumme
                Summe_Übertrag += .dblReSumme

                PY += 5.7
            End With
        Next

        'Kinder---------------------------------------------------------------------------------
        PY = PY_K
        ' Children are limited to 8 per page. One page thus holds at most 12 + 8 + 8 = 28 rows.
        For p = allePosKinder_gedruckt To listPosKinder.Count - 1
            If PosKinder_gedruckt = 8 Then Exit For
            alle_Pos_gedruckt += 1
            PosKinder_gedruckt += 1
            allePosKinder_gedruckt += 1

            e.Graphics.DrawString(BelegNr.ToString, pr.Font12, pr.FColor, PX - 12, PY)
            BelegNr += 1

            DS = CInt(listPosKinder(p))
            With Rechnungen(DS)
                ' As in the other blocks, this runs for each child row before it is drawn.
                ClassProgs.Einzel_Einstellung_Person_laden(DS)

                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX, PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font12, pr.FColor, PX + 29, PY)
                pr.Right(.ReGeber, PX + 97, PY + 1, pr.Font10, e)
                pr.Right(.dblReSumme.ToString("N2"), PX + 128, PY + 1, pr.Font12, e)

                If .dblErstattung_von_anderer_Seite > 0 Then pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 160, PY + 1, pr.Font12, e)
                Summe_Einreichungen_Kinder += .dblReSumme
                Summe_Übertrag += .dblReSumme

                PY += 5.7
            End With
        Next

        'Summen
        If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
            ' The white area starts at 226, and label and amount are drawn at 227 and 228,
            ' slightly below the final-sum position at 226.
            e.Graphics.FillRectangle(Brushes.White, PX + 45, 226, 55, 7) 'Übertrag: weiss überschreiben
            e.Graphics.DrawString("Übertrag:", pr.Font12B, pr.FColor, PX + 73, 227)
            pr.Right(Summe_Übertrag.ToString("N2"), PX + 128, 228, pr.Font12, e)
        Else
            ' The last page shows the total from dblBeihilfe_GesamtSumme_Einreichungen at 226,
            ' without a label.
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("N2"), PX + 128, 226, pr.Font12, e)
            e.Graphics.DrawString(Kundendaten.Antragsteller_PLZ & " " & Kundendaten.Antragsteller_Ort & " den, " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX - 11, 245)
            ' The mark is drawn only on the last page. If neither radio button is checked, no mark
            ' is drawn.
            If rdb_Beihilfe_TH_Vollmacht_liegtvor.Checked = True Then
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 29, 254)
            ElseIf rdb_Beihilfe_TH_Vollmacht_liegtbei.Checked = True Then
                ' The second option is placed 7 below the first.
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 29, 261)
            End If
        End If

        img.Dispose()
        ' One page per call. Further pages need another print run that keeps the counters.
        e.HasMorePages = False
    End Sub

#End Region

End Class
