' Fills scanned form images with invoice data and prints them for several claim forms. Each
' PrintPage handler loads a JPEG from ProgVariablen.PfadFormulare, draws it, blanks the total
' fields with white boxes, writes the applicant header and then lays out one row per invoice at
' positions tracked in the shared Start. Invoices come either from the first cell of each
' DaGr_Einreichungen row or from listPosAntragsteller, listPosEhegatte and listPosKinder, each
' giving an index into Rechnungen that is kept in DS. The Druck_einleiten routines attach a
' handler to PD.PrintPage, then preview or print. Afterwards they check flag_FormularFehler, which
' the care handler sets when a section overflows, to choose between Antrag_überladen and
' Beihilfe_eingereicht_setzen.
Imports Google.Apis.Calendar.v3
Imports System.Drawing.Printing
Imports Beihilfe.Declarations
Imports Printing = System.Drawing.Printing
Imports Google.Apis.Auth.OAuth2
Imports Calendar = Google.Apis.Calendar.v3.Data
Imports Google.Apis.Calendar.v3.CalendarService
Imports System.Net.Mail
Imports System.Object
Imports System.Math


Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the short form page in two passes over the grid rows. The first pass takes every
    ''' invoice whose ReTypBeihilfe does not start with "P", the second only those that do, in a
    ''' separate column at X 207. BelegNr runs on across both passes, so numbering is continuous: 22
    ''' non-P invoices are numbered 1 to 22 and the first P invoice becomes 23.
    ''' </summary>
    Private Sub Beihilfe_SH_kurz_drucken(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Reset per page so each preview or print run numbers from 1; BelegNr is form-level and is
        ' read by both loops below.
        BelegNr = 1

        Dim sz As System.Drawing.Graphics = e.Graphics
        pr.Millimeter(sz)

        Start.PX = 20
        Start.PY = 65

        Dim Summe_Beleg As Double
        Dim Summe_1 As Double
        Dim Name() As String


        ' The image is stretched into this 305 by 210 rectangle, and every fixed coordinate below
        ' is read against that placement, so changing it shifts the image relative to all printed
        ' values.
        Dim imageRectangle As New Rectangle(-4, -2, 305, 210)
        Dim imageToPrint As Image = Image.FromFile(ProgVariablen.PfadFormulare & "SH_Kurzantrag_2017_02.jpg")

        sz.DrawImage(imageToPrint, imageRectangle)
        ClassProgs.DemoDruck(e, False, False)

        ' White boxes blank these spots of the image before totals are written into them. The
        ' first two lie under the totals drawn at X 97 and X 194, Y 190, and the third lies under
        ' the P-column total at X 286, Y 135.
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(80, 188, 17, 7))
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(175, 189, 19, 6))
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(268, 134, 18, 5))

        With Kundendaten
            pr.Right(dtp_Formular.Value.ToShortDateString & " " & .Antragsteller_Name & ", " & .Antragsteller_Vorname & "   " & .Antragsteller_PK_Beihilfe, 284, 7, pr.Font8B, e)
        End With


        ' Overrides the start values set above; the first column of entries begins here.
        Start.PX = 16
        Start.PY = 60

        'Antragsteller und Ehegatte 1.Sp
        For i = 0 To (DaGr_Einreichungen.RowCount - 1)

            ' The first grid cell holds the index into Rechnungen; ReTypBeihilfe must have at
            ' least one character because Substring(0, 1) is read.
            DS = DaGr_Einreichungen.Item(0, i).Value
            With Rechnungen(DS)


                If .ReTypBeihilfe.Substring(0, 1) = "P" Then
                Else

                    ' Column break: entries 1 to 19 fill the first column and entry 20 starts the
                    ' second one, 94 further right, back at Y 60. There is no further break, so
                    ' later entries continue down the second column.
                    If BelegNr = 20 Then
                        Start.PX = Start.PX + 94
                        Start.PY = 60
                    End If

                    pr.Right(BelegNr.ToString, Start.PX, Start.PY - 1, pr.Font14, e)
                    BelegNr += 1

                    ClassProgs.Einzel_Einstellung_Person_laden(DS)


                    ' A name with a comma is split over two lines, with the part before the comma
                    ' (plus the comma) at Y−1 and the next part at Y+2; only the first two parts
                    ' are drawn. Without a comma the whole name stays on one line.
                    If .RePatient.Contains(",") Then

                        Name = Split(.RePatient, ",")

                        e.Graphics.DrawString(Name(0) & ",", pr.Font8, pr.FColor, Start.PX + 2, Start.PY - 1)
                        e.Graphics.DrawString(Name(1), pr.Font7, pr.FColor, Start.PX + 1, Start.PY + 2)
                    Else
                        e.Graphics.DrawString(.RePatient, pr.Font7, pr.FColor, Start.PX + 2, Start.PY + 0)
                    End If

                    e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font8, pr.FColor, Start.PX + 20, Start.PY + 0.3)
                    e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, Start.PX + 42, Start.PY + 0)
                    pr.Right(.dblReSumme.ToString("C"), Start.PX + 81, Start.PY + 0, pr.Font10, e)

                    ' Summe_Beleg totals every non-P entry. BelegNr has already been increased, so
                    ' the test below adds entries 1 to 19, exactly the first column, to Summe_1.
                    ' Entry 20, the first of column two, leaves BelegNr at 21 and is left out.
                    Summe_Beleg += .dblReSumme
                    If BelegNr <= 20 Then Summe_1 += .dblReSumme

                    ' Row pitch of this pass; the P pass below uses 7.
                    Start.PY += 6.8
                End If
            End With
        Next

        ' Grand total of the non-P entries and the first-column subtotal go into the blanked
        ' boxes.
        pr.Right(Summe_Beleg.ToString("C"), 194, 190, pr.Font9B, e)
        pr.Right(Summe_1.ToString("C"), 97, 190, pr.Font9B, e)

        ' Copies the overall submission total into Summe_Einreichungen_Gesamt; it is not read in
        ' this method.
        Summe_Einreichungen_Gesamt = dblBeihilfe_GesamtSumme_Einreichungen

        'Ehegatte 2.Sp
        Summe_Beleg = 0
        ' Summe_Beleg was cleared just before, so it now sums only the P entries. Their column
        ' starts at X 207 and has no column break.
        Start.PX = 207
        Start.PY = 60

        For i = 0 To (DaGr_Einreichungen.RowCount - 1)

            DS = DaGr_Einreichungen.Item(0, i).Value
            With Rechnungen(DS)

                ' The opposite test to the first pass, so together the two passes cover every grid
                ' row once.
                If .ReTypBeihilfe.Substring(0, 1) = "P" Then

                    pr.Right(BelegNr.ToString, Start.PX, Start.PY - 1, pr.Font14, e)
                    BelegNr += 1

                    ClassProgs.Einzel_Einstellung_Person_laden(DS)

                    If .RePatient.Contains(",") Then

                        Name = Split(.RePatient, ",")

                        e.Graphics.DrawString(Name(0) & ",", pr.Font7, pr.FColor, Start.PX + 2, Start.PY - 1)
                        e.Graphics.DrawString(Name(1), pr.Font7, pr.FColor, Start.PX + 1, Start.PY + 2)
                    Else
                        e.Graphics.DrawString(.RePatient, pr.Font8, pr.FColor, Start.PX + 2, Start.PY + 0)
                    End If

                    e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font8, pr.FColor, Start.PX + 20, Start.PY + 0.3)
                    e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, Start.PX + 42, Start.PY + 0)
                    pr.Right(.dblReSumme.ToString("C"), Start.PX + 80, Start.PY + 0, pr.Font10, e)

                    Summe_Beleg += .dblReSumme

                    Start.PY += 7

                End If
            End With
        Next

        ' The P total is placed relative to the column X (207 + 79 = 286) but at a fixed Y of 135,
        ' inside the third blanked box.
        pr.Right(Summe_Beleg.ToString("C"), Start.PX + 79, 135, pr.Font8B, e)

        ' Releases the loaded JPEG, which keeps its file open until it is disposed.
        imageToPrint.Dispose()
        ' Everything goes on one page; entries that do not fit are not carried over to another
        ' page.
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Prints a summary sheet marked as not for submission. It lists only non-P entries in up to
    ''' two columns with running totals; the split comes after 20 entries, and P entries are skipped
    ''' entirely.
    ''' </summary>
    Private Sub Beihilfe_SH_Summenzusammenstellung_drucken(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        BelegNr = 1
        ' dbl_SH_ZwS1 is form-level, so it is reset here before it collects the total of every
        ' listed entry.
        dbl_SH_ZwS1 = 0
        Dim sz As System.Drawing.Graphics = e.Graphics
        pr.Millimeter(sz)

        Dim Summe_Beleg As Double
        Dim Name() As String


        Dim imageRectangle As New Rectangle(-3, -2, 212, 295)
        Dim imageToPrint As Image = Image.FromFile(ProgVariablen.PfadFormulare & "SH_Summenzusammenstellung.jpg")

        sz.DrawImage(imageToPrint, imageRectangle)
        ClassProgs.DemoDruck(e, False, False)

        ' Blanks the three spots where totals are written below: X 100 and X 195 at Y 263, and X
        ' 194 at Y 116.
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(83, 262, 17, 6))
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(175, 262, 19, 6))
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(175, 115, 18, 5))


        With Kundendaten
            pr.Right(dtp_Formular.Value.ToShortDateString & " " & .Antragsteller_Name & ", " & .Antragsteller_Vorname & "   " & .Antragsteller_PK_Beihilfe, 185, 11, pr.Font8B, e)
        End With

        pr.Center("!!  Nicht einreichen  !!", 103, 45, pr.Font14B, e)
        pr.Center("Kann als Nachweis für die Einreichungen genutzt werden.", 103, 51, pr.Font10B, e)

        Start.PX = 12
        Start.PY = 123

        'Antragsteller und Ehegatte 1.Sp
        For i = 0 To (DaGr_Einreichungen.RowCount - 1)

            DS = DaGr_Einreichungen.Item(0, i).Value
            With Rechnungen(DS)

                If .ReTypBeihilfe.Substring(0, 1) = "P" Then

                Else

                    ' Reached when the 21st entry is about to be drawn, so Summe_Beleg holds the
                    ' sum of entries 1 to 20. It is printed in both boxes, and the position moves
                    ' 95 right. With 20 or fewer entries these fields stay blank; 25 entries give
                    ' a subtotal of 1–20 and a second column holding 21–25.
                    If BelegNr = 21 Then
                        pr.Right(Summe_Beleg.ToString("C"), 194, 116, pr.Font9B, e)
                        pr.Right(Summe_Beleg.ToString("C"), 100, 263, pr.Font9B, e)
                        Start.PX = Start.PX + 95
                        Start.PY = 123
                    End If

                    pr.Right(BelegNr.ToString, Start.PX, Start.PY, pr.Font10B, e)
                    BelegNr += 1

                    ClassProgs.Einzel_Einstellung_Person_laden(DS)

                    If .RePatient.Contains(",") Then

                        Name = Split(.RePatient, ",")

                        e.Graphics.DrawString(Name(0) & ",", pr.Font8, pr.FColor, Start.PX + 2, Start.PY - 1)
                        e.Graphics.DrawString(Name(1), pr.Font8, pr.FColor, Start.PX + 1, Start.PY + 2)
                    Else
                        e.Graphics.DrawString(.RePatient, pr.Font8, pr.FColor, Start.PX + 1, Start.PY + 0)
                    End If

                    e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font8, pr.FColor, Start.PX + 20, Start.PY + 0.3)
                    e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, Start.PX + 42, Start.PY + 0)
                    pr.Right(.dblReSumme.ToString("C"), Start.PX + 87, Start.PY + 0, pr.Font10, e)

                    Summe_Beleg += .dblReSumme
                    ' Summe_Beleg is not cleared after the break, so both sums keep running. Only
                    ' dbl_SH_ZwS1 is printed at the end, as the total of all listed entries.
                    dbl_SH_ZwS1 += .dblReSumme
                    Start.PY += 7

                End If
            End With
        Next

        pr.Right(dbl_SH_ZwS1.ToString("C"), 195, 263, pr.Font9B, e)

        imageToPrint.Dispose()
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Prepares and runs the SL summary job. The care-form handler is used when
    ''' chk_beihilfe_SL_Pflege is checked, and the regular one otherwise.
    ''' </summary>
    Private Sub Druck_einleiten_SL()
        flag_FormularFehler = False

        If (Not chk_beihilfe_SL_Pflege.Checked) Then
            ' The regular form takes at most 20 rows across all three lists together; more aborts
            ' with a message and clicks btn_Einreichungen_Schließen. The care path has no such
            ' check here, because its handler flags overflow for each section instead.
            If (listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count) > 20 Then
                MsgBox("Es sind mehr als 20 Positionen aktiviert." + lf2 + "Auf dem Vordruck sind nicht soviele Positionen vorgesehen." + lf2 + "Bitte deaktivieren einige Positionen für diesen Antrag.", MsgBoxStyle.Exclamation, strPI)
                btn_Einreichungen_Schließen.PerformClick()
                Exit Sub
            End If

            ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "SL_Summen.jpg")

            ' The handler is attached before printing; it loads the same file name again when it
            ' draws.
            AddHandler PD.PrintPage, AddressOf Beihilfe_SL_drucken
        Else
            ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "SL_Summen_Pflege.jpg")

            AddHandler PD.PrintPage, AddressOf Beihilfe_SL_Pflege_drucken
        End If

        With PD
            .DocumentName = "Zusammenfassung Summen Saarland"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False
            ' In preview mode nothing is printed unless the dialog returns OK, and this path never
            ' calls Beihilfe_eingereicht_setzen. The old PrintPreviewDialog is disposed and a new
            ' one is created each time.
            If flag_Druckvorschau Then
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog

                With PrintPreviewDialog1
                    If flag_Druckvorschau Then pr.Druckknopf(PrintPreviewDialog1, False)
                    .Size = New System.Drawing.Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New System.Drawing.Size(375, 250)

                    .Document = PD
                    If .ShowDialog() = DialogResult.OK Then
                        PD.Print()
                    End If

                End With
                ' flag_FormularFehler is set while the page is rendered, so it can only be checked
                ' once the preview has drawn it.
                If flag_FormularFehler Then
                    Call Antrag_überladen()
                    Exit Sub
                End If
            Else
                ' Direct printing repeats the job Einstellungen.AnzahlAusdrucke times. Afterwards
                ' the claims are marked as submitted unless rendering flagged an overflow, in
                ' which case Antrag_überladen runs instead.
                For i = 1 To Einstellungen.AnzahlAusdrucke
                    PD.Print()
                    PD.Dispose()
                Next

                If flag_FormularFehler Then
                    Call Antrag_überladen()
                    Exit Sub
                Else
                    Call Beihilfe_eingereicht_setzen()
                End If


            End If
        End With
    End Sub

    ''' <summary>
    ''' Fills the regular SL summary with one row per selected invoice: applicants first (marked A),
    ''' then the spouse (E), then children. All rows continue down one column with an 8.4 step. The
    ''' caller caps the rows at 20, so the last row starts at most at Y 59 + 19 × 8.4 = 218.6.
    ''' </summary>
    Private Sub Beihilfe_SL_drucken(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        BelegNr = 1

        Dim sz As System.Drawing.Graphics = e.Graphics
        pr.Millimeter(sz)

        Dim imageRectangle As New Rectangle(-4, -3, 217, 295)
        Dim imageToPrint As Image = Image.FromFile(ProgVariablen.PfadFormulare & "SL_Summen.jpg")

        Dim TypBeihilfe As String = ""

        sz.DrawImage(imageToPrint, imageRectangle)
        ClassProgs.DemoDruck(e, False, False)

        ' Blanks the total field, then writes the text of lbl_Summe into it.
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(140, 227, 33, 10))
        pr.Right(lbl_Summe.Text, 165, 230, pr.Font12B, e)

        With Kundendaten
            e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString & "       " & .Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font8B, pr.FColor, 5, 10)
        End With

        Dim Name() As String

        Start.PX = 35
        Start.PY = 59

        For i = 0 To (listPosAntragsteller.Count - 1)

            ' DS takes the Rechnungen index stored in the list.
            DS = listPosAntragsteller.Item(i)

            With Rechnungen(DS)

                TypBeihilfe = funcLeistungsart_Beihilfe_als_Wort(DS)

                e.Graphics.DrawString("A", pr.Font12, pr.FColor, Start.PX, Start.PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, Start.PX + 7, Start.PY)
                e.Graphics.DrawString(TypBeihilfe, pr.Font12, pr.FColor, Start.PX + 34, Start.PY)
                pr.Right(.dblReSumme.ToString("C"), Start.PX + 127, Start.PY, pr.Font12, e)

                ' The refund column stays empty for zero or negative amounts.
                If .dblErstattung_von_anderer_Seite > 0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), Start.PX + 162, Start.PY, pr.Font12, e)
                End If

            End With

            Start.PY += 8.4

        Next

        For i = 0 To (listPosEhegatte.Count - 1)

            DS = listPosEhegatte.Item(i)

            With Rechnungen(DS)

                TypBeihilfe = funcLeistungsart_Beihilfe_als_Wort(DS)

                e.Graphics.DrawString("E", pr.Font12, pr.FColor, Start.PX, Start.PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, Start.PX + 7, Start.PY)
                e.Graphics.DrawString(TypBeihilfe, pr.Font12, pr.FColor, Start.PX + 34, Start.PY)
                pr.Right(.dblReSumme.ToString("C"), Start.PX + 127, Start.PY, pr.Font12, e)

                If .dblErstattung_von_anderer_Seite > 0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), Start.PX + 162, Start.PY, pr.Font12, e)
                End If

            End With

            Start.PY += 8.4

        Next


        For i = 0 To (listPosKinder.Count - 1)

            DS = listPosKinder.Item(i)

            With Rechnungen(DS)

                TypBeihilfe = funcLeistungsart_Beihilfe_als_Wort(DS)
                ' Child rows need a comma in RePatient; the part after the first comma replaces
                ' the A/E marker, drawn with its right edge at X + 4.
                Name = Split(.RePatient, ",")

                pr.Right(Name(1), Start.PX + 4, Start.PY, pr.Font12, e)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, Start.PX + 7, Start.PY)
                e.Graphics.DrawString(TypBeihilfe, pr.Font12, pr.FColor, Start.PX + 34, Start.PY)
                pr.Right(.dblReSumme.ToString("C"), Start.PX + 127, Start.PY, pr.Font12, e)

                If .dblErstattung_von_anderer_Seite > 0 Then
                    pr.Right(.dblErstattung_von_anderer_Seite.ToString("C"), Start.PX + 162, Start.PY, pr.Font12, e)
                End If

            End With

            Start.PY += 8.4

        Next

        imageToPrint.Dispose()
        e.HasMorePages = False


    End Sub

    ''' <summary>
    ''' Fills the care-specific SL form, which has four vertical sections. Each invoice goes to the
    ''' next free row of the section chosen by its ReTypBeihilfe, whichever person list it came
    ''' from, while BelegNr numbers the rows in list order.
    ''' </summary>
    Private Sub Beihilfe_SL_Pflege_drucken(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        BelegNr = 1

        ' Next free Y of each section, advanced by 6 per row. The cases below map "vP" to
        ' Pflege_pS (from 94), "aP" to Pflege_pH (142), "pP" to Pflege_pP (183) and "pH" to
        ' Pflege_vP (225).
        Dim Pflege_pS As Single = 94
        Dim Pflege_pH As Single = 142
        Dim Pflege_pP As Single = 183
        Dim Pflege_vP As Single = 225

        Dim sz As System.Drawing.Graphics = e.Graphics
        pr.Millimeter(sz)

        Dim imageRectangle As New Rectangle(-4, -3, 213, 295)
        Dim imageToPrint As Image = Image.FromFile(ProgVariablen.PfadFormulare & "SL_Summen_Pflege.jpg")

        sz.DrawImage(imageToPrint, imageRectangle)
        ClassProgs.DemoDruck(e, False, False)

        e.Graphics.FillRectangle(Brushes.White, New Rectangle(125, 256, 13, 7))
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(139, 256, 6, 7))
        ' The grand total is written with N2, so without a currency sign, into the blanked total
        ' field.
        pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("N2"), 145, 256, pr.Font12B, e)

        With Kundendaten
            e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString & "       " & .Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font8B, pr.FColor, 5, 10)
        End With

        Dim Name() As String
        Start.PX = 10

        'Antragsteller
        For i = 0 To (listPosAntragsteller.Count - 1)

            DS = listPosAntragsteller.Item(i)

            With Rechnungen(DS)

                ' Any other code matches no case and leaves Start.PY at whatever it held, so that
                ' row is drawn at the last used position.
                Select Case .ReTypBeihilfe
                    Case "vP"
                        Start.PY = Pflege_pS
                        Pflege_pS = Pflege_pS + 6
                    Case "aP"
                        Start.PY = Pflege_pH
                        Pflege_pH = Pflege_pH + 6
                    Case "pP"
                        Start.PY = Pflege_pP
                        Pflege_pP = Pflege_pP + 6
                    Case "pH"
                        Start.PY = Pflege_vP
                        Pflege_vP = Pflege_vP + 6
                End Select

                pr.Right(BelegNr.ToString, Start.PX + 5, Start.PY, pr.Font12, e)
                BelegNr += 1
                e.Graphics.DrawString("A", pr.Font12, pr.FColor, Start.PX + 15, Start.PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, Start.PX + 28, Start.PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font8, pr.FColor, Start.PX + 54, Start.PY)
                pr.Right(.dblReSumme.ToString("N2"), Start.PX + 134.5, Start.PY, pr.Font12, e)

            End With

        Next


        'Ehegatte
        For i = 0 To (listPosEhegatte.Count - 1)

            DS = listPosEhegatte.Item(i)

            With Rechnungen(DS)

                Select Case .ReTypBeihilfe
                    Case "vP"
                        Start.PY = Pflege_pS
                        Pflege_pS = Pflege_pS + 6
                    Case "aP"
                        Start.PY = Pflege_pH
                        Pflege_pH = Pflege_pH + 6
                    Case "pP"
                        Start.PY = Pflege_pP
                        Pflege_pP = Pflege_pP + 6
                    Case "pH"
                        Start.PY = Pflege_vP
                        Pflege_vP = Pflege_vP + 6
                End Select

                pr.Right(BelegNr.ToString, Start.PX + 5, Start.PY, pr.Font12, e)
                BelegNr += 1
                e.Graphics.DrawString("E", pr.Font12, pr.FColor, Start.PX + 15, Start.PY)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, Start.PX + 28, Start.PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font8, pr.FColor, Start.PX + 54, Start.PY)
                pr.Right(.dblReSumme.ToString("N2"), Start.PX + 134.5, Start.PY, pr.Font12, e)

            End With

        Next

        'Kinder
        For i = 0 To (listPosKinder.Count - 1)

            DS = listPosKinder.Item(i)

            With Rechnungen(DS)

                Select Case .ReTypBeihilfe
                    Case "vP"
                        Start.PY = Pflege_pS
                        Pflege_pS = Pflege_pS + 6
                    Case "aP"
                        Start.PY = Pflege_pH
                        Pflege_pH = Pflege_pH + 6
                    Case "pP"
                        Start.PY = Pflege_pP
                        Pflege_pP = Pflege_pP + 6
                    Case "pH"
                        Start.PY = Pflege_vP
                        Pflege_vP = Pflege_vP + 6
                End Select

                pr.Right(BelegNr.ToString, Start.PX + 5, Start.PY, pr.Font12, e)
                BelegNr += 1
                ' Child rows need a comma in RePatient; the part after it is drawn where the A/E
                ' marker sits for the other lists.
                Name = Split(.RePatient, ",")
                e.Graphics.DrawString(Name(1), pr.Font10, pr.FColor, Start.PX + 6, Start.PY + 1)
                e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font12, pr.FColor, Start.PX + 28, Start.PY)
                e.Graphics.DrawString(.ReTypBeihilfe, pr.Font8, pr.FColor, Start.PX + 54, Start.PY)
                pr.Right(.dblReSumme.ToString("N2"), Start.PX + 134.5, Start.PY, pr.Font12, e)

            End With

        Next

        ' Overflow check after drawing. The limits allow 7 rows in the first section ((136 − 94) /
        ' 6), 6 in the second and third, and 5 in the fourth; an 8th vP row leaves Pflege_pS at
        ' 142 and sets the flag. The page is still rendered, and the caller reacts afterwards.
        If Pflege_pS > 136 Then flag_FormularFehler = True
        If Pflege_pH > 178 Then flag_FormularFehler = True
        If Pflege_pP > 219 Then flag_FormularFehler = True
        If Pflege_vP > 255 Then flag_FormularFehler = True

        imageToPrint.Dispose()
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Starts the Zoll job in landscape with Beihilfe_Zoll_drucken as the page handler. It uses the
    ''' same preview and print-copies flow as Druck_einleiten_SL.
    ''' </summary>
    Private Sub Druck_einleiten_Zoll()

        flag_FormularFehler = False

        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Zoll_Summen_1-20.jpg")

        AddHandler PD.PrintPage, AddressOf Beihilfe_Zoll_drucken

        ' Resets the form-level printed-position counters and BelegNr before the job, because the
        ' page handler reads them. BelegNr starts at 0 here, unlike the SL and SH handlers, which
        ' set it to 1 themselves.
        PosAntragsteller_gedruckt = 0
        PosEhegatte_gedruckt = 0
        PosKinder_gedruckt = 0
        BelegNr = 0

        With PD
            .DocumentName = "Beihilfeantrag Zoll"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = True
            If flag_Druckvorschau Then
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog

                With PrintPreviewDialog1
                    pr.Druckknopf(PrintPreviewDialog1, False)
                    .Size = New System.Drawing.Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New System.Drawing.Size(375, 250)

                    .Document = PD
                    If .ShowDialog() = DialogResult.OK Then
                        PD.Print()
                    End If

                End With
                If flag_FormularFehler Then
                    Call Antrag_überladen()
                    Exit Sub
                End If
            Else
                For i = 1 To Einstellungen.AnzahlAusdrucke
                    PD.Print()
                    PD.Dispose()
                Next

                If flag_FormularFehler Then
                    Call Antrag_überladen()
                    Exit Sub
                Else
                    Call Beihilfe_eingereicht_setzen()
                End If


            End If
        End With

    End Sub

    Private Sub btn_Zoll_Antrag_Click(sender As Object, e As EventArgs) Handles btn_Zoll_Antrag.Click
        PDF_anzeigen("Zoll.ffwp")
    End Sub

End Class
