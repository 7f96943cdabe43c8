' Prints the invoice lists of this form through the shared PrintDocument PD: the full invoice
' table, a table with stored scan links, and a list of unpaid invoices with the issuer's bank
' details. The button handlers choose which PrintPage handler PD carries. Each page handler is
' called once per page. It resumes from its own row counter (Zeile, ZeileS, ZeileR) and page
' counter, stops when the vertical position PY passes a limit, and asks for another page. On the
' step after the last row it prints the closing text, resets its counters and ends the job.
' Druckhandler_löschen runs before a handler is attached, because every handler still attached to
' PD.PrintPage draws on each page.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Class frm_Rechnungen
    Inherits Form

#Region "Druck Ausgaben"

    ''' <summary>
    ''' PrintPage handler for the full invoice table. Each call draws one page, starting at the row
    ''' stored in Zeile where the previous page stopped, and sets e.HasMorePages so printing
    ''' continues until every row is out.
    ''' </summary>
    Public Sub Rechnungen_drucken(sender As Object, e As PrintPageEventArgs)

        ' Druckt - Rechnungen
        Dim strREc As String = ""

        ' Seite is passed before it is incremented below, so the header receives 0 on the first
        ' page of a job.
        ClassProgs.Kopf_Drucken(e, 5, Seite)
        ClassProgs.DemoDruck(e)

        PX = 10
        pr.Millimeter(e.Graphics)

        ' Seite is 0 at the start of a job because it is reset after the last row. After this
        ' increment it equals 1 only on the first page, so only that page gets the column totals
        ' copied from the form's summary labels.
        Seite += 1
        If Seite = 1 Then
            pr.Center(lbl_Summe_Rechnungen.Text, PX + 101, 29, pr.Font8B, e)
            pr.Center(lbl_Beihilfe_erstattet.Text, PX + 175, 29, pr.Font8B, e)
            pr.Center(lbl_Vers_erstattet.Text, PX + 224, 29, pr.Font8B, e)
            pr.Center(lbl_Beihilfe_von_anderer_Seite.Text, PX + 251, 29, pr.Font8B, e)
            pr.Center(lbl_Summe_Differenz.Text, PX + 270, 29, pr.Font8B, e)
        End If


        ' The loop runs one step past the last row index. Rows are 0 to RowCount-1, and the value
        ' RowCount is the end marker handled first inside the loop. Zeile is a shared field that
        ' is not reset here, so each page continues where the previous one left off.
        For Zeile = Zeile To DaGr_Rechnungen.RowCount
            ' At the end marker the job finishes: no further page is requested, the closing text
            ' goes near the bottom, and both counters return to 0. The next print, or the real
            ' print after a preview, therefore starts again at row 0 and page 1.
            If Zeile = DaGr_Rechnungen.RowCount Then
                e.HasMorePages = False

                e.Graphics.DrawString(strWerbung, pr.Font8, Brushes.Black, PX, 200)

                Zeile = 0
                Seite = 0
                Exit Sub
            End If

            ' Page break: Exit For leaves Zeile on this row, which is not yet printed, and
            ' HasMorePages = True at the end requests another page. With 8 units per row, a page
            ' whose rows start at 40 prints rows at 40, 48, ... 184 (19 rows). PY is then 192, so
            ' the next row moves to the next page. PY is not reset in this method.
            If PY > 190 Then Exit For

            With e.Graphics
                pr.Right(DaGr_Rechnungen.Item(0, Zeile).Value.ToString, PX + 5, PY, pr.Font8, e)      ' "lfd Nr"
                ' The column separators use fixed vertical values, not PY, so every row draws the
                ' same lines again; only the horizontal line further down moves with the row.
                pr.LineV(PX + 5, 34, 175, e)   ' VERTICAL
                ' Substring(0, 10) keeps the first ten characters of the date text, the date
                ' without its time part. The cell text must therefore have at least ten
                ' characters.
                .DrawString(DaGr_Rechnungen.Item(1, Zeile).Value.ToString.Substring(0, 10), pr.Font8, pr.FColor, PX + 6, PY) ' Datum
                pr.LineV(PX + 22, 34, 175, e)   ' VERTICAL
                ' Invoice number and issuer share the column at PX+22: the issuer sits on the row
                ' line and the number 3.5 units lower. Texts longer than 15 or 18 characters
                ' switch to a smaller font in the column ending at the separator at PX+54.
                strREc = DaGr_Rechnungen.Item("xRechNr", Zeile).Value.ToString
                If Len(strREc) > 15 Then
                    .DrawString(strREc, pr.Font6, pr.FColor, PX + 22, PY + 3.5) ' "Re.-Nr."
                Else
                    .DrawString(strREc, pr.Font8, pr.FColor, PX + 22, PY + 3.5) ' "Re.-Nr."
                End If
                strREc = DaGr_Rechnungen.Item("xgeber", Zeile).Value.ToString
                If Len(strREc) > 18 Then
                    .DrawString(strREc, pr.Font7, pr.FColor, PX + 22, PY)
                Else
                    .DrawString(strREc, pr.Font8, pr.FColor, PX + 22, PY)
                End If


                pr.LineV(PX + 54, 34, 175, e)   ' VERTICAL
                .DrawString(DaGr_Rechnungen.Item(7, Zeile).Value.ToString, pr.Font8, pr.FColor, PX + 55, PY) ' "Patient
                pr.LineV(PX + 94, 34, 175, e)   ' VERTICAL
                ' Amounts are converted with CDbl and formatted as N2, meaning two decimals with
                ' group separators in the current culture; 1234.5 prints as 1.234,50 under German
                ' settings. The text is right-aligned so it ends at PX+108, the next separator.
                pr.Right(CDbl(DaGr_Rechnungen.Item(4, Zeile).Value).ToString("N2"), PX + 108, PY + 2, pr.Font8, e)  ' "Summe"
                pr.LineV(PX + 108, 34, 175, e)   ' VERTICAL
                ' Date.MinValue stands for a date that was never set. Such cells stay blank
                ' instead of printing year 1.
                If CDate(DaGr_Rechnungen.Item(5, Zeile).Value) <> Date.MinValue Then
                    .DrawString(DaGr_Rechnungen.Item(5, Zeile).Value.ToString.Substring(0, 10), pr.Font8, pr.FColor, PX + 109, PY + 2) ' "Einr. bei BH"
                End If
                pr.LineV(PX + 125, 34, 175, e)   ' VERTICAL
                If CDate(DaGr_Rechnungen.Item(6, Zeile).Value) <> Date.MinValue Then
                    .DrawString(DaGr_Rechnungen.Item(6, Zeile).Value.ToString.Substring(0, 10), pr.Font8, pr.FColor, PX + 126, PY + 2) ' "Erst. am"
                End If
                pr.LineV(PX + 142, 34, 175, e)   ' VERTICAL
                .DrawString(DaGr_Rechnungen.Item(8, Zeile).Value.ToString, pr.Font9, pr.FColor, PX + 142, PY + 1) ' "Jahr"
                pr.LineV(PX + 149, 34, 175, e)   ' VERTICAL
                If CDate(DaGr_Rechnungen.Item(10, Zeile).Value) <> Date.MinValue Then
                    .DrawString(DaGr_Rechnungen.Item(10, Zeile).Value.ToString.Substring(0, 10), pr.Font8, pr.FColor, PX + 150, PY + 2) ' "Einr. bei Vers"
                End If
                pr.LineV(PX + 166, 34, 175, e)   ' VERTICAL
                ' Refund amounts of 0 or less are left blank, while the invoice sum above and the
                ' difference at the end of the row are printed for every row.
                If CDbl(DaGr_Rechnungen.Item("xbeihilfeerstattet", Zeile).Value) > 0 Then
                    pr.Right(CDbl(DaGr_Rechnungen.Item("xbeihilfeerstattet", Zeile).Value).ToString("N2"), PX + 184, PY + 2, pr.Font8, e)  ' "Beihilfe erstattet"
                End If
                pr.LineV(PX + 184, 34, 175, e)   ' VERTICAL
                pr.Right(DaGr_Rechnungen.Item("xprozentbeihilfe", Zeile).Value.ToString, PX + 190, PY + 1, pr.Font9, e)  ' "% Beihilfe"
                pr.LineV(PX + 191, 34, 175, e)   ' VERTICAL
                .DrawString(DaGr_Rechnungen.Item("xArtVers", Zeile).Value.ToString, pr.Font9, pr.FColor, PX + 191, PY + 1)
                pr.LineV(PX + 198, 34, 175, e)   ' VERTICAL
                If CDate(DaGr_Rechnungen.Item("versbeantragtam", Zeile).Value) <> Date.MinValue Then
                    .DrawString(DaGr_Rechnungen.Item("versbeantragtam", Zeile).Value.ToString.Substring(0, 10), pr.Font8, pr.FColor, PX + 199, PY + 2)
                End If
                pr.LineV(PX + 215, 34, 175, e)   ' VERTICAL
                If CDbl(DaGr_Rechnungen.Item("xverserstattet", Zeile).Value) > 0 Then
                    pr.Right(CDbl(DaGr_Rechnungen.Item("xverserstattet", Zeile).Value).ToString("N2"), PX + 231, PY + 2, pr.Font8, e)  ' "Vers. erstattet"
                End If
                pr.LineV(PX + 232, 34, 175, e)   ' VERTICAL
                pr.Right(DaGr_Rechnungen.Item("xprozentvers", Zeile).Value.ToString, PX + 238, PY + 1, pr.Font9, e)  ' "% Vers."
                pr.LineV(PX + 238, 34, 175, e)   ' VERTICAL
                ' A value here that CDbl cannot convert, such as an empty database value, is
                ' ignored. The cell stays blank and the rest of the page still prints.
                Try
                    If CDbl(DaGr_Rechnungen.Item("vonandererSeite", Zeile).Value) > 0 Then
                        pr.Right(CDbl(DaGr_Rechnungen.Item("vonandererSeite", Zeile).Value).ToString("N2"), PX + 260, PY + 2, pr.Font8, e)
                    End If
                Catch ex As Exception

                End Try

                pr.LineV(PX + 261, 34, 175, e)   ' VERTICAL
                pr.Right(CDbl(DaGr_Rechnungen.Item("xplusminus", Zeile).Value).ToString("N2"), PX + 277, PY + 2, pr.Font8, e)

                ' The horizontal line sits half a unit above the row's text and separates it from
                ' the row before. The last row on a page gets no line beneath it.
                pr.LineH(10, PY - 0.5, 275, e)  ' HORIZONTAL

                PY += 8
            End With

        Next

        e.HasMorePages = True
    End Sub

    ''' <summary>
    ''' Uses the same paging scheme as Rechnungen_drucken, but with its own counters ZeileS and
    ''' SeiteS and a different header code, so the two lists do not share a position. Each row shows
    ''' date, invoice number, issuer, patient and the stored scan link.
    ''' </summary>
    Public Sub Rechnungen_mit_Scans_drucken(sender As Object, e As PrintPageEventArgs)

        ' Druckt - Rechnungen
        Dim strREc As String = ""

        ClassProgs.Kopf_Drucken(e, 14, SeiteS)
        ClassProgs.DemoDruck(e)

        PX = 10
        pr.Millimeter(e.Graphics)

        SeiteS += 1

        For ZeileS = ZeileS To DaGr_Rechnungen.RowCount
            If ZeileS = DaGr_Rechnungen.RowCount Then
                e.HasMorePages = False

                e.Graphics.DrawString(strWerbung, pr.Font8, Brushes.Black, PX, 200)

                ZeileS = 0
                SeiteS = 0
                Exit Sub
            End If
            ' The running number in column 0 is used as the index into Rechnungen to look up the
            ' row's scan link. It must therefore match that row's position in the array.
            DS = DaGr_Rechnungen.Item(0, ZeileS).Value

            If PY > 190 Then Exit For

            With e.Graphics
                pr.Right(DaGr_Rechnungen.Item(0, ZeileS).Value.ToString, PX + 5, PY, pr.Font8, e)      ' "lfd Nr"
                ' Here the separators start at PY, the top of the current row, unlike the fixed
                ' start used in Rechnungen_drucken.
                pr.LineV(PX + 5, PY, 175, e)   ' VERTICAL
                .DrawString(DaGr_Rechnungen.Item(1, ZeileS).Value.ToString.Substring(0, 10), pr.Font10, pr.FColor, PX + 6, PY) ' Datum
                pr.LineV(PX + 26, PY, 175, e)   ' VERTICAL
                strREc = DaGr_Rechnungen.Item("xRechNr", ZeileS).Value.ToString
                .DrawString(strREc, pr.Font10, pr.FColor, PX + 26, PY) ' "Re.-Nr."
                pr.LineV(PX + 58, PY, 175, e)   ' VERTICAL
                strREc = DaGr_Rechnungen.Item("xgeber", ZeileS).Value.ToString
                If Len(strREc) > 18 Then
                    .DrawString(strREc, pr.Font8, pr.FColor, PX + 59, PY)
                Else
                    .DrawString(strREc, pr.Font10, pr.FColor, PX + 59, PY)
                End If

                pr.LineV(PX + 101, PY, 175, e)   ' VERTICAL
                .DrawString(DaGr_Rechnungen.Item("xPatient", ZeileS).Value.ToString, pr.Font10, pr.FColor, PX + 102, PY) ' "Patient
                pr.LineV(PX + 147, PY, 175, e)   ' VERTICAL

                ' Rows without a scan link leave the last column empty. When the link contains the
                ' configured scan folder, that part is replaced by .../ to shorten it; for
                ' example, folder C:\Scans\ and link C:\Scans\re1.pdf print as .../re1.pdf. Links
                ' outside the folder print in full.
                If Rechnungen(DS).ReScanLink <> "" Then
                    If ProgVariablen.PfadScans <> "" AndAlso Rechnungen(DS).ReScanLink.Contains(ProgVariablen.PfadScans) Then
                        strREc = Rechnungen(DS).ReScanLink.Replace(ProgVariablen.PfadScans, ".../")
                        .DrawString(strREc, pr.Font9, pr.FColor, PX + 148, PY)
                    Else
                        .DrawString(Rechnungen(DS).ReScanLink, pr.Font9, pr.FColor, PX + 148, PY)
                    End If
                End If


                pr.LineH(10, PY - 0.5, 275, e)  ' HORIZONTAL

                ' Rows are 6 units apart here, against 8 in the plain table, so more rows fit
                ' before the limit of 190.
                PY += 6
            End With

        Next

        e.HasMorePages = True
    End Sub

