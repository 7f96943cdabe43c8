' Partial Public Class frm_Prognose filters two grids, DaGr_Beihilfe and DaGr_Vers, down to the
' rows whose cell in column Spalte_Grid_erwerber matches strSuchbegriff, and adds up numeric
' columns of those rows into form-level totals. A right-click on a DaGr_Vers cell sets the search
' term and column, then runs the Vers filter. Each filter first zeroes its totals, then loops over
' all rows, then calls its display method, which writes the totals to labels. Both filters use the
' same search term, column index and Anzahl_Positionen, so the count on hand is the one from the
' filter that ran last.
Partial Public Class frm_Prognose
    Inherits System.Windows.Forms.Form

    Sub GridBeihilfe_Filtern()
        ' Totals start from zero on each run.
        dblSumme_Rechnungen_Beihilfe = 0
        dbl_Beihilfe_erwartet = 0
        dblBeihilfe_Abzug = 0
        dbl_Beihilfe_beihilfefähig = 0
        dbl_Beihilfe_erstattet = 0
        Anzahl_Positionen = 0
        intBeihilfe_erstattet_Prozent = 0

        With DaGr_Beihilfe
            ' The grid stays hidden while its rows are shown or hidden one by one. DoEvents lets
            ' the hidden grid and the wait cursor appear before the loop starts.
            .Visible = False
            Application.DoEvents()
            If .RowCount > 0 Then
                Cursor = Cursors.WaitCursor
                Application.DoEvents()
                For i As Integer = 0 To .RowCount - 1
                    ' The cell value is turned into a string and compared with the search term. A
                    ' row that does not match is hidden and adds nothing to the totals.
                    If strSuchbegriff <> CStr(DaGr_Beihilfe(Spalte_Grid_erwerber, i).Value) Then
                        .Rows(i).Visible = False
                    Else
                        .Rows(i).Visible = True
                        Anzahl_Positionen += 1
                        dblSumme_Rechnungen_Beihilfe += CDbl(DaGr_Beihilfe(6, i).Value)
                        ' The deduction is the invoice amount in column 6 minus the eligible
                        ' amount in column 8; for example, 100 and 80 add 20.
                        dblBeihilfe_Abzug += (CDbl(DaGr_Beihilfe(6, i).Value) - CDbl(DaGr_Beihilfe(8, i).Value))
                        dbl_Beihilfe_beihilfefähig += CDbl(DaGr_Beihilfe(8, i).Value)
                        dbl_Beihilfe_erwartet += CDbl(DaGr_Beihilfe(9, i).Value)
                        dbl_Beihilfe_erstattet += CDbl(DaGr_Beihilfe(10, i).Value)
                        ' Percentages are added up as integers here, and Summen_Beihilfe_anzeigen
                        ' turns them into an average.
                        intBeihilfe_erstattet_Prozent += CInt(DaGr_Beihilfe(12, i).Value)
                    End If
                Next
            End If
            .ClearSelection()
        End With

        ' This call must come after the loop, because it reads the totals the loop has just built.
        Summen_Beihilfe_anzeigen()

        DaGr_Beihilfe.Visible = True
        Cursor = Cursors.Default
        Application.DoEvents()
    End Sub

    Private Sub Summen_Beihilfe_anzeigen()
        ' N2 gives two decimals with group separators in the current culture, for example 1234.5
        ' becomes 1,234.50 under en-US.
        lbl_Beihilfe_RE_Summe.Text = dblSumme_Rechnungen_Beihilfe.ToString("N2")
        lbl_Beihilfe_Abzug.Text = dblBeihilfe_Abzug.ToString("N2")
        lbl_Beihilfe_beihilfefähig.Text = dbl_Beihilfe_beihilfefähig.ToString("N2")
        lbl_Beihilfe_erstattet.Text = dbl_Beihilfe_erstattet.ToString("N2")
        ' The / operator divides as floating point, so the average is the summed row percentages
        ' over the matching row count; for example, 80 and 70 over 2 rows give 75. With no
        ' matching rows, 0 is shown.
        lbl_Beihilfe_erstattet_Prozent.Text = If(Anzahl_Positionen > 0, intBeihilfe_erstattet_Prozent / Anzahl_Positionen, 0)
        lbl_Beihilfe_erwartet.Text = dbl_Beihilfe_erwartet.ToString("N2")
    End Sub

    Private Sub cmd_Hilfe_Click(sender As Object, e As EventArgs) Handles cmd_Hilfe.Click
        Hilfe_anzeigen("22")
    End Sub

    Private Sub DaGr_Vers_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DaGr_Vers.CellMouseDoubleClick
        ' Header clicks have row index -1 and are ignored.
        If e.RowIndex = -1 Then Exit Sub

        ' The main menu button opens the invoice form first, and only then is the clicked row's
        ' column 0 value passed to it as the record to show.
        btn_schließen.PerformClick()
        frm_Hauptmenü.btn_Rechnungen.PerformClick()

        DS = DaGr_Vers(0, e.RowIndex).Value
        frm_Rechnungen.Datensatz_setzen(DS)
    End Sub
    Private Sub DaGr_Vers_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DaGr_Vers.CellMouseClick

        If e.RowIndex = -1 Then Exit Sub

        With DaGr_Vers
            ' Only a right-click filters; a left-click does nothing here.
            If e.Button = MouseButtons.Right Then
                If .RowCount > 0 Then
                    ' With no rows, the earlier term and column stay in place, and the filter runs
                    ' with them.
                    strSuchbegriff = DaGr_Vers(e.ColumnIndex, e.RowIndex).Value
                    strSortierung = .Columns(e.ColumnIndex).HeaderText
                    Spalte_Grid_erwerber = e.ColumnIndex
                End If
                Grid_Vers_Filtern()
                .ClearSelection()
                ' Relabels the evaluation button and colors it yellow after a filter has been
                ' applied.
                btn_Auswertung_Versicherung.Text = "Auswertung (Tabelle Reset)"
                btn_Auswertung_Versicherung.BackColor = Color.Yellow
            End If
        End With

    End Sub
    Sub Grid_Vers_Filtern()

        dblSumme_Rechnungen_Vers = 0
        dbl_Vers_erstattet = 0
        dbl_Vers_erwartet_Summe = 0
        dbl_Vers_Diff = 0
        Anzahl_Positionen = 0
        intVers_erstattet_Prozent = 0
        With DaGr_Vers
            .Visible = False
            Application.DoEvents()
            If .RowCount > 0 Then
                Cursor = Cursors.WaitCursor
                Application.DoEvents()
                For i As Integer = 0 To .RowCount - 1
                    If strSuchbegriff <> CStr(DaGr_Vers(Spalte_Grid_erwerber, i).Value) Then
                        .Rows(i).Visible = False
                    Else
                        .Rows(i).Visible = True
                        Anzahl_Positionen += 1
                        ' Unlike the Beihilfe filter, most columns here are looked up by name;
                        ' only the invoice amount uses index 6.
                        dbl_Vers_erwartet_Summe += CDbl(DaGr_Vers("xxVers_erwartet", i).Value)
                        dblSumme_Rechnungen_Vers += CDbl(DaGr_Vers(6, i).Value)
                        dbl_Vers_erstattet += CDbl(DaGr_Vers("xxVers_Erstattet", i).Value)
                        dbl_Vers_Diff += CDbl(DaGr_Vers("xxDiff", i).Value)
                        intVers_erstattet_Prozent += CInt(DaGr_Vers("xxVers_erstattet_Prozent", i).Value)
                    End If
                Next
            End If
            .ClearSelection()
        End With

        Summen_Vers_anzeigen()



        DaGr_Vers.Visible = True
        Cursor = Cursors.Default
        Application.DoEvents()

    End Sub

    Private Sub Summen_Vers_anzeigen()
        ' C formats as currency in the current culture.
        lbl_Vers_RE_Summe.Text = dblSumme_Rechnungen_Vers.ToString("C")
        lbl_Vers_erstattet.Text = dbl_Vers_erstattet.ToString("C")
        lbl_Vers_erwartet_Summe.Text = dbl_Vers_erwartet_Summe.ToString("C")
        ' The integer sum over the row count divides as floating point, and Str then Val turn the
        ' result back into a number; for example, 150 over 2 rows gives 75.
        lbl_Vers_Prozent_erstattet.Text = Val(Str(intVers_erstattet_Prozent / Anzahl_Positionen))
        lbl_Vers_Diff.Text = dbl_Vers_Diff.ToString("C")
    End Sub

    Private Sub chk_mit_SB_Click(sender As Object, e As EventArgs) Handles chk_mit_SB.Click
        ' Clicking the checkbox refills the grid through Grid_BRE_füllen.
        Grid_BRE_füllen()
    End Sub

End Class
