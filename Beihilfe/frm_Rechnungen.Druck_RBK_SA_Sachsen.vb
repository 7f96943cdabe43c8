' Prints the list of invoice positions for three benefit-claim forms by drawing a scanned form
' image and then writing the positions onto it. Each Druck_einleiten_ routine resets shared
' counters, attaches a PrintPage handler to PD, and then either shows a preview or prints
' Einstellungen.AnzahlAusdrucke copies. The RBK and SA handlers read the class-level counters and
' write them back, so each call resumes where the last page stopped. They fill one page per print
' job, in a fixed order of applicant positions, then spouse, then children, and keep a running
' carry-over total across pages. The caller repeats the job until alle_Pos_gedruckt reaches
' alle_zudruckende_Positionen.
Imports System.Drawing.Printing

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PrintPage handler for the RBK summary form. It fills at most 22 rows per page from the three
    ''' position lists, reading and advancing the shared counters, and ends the page with a
    ''' carry-over or the grand total.
    ''' </summary>
    Private Sub Beihilfe_RBK_drucken(sender As Object, e As PrintPageEventArgs)
        Dim Mwst_voll As String = ""

        ' Counts rows on this page only and is shared by all three loops, so the 22-row cap
        ' applies to applicant, spouse and child rows together.
        Dim gezaehlte_Pos As Integer = 0

        ' The carry-over restarts at zero only on the first RBK page, so the carry-over printed here
        ' is a running total of all pages so far.
        If alle_Pos_gedruckt = 0 Then Summe_Übertrag = 0
        ' Start.PX and Start.PY are reset on every call because the same handler runs again for
        ' each further page.
        Start.PX = 12 : Start.PY = 15
        Dim g As Graphics = e.Graphics
        pr.Millimeter(g)

        ' The rectangle is given in the units that pr.Millimeter has just set on g, so the form
        ' image is stretched to fill that area.
        Dim RBK_Zusammenstellung_Rect As New Rectangle(-2, -2, 210, 295)
        Dim ForGrundbild As Image = Image.FromFile(ProgVariablen.PfadFormulare + "RBK_Zusammenstellung_2015.jpg")
        g.DrawImage(ForGrundbild, RBK_Zusammenstellung_Rect)
        ForGrundbild.Dispose()

        ClassProgs.DemoDruck(e, False, False)

        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, Start.PX + 140, Start.PY)
        e.Graphics.DrawString(Start.Kundendaten.Antragsteller_Name & ", " & Start.Kundendaten.Antragsteller_Vorname, pr.Font12, pr.FColor, Start.PX, Start.PY)
        Start.PY = 77
        Dim Kind_Nr As Byte

        ' Starting at allePosAntragsteller_gedruckt skips the rows printed on earlier pages.
        ' Example: with 30 applicant positions, page 1 prints indexes 0 to 21 and page 2 starts at
        ' 22.
        For je As Integer = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
            If gezaehlte_Pos = 22 Then Exit For

            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosAntragsteller_gedruckt += 1

            ' BelegNr is a class field and is not reset here, so receipt numbers run on across
            ' pages and across the three person groups.
            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosAntragsteller(je))
            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 5, PY)
                ' The type code "R" is printed as "RZ", and every other code is printed as it
                ' stands.
                If .ReTypBeihilfe = "R" Then Mwst_voll = "RZ" Else Mwst_voll = .ReTypBeihilfe
                e.Graphics.DrawString("A", pr.Font10, pr.FColor, PX + 28, PY)
                e.Graphics.DrawString(Mwst_voll, pr.Font10, pr.FColor, PX + 40, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 70, PY, pr.Font10, e)
                ' The amount paid by another party takes the column at PX + 92 when it is above
                ' zero. Otherwise the insurer's percentage goes at PX + 77, so a row shows only
                ' one of the two.
                If .dblErstattung_von_anderer_Seite > 0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 92, PY, pr.Font10, e)
                Else
                    pr.Right(Kundendaten.Antragsteller_Erst_Prozent_Vers, PX + 77, PY, pr.Font10, e)
                End If
                PY += 5

                Summe_Übertrag = Summe_Übertrag + .dblReSumme
            End With
        Next je
        ' Spouse rows fill whatever room is left after the applicant rows. With 30 applicant
        ' positions, page 2 holds 8 applicant rows and up to 14 spouse rows.
        For je As Integer = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1
            If gezaehlte_Pos = 22 Then Exit For

            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosEhegatte_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosEhegatte(je))
            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 5, PY)
                If .ReTypBeihilfe = "R" Then Mwst_voll = "RZ" Else Mwst_voll = .ReTypBeihilfe
                e.Graphics.DrawString("E", pr.Font10, pr.FColor, PX + 28, PY)
                e.Graphics.DrawString(Mwst_voll, pr.Font10, pr.FColor, PX + 40, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 70, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 92, PY, pr.Font10, e)
                Else
                    pr.Right(Kundendaten.Antragsteller_Erst_Prozent_Vers, PX + 77, PY, pr.Font10, e)
                End If
                PY += 5

                Summe_Übertrag += .dblReSumme
            End With
        Next je
        ' Child rows come last and use the same shared cap and counters.
        For je As Integer = allePosKinder_gedruckt To listPosKinder.Count - 1
            If gezaehlte_Pos = 22 Then Exit For

            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosKinder_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 4, PY, pr.Font10, e)
            BelegNr += 1
            DS = CInt(listPosKinder(je))
            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 5, PY)
                Kind_Nr = 0
                With Kundendaten
                    ' The child number comes from comparing "Nachname, Vorname" with RePatient,
                    ' and a later match overrides an earlier one. If nothing matches, Kind_Nr
                    ' is 0.
                    If .Kind1_Nachname & ", " & .Kind1_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 1
                    If .Kind2_Nachname & ", " & .Kind2_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 2
                    If .Kind3_Nachname & ", " & .Kind3_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 3
                    If .Kind4_Nachname & ", " & .Kind4_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 4
                    If .Kind5_Nachname & ", " & .Kind5_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 5
                    If .Kind6_Nachname & ", " & .Kind6_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 6
                End With
                ' Kind_Nr is joined to "K" as it is, so a patient who matches none of the six
                ' children prints as "K0".
                e.Graphics.DrawString("K" & Kind_Nr, pr.Font10, pr.FColor, PX + 28, PY)
                If .ReTypBeihilfe = "R" Then Mwst_voll = "RZ" Else Mwst_voll = .ReTypBeihilfe
                e.Graphics.DrawString(Mwst_voll, pr.Font10, pr.FColor, PX + 40, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 70, PY, pr.Font10, e)
                If .dblErstattung_von_anderer_Seite > 0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), PX + 92, PY, pr.Font10, e)
                Else
                    pr.Right(Kundendaten.Antragsteller_Erst_Prozent_Vers, PX + 77, PY, pr.Font10, e)
                End If

                Summe_Übertrag += .dblReSumme
                PY += 5
            End With
        Next je

        ' The two white rectangles at y = 187 blank parts of the form image before the carry-over
        ' or total is written there. Twenty-two rows at 5 units each start at PY = 77, so the last
        ' row is at 182 and stays above this footer.
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(71, 187, 12, 4))
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(93, 187, 12, 4))
        ' If positions remain, the footer shows the page number and the running carry-over, and
        ' Seite advances. On the last page the grand total dblBeihilfe_GesamtSumme_Einreichungen
        ' is printed instead. Example: with 50 positions the pages hold 22, 22 and 6 rows, and
        ' only page 3 shows the grand total.
        If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
            e.Graphics.DrawString("Seite: " & Seite, pr.Font10B, pr.FColor, Start.PX + 170, 5)
            Seite += 1
            e.Graphics.DrawString("Übertrag:", pr.Font10B, pr.FColor, Start.PX + 30, 187)
            pr.Right(Summe_Übertrag.ToString("C"), Start.PX + 70, 187, pr.Font10, e)
        Else
            If Seite > 1 Then
                e.Graphics.DrawString("Seite: " & Seite, pr.Font10B, pr.FColor, Start.PX + 170, 5)
                e.Graphics.DrawString("Summe:", pr.Font10B, pr.FColor, Start.PX + 30, 187)
            End If
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), Start.PX + 70, 187, pr.Font10B, e)
        End If

        ' Each job ends after one page. Further pages come from the caller starting another job
        ' while alle_Pos_gedruckt is still below alle_zudruckende_Positionen.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Starts printing the SA form. It resets every counter that Beihilfe_SA_drucken relies on,
    ''' because that handler does not reset Summe_Übertrag itself, and then previews or prints one
    ''' page per job until every position is out.
    ''' </summary>
    Private Sub Druck_einleiten_SA()
        flag_FormularFehler = False
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "SA_Zusammenstellung.jpg")

        ' This total is the stopping condition for the page loops below and for the footer choice
        ' in the handler.
        alle_zudruckende_Positionen = listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count
        allePosAntragsteller_gedruckt = 0 : allePosEhegatte_gedruckt = 0 : allePosKinder_gedruckt = 0
        alle_Pos_gedruckt = 0
        BelegNr = 1
        Seite = 1
        Summe_Übertrag = 0

        ' The handler is attached before the first preview. Inside the loops it is attached again
        ' after each Druckhandler_löschen call.
        AddHandler PD.PrintPage, AddressOf Beihilfe_SA_drucken
        With PD
            .DocumentName = "Beihilfeantrag SA"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False

            ' In preview mode any earlier dialog is disposed and a new one is built each time this
            ' routine runs.
            If flag_Druckvorschau = True Then
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    If flag_Druckvorschau Then pr.Druckknopf(PrintPreviewDialog1, False)
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)

                    .Document = PD
                    If .ShowDialog = DialogResult.OK Then
                        PD.Print()
                    End If
                    ' Showing the preview runs the PrintPage handler, which moves the shared
                    ' counters forward. Each pass therefore shows the next page, until the
                    ' counters reach the total.
                    While alle_Pos_gedruckt < alle_zudruckende_Positionen
                        Druckhandler_löschen()

                        AddHandler PD.PrintPage, AddressOf Beihilfe_SA_drucken

                        .Document = PD
                        If .ShowDialog = DialogResult.OK Then
                            PD.Print()
                        End If
                    End While
                End With
            Else
                ' Direct printing repeats the whole document once per configured copy.
                For i As Integer = 1 To Einstellungen.AnzahlAusdrucke
                    ' The counters and the carry-over are reset for each copy. Otherwise the
                    ' second copy would find everything already printed and would print no page.
                    alle_Pos_gedruckt = 0
                    allePosAntragsteller_gedruckt = 0
                    allePosEhegatte_gedruckt = 0
                    allePosKinder_gedruckt = 0
                    BelegNr = 1
                    Seite = 1
                    Summe_Übertrag = 0
                    While alle_Pos_gedruckt < alle_zudruckende_Positionen
                        Druckhandler_löschen()

                        AddHandler PD.PrintPage, AddressOf Beihilfe_SA_drucken
                        PrintPreviewDialog1.Document = PD

                        PD.Print()
                        ' PD is disposed after each single-page job, and the loop goes on with the
                        ' counters that the handler left.
                        PD.Dispose()
                    End While
                Next i

                ' Claims are marked as submitted only in the direct-print branch. The preview
                ' branch does not call this.
                Beihilfe_eingereicht_setzen()
            End If
        End With
    End Sub

    ''' <summary>
    ''' PrintPage handler for the SA form. It works like the RBK handler but fits 21 rows per page
    ''' with a row step of 8.4, prints only date and amount, and relies on its caller to zero
    ''' Summe_Übertrag before the first page.
    ''' </summary>
    Private Sub Beihilfe_SA_drucken(sender As Object, e As PrintPageEventArgs)
        Dim gezaehlte_Pos As Integer = 0
        Dim g As Graphics = e.Graphics

        pr.Millimeter(g)
        ' The header line holds the form date, the applicant's name and Antragsteller_PK_Behörde.
        ' The origin then moves to 23/77 for the rows.
        Start.PX = 20 : Start.PY = 25
        Dim Rect_Grundformular As New Rectangle(14, 11, 184, 275)
        Dim Img_Grundbild As Image = Image.FromFile(ProgVariablen.PfadFormulare + "SA_Zusammenstellung.jpg")
        g.DrawImage(Img_Grundbild, Rect_Grundformular)
        Img_Grundbild.Dispose()

        ClassProgs.DemoDruck(e, False, False)
        With Kundendaten
            e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, Start.PX + 12, Start.PY)
            e.Graphics.DrawString(.Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font10, pr.FColor, Start.PX + 44, Start.PY)
            e.Graphics.DrawString(.Antragsteller_PK_Behörde, pr.Font10, pr.FColor, Start.PX + 126, Start.PY)
        End With
        Start.PX = 23 : Start.PY = 77
        Dim Kind_Nr As Byte

        For je As Integer = allePosAntragsteller_gedruckt To listPosAntragsteller.Count - 1
            ' The 21-row cap fits the footer at y = 253: from PY = 77, the twenty-first row lands
            ' at 77 + 20 × 8.4 = 245.
            If gezaehlte_Pos = 21 Then Exit For

            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosAntragsteller_gedruckt += 1

            pr.Right(BelegNr, PX + 2, PY, pr.Font12, e)
            ' Applicant rows are marked "B", drawn in Font10, while the spouse marker below uses
            ' Font12.
            e.Graphics.DrawString("B", pr.Font10, pr.FColor, PX + 12, PY)
            BelegNr += 1
            DS = CInt(listPosAntragsteller(je))
            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX + 30, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 90, PY, pr.Font12, e)

                Summe_Übertrag += .dblReSumme
                PY += 8.4
            End With
        Next je
        For je As Integer = allePosEhegatte_gedruckt To listPosEhegatte.Count - 1
            If gezaehlte_Pos = 21 Then Exit For

            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosEhegatte_gedruckt += 1

            pr.Right(BelegNr.ToString, PX + 2, PY, pr.Font12, e)
            e.Graphics.DrawString("E", pr.Font12, pr.FColor, PX + 12, PY)
            BelegNr += 1
            DS = CInt(listPosEhegatte(je))
            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX + 30, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 90, PY, pr.Font12, e)

                Summe_Übertrag += .dblReSumme
                PY += 8.4
            End With
        Next je
        For je As Integer = allePosKinder_gedruckt To listPosKinder.Count - 1
            If gezaehlte_Pos = 21 Then Exit For

            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1 : allePosKinder_gedruckt += 1

            ' DS is looked up before the receipt number here, because the child marker needs
            ' Rechnungen(DS).RePatient.
            DS = CInt(listPosKinder(je))
            pr.Right(BelegNr.ToString, PX + 2, PY, pr.Font12, e)
            BelegNr += 1
            ' As in the RBK form, a later matching child slot overrides an earlier one, and no
            ' match leaves the value at 0.
            Kind_Nr = 0
            With Kundendaten
                If .Kind1_Nachname & ", " & .Kind1_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 1
                If .Kind2_Nachname & ", " & .Kind2_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 2
                If .Kind3_Nachname & ", " & .Kind3_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 3
                If .Kind4_Nachname & ", " & .Kind4_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 4
                If .Kind5_Nachname & ", " & .Kind5_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 5
                If .Kind6_Nachname & ", " & .Kind6_Vorname = Rechnungen(DS).RePatient Then Kind_Nr = 6
                e.Graphics.DrawString("K" & Kind_Nr, pr.Font10, pr.FColor, PX + 12, PY)
            End With
            With Rechnungen(DS)
                ClassProgs.Einzel_Einstellung_Person_laden(DS)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, PX + 30, PY)
                pr.Right(.dblReSumme.ToString("C"), PX + 90, PY, pr.Font12, e)

                Summe_Übertrag += .dblReSumme
                PY += 8.4
            End With
        Next je

        ' A white box at y = 253 is drawn before "Übertrag:" only on pages that continue. The last
        ' page writes the grand total at the same spot without that box. Example: 50 positions
        ' give pages of 21, 21 and 8 rows.
        If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
            e.Graphics.DrawString("Seite:" & Seite, pr.Font10B, pr.FColor, Start.PX + 160, 10)
            g.FillRectangle(Brushes.White, Start.PX + 28, 253, 28, 6)
            e.Graphics.DrawString("Übertrag:", pr.Font10B, pr.FColor, Start.PX + 35, 253)
            pr.Right(Summe_Übertrag.ToString("C"), PX + 90, 253, pr.Font12, e)
            Seite += 1
        Else
            If Seite > 1 Then
                e.Graphics.DrawString("Seite:" & Seite, pr.Font10B, pr.FColor, Start.PX + 160, 10)
            End If

            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), PX + 90, 253, pr.Font12, e)
        End If

        ' Ends each job after one page, as in the RBK handler. The while-loops in
        ' Druck_einleiten_SA produce the next pages.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Starts printing the Sachsen form through Beihilfe_Sachsen_drucken. It refuses to print when
    ''' the grid has more than 25 rows, and unlike the SA routine it runs a single job per copy,
    ''' with no page loop.
    ''' </summary>
    Private Sub Druck_einleiten_Sachsen()
        ' Druckhandler_löschen is called before AddHandler, and the Sachsen handler is then
        ' attached once.
        Druckhandler_löschen()

        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Sachsen_Zusammenstellung_Summen.jpg")
        AddHandler PD.PrintPage, AddressOf Beihilfe_Sachsen_drucken

        ' The check runs after the handler is attached. With 25 rows printing goes ahead, while
        ' with 26 the user is warned, the submissions window is closed through its button, and the
        ' routine returns before anything is printed.
        If DaGr_Einreichungen.RowCount > 25 Then
            Beep() : MsgBox("Es sind mehr als 25 Positionen aktiviert." & lf2 & "Auf dem Vordruck sind nicht soviele Positionen vorgesehen." & lf2 & "Bitte deaktivieren einige Positionen für diesen Antrag." & lf2 & "Die Beihilfestelle bitte darum nicht mehr als 20 Belege zu einem Antrag einzureichen." & lf2 & "Stellen Sie am nächsten Tag einen weiteren Antrag mit den Restpositionen.", vbExclamation, strPI)
            btn_Einreichungen_Schließen.PerformClick()
            Exit Sub
        End If

        With PD
            .DocumentName = "Beihilfeantrag"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False

            If flag_Druckvorschau = True Then
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    If flag_Druckvorschau Then pr.Druckknopf(PrintPreviewDialog1, False)
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)

                    .Document = PD
                    If .ShowDialog = DialogResult.OK Then
                        PD.Print()
                    End If
                End With
            Else
                'FormularDrucken
                For i As Integer = 1 To Einstellungen.AnzahlAusdrucke
                    ' PD is printed and disposed once for each copy in
                    ' Einstellungen.AnzahlAusdrucke.
                    PD.Print()
                    PD.Dispose()
                Next i
                ' Submission is recorded only after all copies are printed directly, not after a
                ' preview.
                Beihilfe_eingereicht_setzen()
            End If
        End With
    End Sub
End Class 'Formular