#End Region


#Region "offene Rechnungen"

#Region "Druckknopf"
    ''' <summary>
    ''' When a transfer file is configured (setting above 0), asks whether to write that file or
    ''' only print. Yes writes the file and returns without printing, No falls through to the print
    ''' preview, and Cancel returns. The button stays light green meanwhile and turns white again on
    ''' each of the three return paths.
    ''' </summary>
    Private Sub btn_offene_Rechnungen_Click(sender As Object, e As EventArgs) Handles btn_offene_Rechnungen.Click
        ' Druck
        Druckhandler_löschen()

        btn_offene_Rechnungen.BackColor = Color.LightGreen

        Select Case Einstellungen.byÜberweisungsDatei
            Case Is > 0
                Dim ergebnis As DialogResult
                ' The dialog's help button opens topic 63 of the program's help file.
                ergebnis = MessageBox.Show("Datei für Überweisungen offene Rechnungen erstellen?" & lf2 &
                                           "Bankprogramm: " & Einstellungen.strBankProgramm & lf2 &
                                           """NEIN"" druckt nur die Liste",
                                           strPI, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, 0, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "63")
                Select Case ergebnis
                    Case DialogResult.Cancel
                        btn_offene_Rechnungen.BackColor = Color.White
                        Exit Sub
                    Case DialogResult.No
                        ' nur drucken
                    Case DialogResult.Yes
                        ' Überweisungsdatei erstellen
                        Select Case Einstellungen.byÜberweisungsDatei
                            ' Only setting 1 has a file writer. Any other positive setting leaves
                            ' this branch without writing a file and without printing.
                            Case 1
                                Überweisungsdatei_WISO_MeinGeld_erstellen()
                            Case Else

                        End Select
                        btn_offene_Rechnungen.BackColor = Color.White
                        Exit Sub
                    Case Else

                End Select
            Case Else


        End Select

        ' Attaching happens only on the No path and when no transfer file is configured; the Yes
        ' and Cancel paths have already returned.
        AddHandler PD.PrintPage, AddressOf offene_Rechnungen_drucken
        With PD
            .DocumentName = "offene Rechnungen"
            ' The printer is taken from the printer choice on the main menu form, and this list
            ' prints in portrait.
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False
        End With
        ' A new preview dialog is created on every click and the previous one is disposed, so its
        ' size and title always follow the current document.
        If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
        PrintPreviewDialog1 = New PrintPreviewDialog
        With PrintPreviewDialog1
            .Size = New Size(PrintviewWidth, printviewHeight)
            .Text = PD.DocumentName
            .MinimumSize = New Size(375, 250)
            .Document = PD
            pr.Druckknopf(PrintPreviewDialog1, True)
            ' The preview renders every page, which runs the page handler through to its last row
            ' and resets ZeileR, SeiteR and SummeREch. PD.Print after OK therefore starts again at
            ' row 0 with a zero total.
            If .ShowDialog() = DialogResult.OK Then
                PD.Print()
            End If
        End With
        btn_offene_Rechnungen.BackColor = Color.White
    End Sub
#End Region


    ''' <summary>
    ''' PrintPage handler for unpaid invoices, meaning rows whose paid date is not set, sorted by
    ''' due date. Each row shows issuer, invoice number, patient, sum, due date, remark and the
    ''' issuer's bank details, and the total of all printed sums goes under the last row.
    ''' </summary>
    Public Sub offene_Rechnungen_drucken(sender As Object, e As PrintPageEventArgs)
        ' Druck
        Dim strName As String
        PX = 10
        ClassProgs.Kopf_Drucken(e, 10, SeiteR)

        ClassProgs.DemoDruck(e)

        pr.Millimeter(e.Graphics)

        SeiteR += 1
        ' The sort runs on every page before any row is read by index, so ZeileR counts rows in
        ' this sorted order. At the end of the job the grid is sorted back by invoice date,
        ' descending.
        DaGr_Rechnungen.Sort(DaGr_Rechnungen.Columns("xfälligam"), ListSortDirection.Descending)
        For ZeileR = ZeileR To DaGr_Rechnungen.RowCount

            ' After the last row come a closing line, the total formatted as currency and
            ' right-aligned under the sum column, and the closing text low on the portrait page.
            ' Then counters and total return to 0 for the next job.
            If ZeileR = DaGr_Rechnungen.RowCount Then
                e.HasMorePages = False
                pr.LineH(10, PY - 0.5, 275, e)  ' HORIZONTAL
                pr.Right(SummeREch.ToString("C"), PX + 148, PY, pr.Font8B, e)
                e.Graphics.DrawString(strWerbung, pr.Font8, Brushes.Black, PX, 285)
                ZeileR = 0 : SeiteR = 0 : SummeREch = 0

                DaGr_Rechnungen.Sort(DaGr_Rechnungen.Columns("xdatum"), ListSortDirection.Descending)

                Exit Sub
            End If
            ' Portrait pages allow more rows: the break comes once PY passes 255. Each row takes
            ' 11 units, which leaves room for three lines of bank details (PY, +3, +6) and the
            ' second text line at +5.
            If PY > 255 Then Exit For
            ' Only rows without a paid date are drawn and summed. Paid rows still advance ZeileR
            ' but take no space on the page.
            If CDate(DaGr_Rechnungen.Item("xbezahltam", ZeileR).Value) = Date.MinValue Then

                With e.Graphics
                    pr.Right(DaGr_Rechnungen.Item(0, ZeileR).Value.ToString, PX + 4, PY, pr.Font8, e)      ' "lfd Nr"
                    pr.LineV(PX + 5, 21, 260, e)   ' VERTICAL
                    pr.LineV(PX + 46, 21, 260, e)   ' VERTICAL
                    strName = DaGr_Rechnungen.Item("xgeber", ZeileR).Value.ToString
                    .DrawString(strName, pr.Font8, pr.FColor, PX + 47, PY)
                    .DrawString(DaGr_Rechnungen.Item("xRechNr", ZeileR).Value.ToString, pr.Font8, pr.FColor, PX + 47, PY + 5)
                    pr.LineV(PX + 88, 21, 260, e)   ' VERTICAL
                    .DrawString(DaGr_Rechnungen.Item("xPatient", ZeileR).Value.ToString, pr.Font8, pr.FColor, PX + 89, PY)
                    .DrawString(DaGr_Rechnungen.Item("xPatNr", ZeileR).Value.ToString, pr.Font8, pr.FColor, PX + 89, PY + 5)
                    pr.LineV(PX + 130, 21, 260, e)   ' VERTICAL
                    pr.Right(CDbl(DaGr_Rechnungen.Item("xREsumme", ZeileR).Value).ToString("C"), PX + 148, PY, pr.Font8, e)  ' "Summe"
                    ' SummeREch keeps growing across all pages and is printed and reset only after
                    ' the last row. For example, unpaid sums of 100 on one page and 50.25 on the
                    ' next print a total of 150.25 at the end.
                    SummeREch = SummeREch + CDbl(DaGr_Rechnungen.Item("xREsumme", ZeileR).Value)
                    pr.LineV(PX + 150, 21, 260, e)   ' VERTICAL
                    ' Datum
                    If Not CDate(DaGr_Rechnungen.Item("xfälligam", ZeileR).Value).ToShortDateString.Contains("0001") Then .DrawString(CDate(DaGr_Rechnungen.Item("xfälligam", ZeileR).Value).ToShortDateString, pr.Font9, pr.FColor, PX + 152, PY)
                    .DrawString(DaGr_Rechnungen.Item("xBemerkung", ZeileR).Value.ToString, pr.Font8, pr.FColor, PX + 150, PY + 5)

                    ' Adressen
                    For zb = 0 To maxAdressen
                        ' The issuer's name is compared with each address's Name from 0 to
                        ' maxAdressen. The first exact match puts account holder, formatted IBAN
                        ' and BIC into the left column, and Exit For stops the search. With no
                        ' match that column stays empty and the separator at PX+218 is not drawn.
                        If strName = Adresse(zb).Name Then
                            .DrawString(Adresse(zb).Kontoinhaber, pr.Font8, pr.FColor, PX + 6, PY)
                            .DrawString(ClassProgs.funcIBAN_drucken(Adresse(zb).IBAN), pr.Font8, pr.FColor, PX + 6, PY + 3)
                            .DrawString(Adresse(zb).BIC, pr.Font8, pr.FColor, PX + 6, PY + 6)
                            pr.LineV(PX + 218, 30, 175, e)   ' VERTICAL
                            Exit For
                        End If
                    Next

                    pr.LineH(10, PY - 0.5, 275, e)  ' HORIZONTAL

                    PY += 11
                End With

            End If
        Next

        e.HasMorePages = True
    End Sub

#End Region


#Region "Btn Formular Versicherung"

#Region "Droppdown-Menü"
    ''' <summary>
    ''' Labels the two print buttons for a form and enables the follow-up buttons for the selected
    ''' insurer name. For the two names matched below, the buttons print sums instead, a stored PDF
    ''' form is shown, and Summen_Beleg_drucken is attached as page handler. Other names get no
    ''' handler here.
    ''' </summary>
    Private Sub Drucke_Formular_versicherung(sender As Object, e As EventArgs) Handles btn_Formular_Versicherung.Click
        Formularname = strVersicherung
        btn_Druck_Vorschau.Text = "Druckvorschau" & vbLf & "Formular"
        btn_Druck_Vorschau.Enabled = True
        btn_Druck_Einreichung.Text = "Drucken" & vbLf & "Formular"
        btn_Druck_Einreichung.Enabled = True
        btn_drucken_Umschläge.Enabled = True
        btn_perApp_eingereicht.Enabled = True

        Select Case strVersicherung
            Case "Hallesche PKV"
                btn_Druck_Vorschau.Text = "Druckvorschau" & vbLf & "Summen"
                btn_Druck_Einreichung.Text = "Drucken" & vbLf & "Summen"
                PDF_anzeigen("Hallesche_PKV_Anschreiben.pdf")
                ' Clearing before AddHandler keeps a repeated click from attaching the sums
                ' handler twice, which would run it twice for every page.
                Druckhandler_löschen()
                AddHandler PD.PrintPage, AddressOf Summen_Beleg_drucken
                ' nur Summen über Einreichung
            Case "PBeaK"
                btn_Druck_Vorschau.Text = "Druckvorschau" & vbLf & "Summen"
                btn_Druck_Einreichung.Text = "Drucken" & vbLf & "Summen"
                PDF_anzeigen("PBeak_Beihilfeantrag_2025.pdf")
                Druckhandler_löschen()
                AddHandler PD.PrintPage, AddressOf Summen_Beleg_drucken
        End Select

    End Sub

#End Region


#End Region


#Region "einfache Liste"
#Region "DropDown-Menü"

    ''' <summary>
    ''' Switches the print buttons to the cover-letter labels, clears the form name and resets
    ''' flag_zweite_Seite. No page handler is attached here.
    ''' </summary>
    Private Sub Druck_formlose_Liste(sender As Object, e As EventArgs) Handles btn_einfache_Liste.Click
        Formularname = ""
        btn_Druck_Vorschau.Text = "Druckvorschau" & vbLf & "Anschreiben"
        btn_Druck_Vorschau.Enabled = True
        btn_Druck_Einreichung.Text = "Drucken" & vbLf & "Anschreiben"
        btn_Druck_Einreichung.Enabled = True
        btn_drucken_Umschläge.Enabled = True
        btn_perApp_eingereicht.Enabled = True

        flag_zweite_Seite = False

    End Sub
#End Region


#End Region


#Region "Druckhandler_löschen"

#Region "Routine"

    ''' <summary>
    ''' Removes each listed page handler from PD.PrintPage, so the handler added next is the only
    ''' one of these still attached. RemoveHandler on a handler that is not attached does nothing,
    ''' so this can run at any time. A handler attached twice needs two removals, and
    ''' Summen_Beleg_drucken is removed twice. A new page handler must be added to this list, or it
    ''' would keep drawing on later print jobs.
    ''' </summary>
    Private Sub Druckhandler_löschen()
        ' Lösche alle Druckhandler
        ' Rechnungen_drucken resumes at the shared Zeile, which the form's other loops leave at their end
        Zeile = 0
        RemoveHandler PD.PrintPage, AddressOf Druck_Tabelle_Einreichungen_nach_Ordnung
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_Brandenburg_Antrag_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_Bundesbank_drucken_neu
        RemoveHandler PD.PrintPage, AddressOf Rechnungen_mit_Scans_drucken
        RemoveHandler PD.PrintPage, AddressOf Summen_Beleg_drucken
        RemoveHandler PD.PrintPage, AddressOf Drucken_Inter_Antrag_drucken
        RemoveHandler PD.PrintPage, AddressOf Drucken_inter_Summenzusammenstellung_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_DRV_Bund_S1_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_DRV_Bund_S2_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_DRV_Nord_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_Consal_drucken
        RemoveHandler PD.PrintPage, AddressOf HUK_Anschreiben_drucken
        RemoveHandler PD.PrintPage, AddressOf offene_Rechnungen_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_BAA_S1_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_BAA_S2_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_BAA_S3_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_BaWü_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_BAV_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_Bremen_performa_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_TH_kurz_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_TH_lang_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_Brandenburg_Summen_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_KVBW_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_KVBW_Seite2_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_Zoll_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_SH_Summenzusammenstellung_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_RVK_Bund_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_Bayern_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_RBK_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_Bw_Kurzantrag_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_SH_VAK_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_BNA_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_SA_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_MVP_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_NRW_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_BADV_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_Berlin_drucken
        RemoveHandler PD.PrintPage, AddressOf Summen_Beleg_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_BW_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_BP_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_SL_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_SL_Pflege_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_MäKr_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_NVK_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_BY_Beamtenkasse
        RemoveHandler PD.PrintPage, AddressOf Formular_Allianz_drucken
        RemoveHandler PD.PrintPage, AddressOf Drucken_Signal_Iduna
        RemoveHandler PD.PrintPage, AddressOf Drucken_Barmenia_drucken
        RemoveHandler PD.PrintPage, AddressOf Drucken_Anschreiben_Belegsummen
        RemoveHandler PD.PrintPage, AddressOf Drucken_universa_drucken
        RemoveHandler PD.PrintPage, AddressOf Formular_Debeka_Anschreiben_drucken
        RemoveHandler PD.PrintPage, AddressOf Formular_BayernBKK_drucken
        RemoveHandler PD.PrintPage, AddressOf Drucken_Central_drucken
        RemoveHandler PD.PrintPage, AddressOf Drucken_DBV_Winterthur_drucken
        RemoveHandler PD.PrintPage, AddressOf Drucken_Deutscher_Ring_drucken
        RemoveHandler PD.PrintPage, AddressOf Drucken_HUK_drucken
        RemoveHandler PD.PrintPage, AddressOf Drucken_DKV
        RemoveHandler PD.PrintPage, AddressOf Drucken_Debeka_drucken
        RemoveHandler PD.PrintPage, AddressOf Rechnungen_drucken
        RemoveHandler PD.PrintPage, AddressOf Drucken_Nürnberger_drucken
        RemoveHandler PD.PrintPage, AddressOf Formular_UKV_drucken
        RemoveHandler PD.PrintPage, AddressOf Antrag_Münchner_drucken
        RemoveHandler PD.PrintPage, AddressOf Drucken_KVB
        RemoveHandler PD.PrintPage, AddressOf Drucken_AXA_S1_drucken
        RemoveHandler PD.PrintPage, AddressOf Drucken_AXA_S2_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_München_drucken_S1
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_München_drucken_S2
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_München_Pflege_drucken_S1
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_München_Pflege_drucken_S2
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_Kreis_Minden_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_Sachsen_drucken
        RemoveHandler PD.PrintPage, AddressOf Beihilfe_Erlangen_drucken
        RemoveHandler PD.PrintPage, AddressOf Anscheiben_drucken
        RemoveHandler PD.PrintPage, AddressOf Formular_LKH_drucken

    End Sub

#End Region

#End Region

End Class
