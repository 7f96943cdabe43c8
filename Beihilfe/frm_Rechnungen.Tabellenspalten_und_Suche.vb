' Positions the summary labels above the invoice grid, keeps the deductible field of the current
' invoice record in step with its reimbursable amount, filters the grid by a typed prefix, and
' prints the submissions grid over several pages. A click on a grid column header picks the search
' column (Spalte_Grid_erwerber) and gives the search box focus. KeyPress and KeyDown then filter
' rows by comparing that column's cell text with strSuchbegriff. Printing attaches
' Druck_Tabelle_Einreichungen_nach_Ordnung to PD as its page handler, and
' iDruckzeile_Einreichungen carries the next row to print from one page to the next.
Imports System.Drawing.Printing

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    ' Row of DaGr_Einreichungen where the next printed page starts.
    Private iDruckzeile_Einreichungen As Integer = 0

    ''' <summary>
    ''' Column positions of DaGr_Rechnungen, numbered from zero. The layout method below uses raw
    ''' indices that match these members, for example 4 = RSumme and 12 = Beihilfe_erstattet.
    ''' </summary>
    Private Enum Spalte_DaGr_Rechnungen As Byte
        DSNr = 0
        Datum = 1
        RNr = 2
        RGeber = 3
        RSumme = 4
        fällig_am = 5
        bezahlt = 6
        Patient = 7
        ArtBeihilfe = 8
        ImAntragBeihilfe = 9
        Beihilfe_Datum_Antrag = 10
        IDBeihilfe = 11
        Beihilfe_erstattet = 12
        Beihilfe_Prozent = 13
        Beihilfe_Sebstbehalt = 14
        Beihilfe_vonandererSeite = 15
        ArtVers = 16
        ImAntragVers = 17
        Vers_Datum_Antrag = 18
        IDVers = 19
        Vers_erstattet = 20
        Vers_Prozent = 21
        Differenz = 22
        markiert = 23
        inVerw = 24
        Bemerkung = 25
        imJahr = 26
        PatNr = 27
    End Enum

    ''' <summary>
    ''' Each label's x position is the sum of the widths of all grid columns to its left, plus 4.
    ''' That sum is built in the loop: every accumulator adds column i's width while i is below its
    ''' label's column, and the label is placed when i reaches that column. Example: if columns 0 to
    ''' 3 are 40, 70, 60 and 120 wide, brb reaches 290 and lbl_Summe_Rechnungen goes to x = 294.
    ''' </summary>
    Public Sub Spalten_Rechnungen_setzen()
        Dim brb As Integer
        Dim mdc As Integer
        Dim KG As Integer
        Dim Sum_Beihilfe_Selbstbehalt As Integer
        Dim Sum_Beihilfe_erstattet As Integer
        Dim Sum_Beihilfe_Prozent As Integer
        Dim Einreichungsdatum_Beihilfe As Integer
        Dim brgw As Integer
        Dim sum_Vers_erstattet As Integer
        Dim sum_Vers_Prozent As Integer

        For i As Integer = 0 To DaGr_Rechnungen.ColumnCount - 1
            Dim T As Integer = DaGr_Rechnungen.Columns(i).Width
            'lbl_Rechnungsdaten:
            lbl_Rechnungsdaten.Size = New Point(DaGr_Rechnungen.Columns(0).Width + DaGr_Rechnungen.Columns(1).Width + DaGr_Rechnungen.Columns(2).Width + DaGr_Rechnungen.Columns(3).Width, 19)
            If i < 4 Then
                brb = brb + T
            End If
            ' 'lbl_Summe_Rechnungen:
            If i = 4 Then
                lbl_Summe_Rechnungen.Size = New Point(T, 18)
                lbl_Summe_Rechnungen.Location = New Point(brb + 4, 68)
            End If
            'lbl_Info_Beihilfe'
            If i < 8 Then
                mdc = mdc + T
            End If
            If i = 8 Then
                ' This label spans the four columns 8 to 11, so its width is their sum rather than
                ' T.
                lbl_Info_Beihilfe.Size = New Point(DaGr_Rechnungen.Columns(8).Width + DaGr_Rechnungen.Columns(9).Width + DaGr_Rechnungen.Columns(10).Width + DaGr_Rechnungen.Columns(11).Width, 18)
                lbl_Info_Beihilfe.Location = New Point(mdc + 4, 68)
                ' lbl_Art_Hilfe sits 16 pixels left of lbl_Info_Beihilfe, in the lower row at y =
                ' 84.
                lbl_Art_Hilfe.Location = New Point(mdc - 12, 84)
            End If
            'lbl_Beihilfe_erstattet
            If i < 12 Then
                KG = KG + T
            End If
            If i = 12 Then
                lbl_Beihilfe_erstattet.Size = New Point(T, 18)
                lbl_Beihilfe_erstattet.Location = New Point(KG + 4, 68)
            End If
            'lbl_Beihilfe_Prozent
            If i < 13 Then
                ' Despite its name, this holds the total width of columns 0 to 12, which places
                ' the percent label over column 13.
                Einreichungsdatum_Beihilfe = Einreichungsdatum_Beihilfe + T
            End If
            If i = 13 Then
                lbl_Beihilfe_Prozent.Size = New Point(T, 18)
                lbl_Beihilfe_Prozent.Location = New Point(Einreichungsdatum_Beihilfe + 4, 68)
            End If
            ' lbl_Beihilfe_Selbstbehalt
            If i < 14 Then
                Sum_Beihilfe_Prozent = Sum_Beihilfe_Prozent + T
            End If
            If i = 14 Then
                lbl_Beihilfe_Selbstbehalt.Size = New Point(DaGr_Rechnungen.Columns(14).Width, 18)
                lbl_Beihilfe_Selbstbehalt.Location = New Point(Sum_Beihilfe_Prozent + 4, 68)
            End If
            ' 'lbl_Beihilfe_von_anderer_Seite
            If i < 15 Then
                Sum_Beihilfe_Selbstbehalt = Sum_Beihilfe_Selbstbehalt + T
            End If
            If i = 15 Then
                lbl_Beihilfe_von_anderer_Seite.Size = New Point(DaGr_Rechnungen.Columns(15).Width, 18)
                lbl_Beihilfe_von_anderer_Seite.Location = New Point(Sum_Beihilfe_Selbstbehalt + 4, 68)
            End If
            'lbl_Info_Versicherung
            If i < 16 Then
                Sum_Beihilfe_erstattet = Sum_Beihilfe_erstattet + T
            End If
            If i = 16 Then
                lbl_Info_Versicherung.Size = New Point(DaGr_Rechnungen.Columns(16).Width + DaGr_Rechnungen.Columns(17).Width + DaGr_Rechnungen.Columns(18).Width + DaGr_Rechnungen.Columns(19).Width, 18)
                lbl_Info_Versicherung.Location = New Point(Sum_Beihilfe_erstattet + 4, 68)
            End If
            'lbl_Vers_erstattet
            If i < 20 Then
                brgw = brgw + T
            End If
            If i = 20 Then
                lbl_Vers_erstattet.Size = New Point(T, 18)
                lbl_Vers_erstattet.Location = New Point(brgw + 4, 68)
            End If
            'lbl_Vers_Prozent
            If i < 21 Then
                sum_Vers_erstattet = sum_Vers_erstattet + T
            End If
            If i = 21 Then
                lbl_Vers_Prozent.Size = New Point(T, 18)
                lbl_Vers_Prozent.Location = New Point(sum_Vers_erstattet + 4, 68)
            End If
            'lbl_Summe_Differenz
            If i < 22 Then
                sum_Vers_Prozent = sum_Vers_Prozent + T
            End If
            If i = 22 Then
                lbl_Summe_Differenz.Size = New Point(T, 18)
                lbl_Summe_Differenz.Location = New Point(sum_Vers_Prozent + 4, 68)
            End If
        Next

        ' Lets the form repaint the moved labels before the method returns.
        Application.DoEvents()

    End Sub
    Private Sub DaGr_Rechnungen_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles DaGr_Rechnungen.ColumnWidthChanged
        ' The reset button turns green and becomes usable once the user drags a column width.
        btn_Reset_Grid_Rechnungen.BackColor = Color.LightGreen
        btn_Reset_Grid_Rechnungen.Enabled = True
    End Sub

    ''' <summary>
    ''' Text that is not numeric becomes 0 and is shown as currency. The value is then stored in the
    ''' current record and the reimbursable amount is recomputed as invoice sum minus deductible.
    ''' Example: sum 200 and deductible 35 give 165.
    ''' </summary>
    Private Sub tb_Selbstbehalt_Leave(sender As Object, e As EventArgs) Handles tb_Selbstbehalt.Leave
        With tb_Selbstbehalt
            .BackColor = Color.White
            If IsNumeric(.Text) = False Then .Text = "0"
            .Text = CDbl(.Text).ToString("C")
            With Rechnungen(DS)
                .dblBeihilfe_Selbstbehalt = CDbl(tb_Selbstbehalt.Text)
                .dblBeihilfe_erstattungsfähig = .dblReSumme - .dblBeihilfe_Selbstbehalt
                lbl_Beihilfefähig.Text = "beihilfefähig:" & vbLf & .dblBeihilfe_erstattungsfähig.ToString("C")
            End With
        End With
    End Sub

    Private Sub tb_Selbstbehalt_Enter(sender As Object, e As EventArgs) Handles tb_Selbstbehalt.Enter
        With tb_Selbstbehalt
            ' Shows the raw number without currency formatting, so the user edits a plain value;
            ' Leave formats it again.
            .Text = Rechnungen(DS).dblBeihilfe_Selbstbehalt.ToString
            .SelectAll()
        End With
    End Sub

    Private Sub tb_Suchen_Leave(sender As Object, e As EventArgs) Handles tb_Suchen.Leave
        tb_Suchen.BackColor = Color.White
        ' Leaving the box discards the search, so the next Enter starts from an empty term.
        tb_Suchen.Text = ""
        strSuchbegriff = ""
    End Sub
    ''' <summary>
    ''' Backspace, Enter and Escape do nothing here because KeyDown handles them. Any other
    ''' character is added in upper case to strSuchbegriff, which is kept apart from tb_Suchen.Text.
    ''' Rows are hidden one by one until the first row whose cell in the search column starts with
    ''' the term; that row is shown and scrolled into view, and the loop stops there.
    ''' </summary>
    Private Sub tb_Suchen_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tb_Suchen.KeyPress
        Select Case e.KeyChar
            Case Chr(Keys.Back)
            Case Chr(Keys.Enter)
            Case Chr(Keys.Escape)
            Case Else
                With DaGr_Rechnungen
                    btn_Reset_Grid_Rechnungen.BackColor = Color.Yellow
                    strSuchbegriff = strSuchbegriff & UCase(e.KeyChar)
                    Dim sb As Byte = Len(strSuchbegriff)
                    Dim Tabellenwert As String
                    If .RowCount > 0 Then
                        For i As Integer = 0 To .Rows.Count - 1
                            .Rows(i).Visible = False
                            Tabellenwert = UCase(DaGr_Rechnungen.Item(Spalte_Grid_erwerber, i).Value)
                            ' Cells shorter than the term are skipped, so Substring never reads
                            ' past the end of the cell text. Example: with term "MÜ", the cell
                            ' "Müller" becomes "MÜLLER", its first two characters match, and the
                            ' row is shown.
                            If sb <= Len(Tabellenwert) Then
                                If Tabellenwert.Substring(0, sb) = strSuchbegriff Then
                                    .Rows(i).Visible = True
                                    .FirstDisplayedScrollingRowIndex = i
                                    Application.DoEvents()
                                    Exit Sub
                                End If
                            End If
                        Next
                    End If
                End With
        End Select
    End Sub

    Private Sub tb_Suchen_Enter(sender As Object, e As EventArgs) Handles tb_Suchen.Enter
        btn_Reset_Grid_Rechnungen.Enabled = True
        tb_Suchen.BackColor = Color.Yellow
        strSuchbegriff = ""
    End Sub

    ''' <summary>
    ''' Sorting or searching is refused, with a beep, for columns whose header is empty or reads
    ''' "mar- kiert", "in Verw." or "Scan". Any other column becomes the search column for the
    ''' prefix search and the search box receives focus.
    ''' </summary>
    Private Sub DaGr_Rechnungen_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DaGr_Rechnungen.ColumnHeaderMouseClick
        If DaGr_Rechnungen.RowCount = 0 Then Exit Sub
        strSortierung = DaGr_Rechnungen.Columns(e.ColumnIndex).HeaderText

        If strSortierung = "" Or strSortierung = "mar- kiert" Or strSortierung = "in Verw." Or strSortierung = "Scan" Then
            Beep()
            Exit Sub
        End If
        Spalte_Grid_erwerber = e.ColumnIndex ' 7 nur zur Information
        lbl_Spalte_Sortierung.Text = "suchen in Spalte > " & strSortierung & "<"

        btn_Reset_Grid_Rechnungen.BackColor = Color.Yellow
        btn_Reset_Grid_Rechnungen.Enabled = True

        Zeile_DaGr_Erwerber = 0

        tb_Suchen.Enabled = True
        tb_Suchen.Focus()
    End Sub

    ''' <summary>
    ''' Enter opens the record of the first displayed row. Escape clears the search and refills the
    ''' grid. Backspace narrows the term by one character.
    ''' </summary>
    Private Sub tb_Suchen_KeyDown(sender As Object, e As KeyEventArgs) Handles tb_Suchen.KeyDown
        Dim CurrentRow As String
        Dim RowData As String
        Dim iLen As Integer
        With DaGr_Rechnungen
            Select Case e.KeyCode
                Case Keys.Enter
                    If Len(tb_Suchen.Text) > 0 Then
                        ' Enter loads the record in the first displayed row, taken from its
                        ' "xnr" cell, and makes it current.
                        DS = DaGr_Rechnungen("xnr", DaGr_Rechnungen.FirstDisplayedScrollingRowIndex).Value
                        DaGr_Rechnungen("xnr", DaGr_Rechnungen.FirstDisplayedScrollingRowIndex).Selected = True
                        Datensatz_setzen(DS)
                        tb_Suchen.Focus()
                    End If

                Case Keys.Escape
                    ' ganz löschen
                    tb_Suchen.Text = ""
                    strSuchbegriff = ""
                    Grid_Rechnungen_füllen()
                Case Keys.Back
                    ' teilweise löschen
                    iLen = Len(tb_Suchen.Text) - 1
                    If iLen < 1 Then
                        strSuchbegriff = ""
                        Beep()
                        Grid_Rechnungen_füllen()
                        btn_Reset_Grid_Rechnungen.BackColor = Color.Yellow
                        btn_Reset_Grid_Rechnungen.Enabled = True
                        Application.DoEvents()
                        Exit Sub
                    Else
                        ' Example: the text "MÜL" gives iLen 2 and the term "MÜ".
                        strSuchbegriff = UCase(tb_Suchen.Text.Substring(0, iLen))

                        If iLen < 1 Then iLen = 1

                        If Len(tb_Suchen.Text) = 1 Then
                            strSuchbegriff = ""
                            tb_Suchen.Focus()
                            Exit Sub
                        End If
                        If .RowCount > 0 Then
                            ' Unlike KeyPress, this pass goes through every row and leaves all
                            ' prefix matches visible, without scrolling to any of them.
                            For Zeile = 0 To .Rows.Count - 1
                                .Rows(Zeile).Visible = False
                                CurrentRow = UCase(DaGr_Rechnungen.Item(Spalte_Grid_erwerber, Zeile).Value)
                                If iLen <= Len(CurrentRow) Then
                                    RowData = UCase(tb_Suchen.Text.Substring(0, iLen))
                                    If CurrentRow.Substring(0, iLen) = RowData Then
                                        .Rows(Zeile).Visible = True
                                    End If
                                End If
                            Next
                            Application.DoEvents()
                        End If
                    End If
            End Select
        End With
    End Sub

    Private Sub DaGr_Einreichungen_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DaGr_Einreichungen.ColumnHeaderMouseClick
        If DaGr_Einreichungen.RowCount = 0 Then Exit Sub
        ' A header click on a non-empty submissions grid only records that its order has been
        ' changed.
        flag_Tabelle_geordnet = True
    End Sub

    ''' <summary>
    ''' The page handler is attached after Druckhandler_löschen, and the row counter is reset so the
    ''' table prints from its first row. In preview mode, the preview dialog is rebuilt each time
    ''' and prints only when it returns OK. Direct printing prints Einstellungen.AnzahlAusdrucke
    ''' copies and then calls Beihilfe_eingereicht_setzen. The preview path never calls it, and with
    ''' a count of 0 it runs without any printing.
    ''' </summary>
    Private Sub Druck_einleiten_Tabelle_Einreichungen()
        Druckhandler_löschen()
        AddHandler PD.PrintPage, AddressOf Druck_Tabelle_Einreichungen_nach_Ordnung
        iDruckzeile_Einreichungen = 0
        With PD
            .DocumentName = "Beihilfeantrag"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False
            If flag_Druckvorschau = True Then
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    If flag_Druckvorschau Then
                        pr.Druckknopf(PrintPreviewDialog1, False)
                    End If
                    .Size = New System.Drawing.Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New System.Drawing.Size(375, 250)
                    .Document = PD
                    If .ShowDialog = DialogResult.OK Then
                        PD.Print()
                    End If
                End With
            Else
                For Kopier As Integer = 1 To Einstellungen.AnzahlAusdrucke
                    ' Each Print starts at row 0 again, because the page handler resets
                    ' iDruckzeile_Einreichungen after the last row.
                    PD.Print()
                    PD.Dispose()
                Next
                Beihilfe_eingereicht_setzen()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Called by PD once per page. The header block is drawn on every page. Table rows follow from
    ''' iDruckzeile_Einreichungen, 6 units apart starting at y = 40.
    ''' </summary>
    Private Sub Druck_Tabelle_Einreichungen_nach_Ordnung(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        pr.Millimeter(e.Graphics)
        ClassProgs.DemoDruck(e, False, False)

        Dim x As Single = 5
        Dim y As Single = 10

        With e
            .Graphics.DrawString(Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname, pr.Font12, pr.FColor, x, y)
            .Graphics.DrawString("Beihilfeantrag vom: " & dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, x, y + 7)
            .Graphics.DrawString(strBeihilfebereich, pr.Font10, pr.FColor, x, y + 12)

            pr.Right(Kundendaten.Antragsteller_PK, x + 181, y, pr.Font12, e)
            pr.Right("Summe: " & lbl_Summe.Text, x + 141, y + 7, pr.Font12B, e)

            ' The column headings are lined up with runs of spaces, so they have to be changed
            ' together with the x offsets of the row values below.
            .Graphics.DrawString("Beleg" & "  " & "Rechnung" & "   " & "Leist-" & "          " & "Rechnungs-" & "                         " & "Patient" & "                        " & "Rechnung" & "                             " & "erfüllt", pr.Font10B, pr.FColor, x, y + 20)
            .Graphics.DrawString("  " & "Nr." & "        " & "Datum" & "        " & "ungsart" & "              " & "geber" & "                                                   " & "bezahlt am" & "          " & "summe" & "                  " & "%%", pr.Font10B, pr.FColor, x, y + 24)

            Dim Fnt As Font
            x = 15
            y = 40
            For i As Integer = iDruckzeile_Einreichungen To DaGr_Einreichungen.RowCount - 1
                ' MarginBounds is in hundredths of an inch, and multiplying by 0.254 turns it into
                ' millimetres. Example: a bottom margin of 1069 gives 271.5, so rows print at y =
                ' 40 up to 262, which is 38 rows. The row at 268 is stored as the next start row,
                ' and HasMorePages makes PD call this handler again.
                If y + 6 > .MarginBounds.Bottom * 0.254F Then
                    iDruckzeile_Einreichungen = i
                    .HasMorePages = True
                    Exit Sub
                End If
                Fnt = pr.Font10

                ' Column 0 holds the record number used as index into Rechnungen. It is read
                ' into a local variable, so DS keeps the current record.
                Dim DS_Druck As Integer = DaGr_Einreichungen.Item(0, i).Value
                Dim Re As Rechungen1 = Rechnungen(DS_Druck)
                pr.Right(DaGr_Einreichungen.Item(0, i).Value, x, y, pr.Font10, e)

                .Graphics.DrawString(DaGr_Einreichungen.Item(1, i).Value, Fnt, pr.FColor, x + 3, y)

                .Graphics.DrawString(DaGr_Einreichungen.Item(5, i).Value, Fnt, pr.FColor, x + 27, y)
                .Graphics.DrawString(DaGr_Einreichungen.Item(3, i).Value, Fnt, pr.FColor, x + 35, y)
                .Graphics.DrawString(DaGr_Einreichungen.Item(4, i).Value, Fnt, pr.FColor, x + 83, y)
                .Graphics.DrawString(DaGr_Einreichungen.Item(6, i).Value, Fnt, pr.FColor, x + 108, y)
                ' Column 7 is printed as currency and right-aligned at x + 160, so the amounts
                ' line up on their last digit.
                pr.Right(CDbl(DaGr_Einreichungen.Item(7, i).Value).ToString("C"), x + 160, y, pr.Font12, e)
                .Graphics.DrawString(DaGr_Einreichungen.Item(8, i).Value, Fnt, pr.FColor, x + 165, y)
                y = y + 6
            Next
            ' Rows beyond the page height are carried to the next page; after the last row the
            ' start row is reset.
            .HasMorePages = False
            ' Putting the start row back to 0 lets the next Print or preview begin with the first
            ' row.
            iDruckzeile_Einreichungen = 0
        End With
    End Sub

End Class
