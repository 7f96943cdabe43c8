' Maintains the cost grid DaGr_Kosten, which is filled from the shared Kosten array, narrowed by
' right-clicking a cell value and printed as a list through a print preview. Column 0 of every
' grid row holds the row's index into Kosten, and handlers read it back into the shared DS before
' working on a record. The filter state is kept in strSuchbegriff and Spalte_Grid_erwerber.
' flag_Rechnung_berücksichtigen marks the records that are shown, and Summen_addieren is called
' after each fill, filter or row update. The print handlers register a PrintPage routine on PD
' after calling Druckhandler_löschen, and Kosten_drucken keeps its page position in u, v and w
' between calls. Other handlers link scans, jump to a record's source form, enter travel costs and
' switch archive mode.
Imports System.IO

Partial Public Class frm_Kosten
    Inherits Form

    ''' <summary>
    ''' Copies every displayed field of Kosten(DS) into grid row zeile and then recomputes the
    ''' totals. The caller must set DS to the record behind that row (its column 0 value) first.
    ''' Column 0, Jahr, the archive column and the scan column are not written here.
    ''' </summary>
    Private Sub DaGr_Zeilesetzen(ByVal zeile As Integer)
        With DaGr_Kosten
            If .RowCount = 0 Then Exit Sub
            Dim meineZeile As DataGridViewRow = .CurrentRow
            .Item("xBeihilfeberechtigter", zeile).Value = Kosten(DS).Beihilfeberechtigter
            .Item("xDatum", zeile).Value = Kosten(DS).dtDatum
            .Item("xBeleg", zeile).Value = Kosten(DS).strBelegNr
            .Item("xBelegart", zeile).Value = Kosten(DS).Belegart
            .Item("xsteuerrelevant", zeile).Value = Kosten(DS).flag_Steuerrelevant
            .Item("xZuzahlungrelevant", zeile).Value = Kosten(DS).flag_Zuzahlungsrelevant
            .Item("xSumme", zeile).Value = Kosten(DS).dblKosten
            .Item("xoffen", zeile).Value = Kosten(DS).dblKosten_nichterstattet
            .Item("xKosten", zeile).Value = Kosten(DS).KostenArt
            .Item("xGrund", zeile).Value = Kosten(DS).KostenGrund
            .Item("xPatient", zeile).Value = Kosten(DS).Patient
            .Item("xRechnungsgeber", zeile).Value = Kosten(DS).Rechnungsgeber
            .Item("xBemerkung", zeile).Value = Kosten(DS).Bemerkung
            ' xQuelle shows the readable text for byQuelle through strQuelleText, and xDSQuelle
            ' keeps the raw source index.
            .Item("xQuelle", zeile).Value = strQuelleText(Kosten(DS).byQuelle)
            .Item("xDSQuelle", zeile).Value = Kosten(DS).DS_Quelle
            Summen_addieren()
            ' DoEvents processes pending messages, so the changed row and the total labels repaint
            ' before the handler returns.
            Application.DoEvents()
        End With
    End Sub

    Private Sub DaGr_Kosten_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DaGr_Kosten.CellMouseClick
        ' A RowIndex of -1 is a header click, which scrolls back to the first row. The empty Catch
        ' ignores the exception the grid raises when row 0 cannot be scrolled to, for example when
        ' no rows are visible.
        If e.RowIndex = -1 Then
            Try
                DaGr_Kosten.FirstDisplayedScrollingRowIndex = 0
            Catch ex As Exception
            End Try
        Else
            With DaGr_Kosten
                If .RowCount > 0 Then
                    If e.Button = MouseButtons.Right Then
                        ' Rechtsklick: nach dem Inhalt der Zelle filtern
                        lbl_Moment_bitte.Visible = True
                        btn_Ins_Archiv_verschieben.Visible = False
                        ' The clicked cell's text becomes the filter term and its column the
                        ' compared column. For example, right-clicking "Fahrtkosten" in the Kosten
                        ' column leaves only rows with exactly that text visible, and the tax
                        ' print then uses the travel-cost layout.
                        strSuchbegriff = CStr(DaGr_Kosten.Item(e.ColumnIndex, e.RowIndex).Value)
                        strSortierung = .Columns(e.ColumnIndex).HeaderText
                        Spalte_Grid_erwerber = e.ColumnIndex
                        DaGr_Kosten_Filtern()
                        btn_Reset_Grid.Enabled = True
                        btn_Reset_Grid.BackColor = Color.LightGreen
                        ' Column 8 is the tax flag column, whose checked cells convert to the text
                        ' "True". Filtering on checked tax cells turns on the tax heading for the
                        ' printout.
                        If e.ColumnIndex = 8 And strSuchbegriff = "True" Then flag_Überschrift_Steuer = True
                        lbl_Moment_bitte.Visible = False
                    Else
                        ' A left click makes the clicked row's record current. The scan,
                        ' own-receipt and source handlers then act on that DS.
                        DS = CInt(DaGr_Kosten.Item(0, e.RowIndex).Value)
                        ' Clicks in columns 8, 9 and 17 flip the record's tax, co-payment or
                        ' archive flag, write the new value to the cell and refresh the row and
                        ' totals. Exit Sub stops the other column checks from running.
                        If e.ColumnIndex = 8 Then
                            If Kosten(DS).flag_Steuerrelevant = False Then
                                Kosten(DS).flag_Steuerrelevant = True
                            Else
                                Kosten(DS).flag_Steuerrelevant = False
                            End If
                            DaGr_Kosten.Item(8, e.RowIndex).Value = Kosten(DS).flag_Steuerrelevant
                            DaGr_Zeilesetzen(e.RowIndex)
                            Exit Sub
                        End If
                        If e.ColumnIndex = 9 Then
                            If Kosten(DS).flag_Zuzahlungsrelevant = False Then
                                Kosten(DS).flag_Zuzahlungsrelevant = True
                            Else
                                Kosten(DS).flag_Zuzahlungsrelevant = False
                            End If
                            DaGr_Kosten.Item(9, e.RowIndex).Value = Kosten(DS).flag_Zuzahlungsrelevant
                            DaGr_Zeilesetzen(e.RowIndex)
                            Exit Sub
                        End If
                        If e.ColumnIndex = 17 Then
                            If Kosten(DS).flag_im_Archiv = False Then
                                Kosten(DS).flag_im_Archiv = True
                            Else
                                Kosten(DS).flag_im_Archiv = False
                            End If
                            ' The archive cell is not among the cells DaGr_Zeilesetzen writes, so
                            ' this write is its only update. The row stays visible until the grid
                            ' is refilled.
                            DaGr_Kosten.Item(17, e.RowIndex).Value = Kosten(DS).flag_im_Archiv
                            DaGr_Zeilesetzen(e.RowIndex)
                            Exit Sub
                        End If
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid from Kosten according to the user and archive checkboxes, then sorts
    ''' it and recomputes the totals. With no records (maxKosten &lt; 0) the sub returns before
    ''' clearing the existing rows.
    ''' </summary>
    Public Sub DaGr_Kosten_füllen()
        ' Grid zum Bearbeiten aufbereiten
        If maxKosten < 0 Then Exit Sub
        Dim flag_hinzufügen As Boolean = True
        Dim intArchiv As Integer
        Dim flag_Scan_existiert As Boolean
        With DaGr_Kosten
            .Rows.Clear()
            ' ReDim without Preserve resets every flag to False, so only records added in this
            ' pass are marked. Record indices up to 3000 fit.
            ReDim flag_Rechnung_berücksichtigen(3000)
            dbl_Gesamtsumme = 0
            dbl_Steuersumme = 0
            dbl_Zuzahlungssumme = 0
            For i = 0 To maxKosten
                flag_hinzufügen = False
                With Kosten(i)
                    ' A strBelegNr of "|" is the empty-slot marker that Kosten_default_setzen
                    ' sets, so such slots never appear.
                    If Kosten(i).strBelegNr <> "|" Then
                        'nichts in der Variablen strSuchposition übernehmen
                        ' diese wird von unten übernommen, In der Sub DaGr_Kosten_Filtern, wo Zeilen anhand der Suchkriterien sichtbar gemacht werden
                        ' sonst wird hier der Sichtbarmachungsfilter doppelt angewendet
                        If chk_alle_anzeigen.Checked Then
                            flag_hinzufügen = True
                            If .flag_im_Archiv Then intArchiv += 1
                            If chk_Archiv_anzeigen.Checked Then
                                If .flag_im_Archiv = False Then flag_hinzufügen = False
                            Else
                                If .flag_im_Archiv Then flag_hinzufügen = False
                            End If
                        Else
                            ' nur Besitzer dieser Rechnung anzeigen - kein Fremdansehen erlaubt
                            If strNutzer = .Beihilfeberechtigter Then
                                flag_hinzufügen = True
                                If .flag_im_Archiv Then intArchiv += 1
                                If chk_Archiv_anzeigen.Checked Then
                                    If .flag_im_Archiv = False Then flag_hinzufügen = False
                                Else
                                    If .flag_im_Archiv Then flag_hinzufügen = False
                                End If
                            End If
                        End If
                        ' The not-refunded amount is stored negative in the record itself, so 25
                        ' becomes -25. Later fills leave it negative because only positive values
                        ' are flipped.
                        If .dblKosten_nichterstattet > 0 Then .dblKosten_nichterstattet = .dblKosten_nichterstattet * (-1)
                        ' In VB an empty string compares equal to Nothing, so an empty path also
                        ' marks the row as having no scan.
                        If .kostenScanDokument <> Nothing Then flag_Scan_existiert = True Else flag_Scan_existiert = False
                        If flag_hinzufügen Then
                            flag_Rechnung_berücksichtigen(i) = True
                            ' The argument order fixes the column numbers used elsewhere: 3 is the
                            ' date, 8 tax, 9 co-payment, 17 archive, and the record index i goes
                            ' in column 0.
                            DaGr_Kosten.Rows.Add(i, .Jahr, .Beihilfeberechtigter, .dtDatum, .strBelegNr, .Belegart, .dblKosten, .dblKosten_nichterstattet, .flag_Steuerrelevant, .flag_Zuzahlungsrelevant, .KostenArt, .KostenGrund, .Patient, .Rechnungsgeber, .Bemerkung, strQuelleText(.byQuelle), .DS_Quelle, .flag_im_Archiv, flag_Scan_existiert)
                        End If
                    End If
                End With
            Next
            chk_Archiv_anzeigen.Text = "Archiv anzeigen" & vbLf & "im Archiv " & intArchiv
            Summen_addieren()
            ' Sorting newest date first breaks any link between row position and Kosten index,
            ' which is why handlers look up column 0.
            .Sort(.Columns(3), System.ComponentModel.ListSortDirection.Descending)
            .ClearSelection()
            Application.DoEvents()
        End With
    End Sub

    ''' <summary>
    ''' Hides every row whose value in column Spalte_Grid_erwerber differs from strSuchbegriff, then
    ''' re-marks the shown records and recomputes the totals. Rows are only hidden and never shown
    ''' again, so successive right-click filters narrow the grid further. Only a refill brings
    ''' hidden rows back.
    ''' </summary>
    Public Sub DaGr_Kosten_Filtern()
        ' Grid nach berücksichtigten Belegen filtern - das sichtbar machen
        ' im Datagid die nichtberücksichtigten Zeilen ausblenden
        dbl_Gesamtsumme = 0
        dbl_Steuersumme = 0
        dbl_Zuzahlungssumme = 0
        ReDim flag_Rechnung_berücksichtigen(3000)
        ' The loops overwrite the shared DS, so the previous current record is saved here and
        ' restored at the end.
        Dim DS_vorher As Integer = DS
        With DaGr_Kosten
            ' Hiding the grid during the loop avoids a repaint for each row that changes.
            .Visible = False
            Application.DoEvents()
            If .RowCount > 0 Then
                Cursor = Cursors.WaitCursor
                Application.DoEvents()
                For i = 0 To .RowCount - 1
                    ' Kopie der Lesezeile finden
                    DS = CInt(DaGr_Kosten.Item(0, i).Value)
                    ' Both sides are compared as strings, so Boolean cells match "True" or
                    ' "False". Matching rows are selected but are deselected again right after the
                    ' loop.
                    If strSuchbegriff <> CStr(DaGr_Kosten.Item(Spalte_Grid_erwerber, i).Value) Then
                        .Rows(i).Visible = False
                    Else
                        .Rows(i).Selected = True
                    End If
                Next
            End If
            .ClearSelection()
            ' The flag array is rebuilt from the rows still visible before Summen_addieren runs.
            For i = 0 To .RowCount - 1
                If .Rows(i).Visible Then
                    DS = CInt(DaGr_Kosten.Item(0, i).Value)
                    flag_Rechnung_berücksichtigen(DS) = True
                End If
            Next
            Summen_addieren()
            DS = DS_vorher
            .Visible = True
            Cursor = Cursors.Default
            Application.DoEvents()
        End With
    End Sub

    ''' <summary>
    ''' Resets the columns, refills the grid so filtered rows return, and clears the filter term, so
    ''' the next tax print uses the general list layout.
    ''' </summary>
    Private Sub btn_Reset_Grid_Rechnungen_Click(sender As Object, e As EventArgs) Handles btn_Reset_Grid.Click
        Spalten_Kosten_setzen()
        DaGr_Kosten_füllen()
        strSuchbegriff = ""
        btn_Reset_Grid.Enabled = False
        btn_Reset_Grid.BackColor = Color.Gainsboro
        flag_Überschrift_Steuer = False
    End Sub

    ''' <summary>
    ''' Lets the user pick a file starting in the scan folder. A chosen file's full path is stored
    ''' in Kosten(DS) and the label, and the save button turns coral.
    ''' </summary>
    Private Sub btn_Scanverknüpfung_Click(sender As Object, e As EventArgs) Handles btn_Scanverknüpfung.Click
        ClassProgs.Scan_Info_anzeigen(0)
        With OpenFileDialog1
            .InitialDirectory = ProgVariablen.PfadScans
            .FileName = ""
            .ShowDialog()
            If .FileName <> "" Then
                Dim strDatei = Path.GetFileName(.FileName)
                Dim strPfadDatei = Path.GetDirectoryName(.FileName) & "\"
                Kosten(DS).kostenScanDokument = .FileName
                lbl_Scanverknüpfung.Text = .FileName
                .Dispose()
                btn_Kosten_speichern.BackColor = Color.Coral
            End If
        End With
    End Sub

    Private Sub lbl_Scanverknüpfung_Click(sender As Object, e As EventArgs) Handles lbl_Scanverknüpfung.Click
        ' Opens the document stored for the current record through ClassProgs.
        ClassProgs.ScanDokument_anzeigen(Kosten(DS).kostenScanDokument)
    End Sub

    Private Sub lbl_Dokument_löschen_Click(sender As Object, e As EventArgs) Handles lbl_Dokument_löschen.Click
        ' Only the label text is cleared, after confirmation; Kosten(DS).kostenScanDokument is not
        ' changed in this handler.
        If lbl_Scanverknüpfung.Text = "" Then Exit Sub
        Beep()
        If MsgBox("Soll die Verknüpfung gelöscht werden?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, strPA) = MsgBoxResult.Yes Then
            lbl_Scanverknüpfung.Text = ""
        End If
    End Sub

    Private Sub btn_Druck_Steuerliste_Click(sender As Object, e As EventArgs) Handles btn_Druck_Steuerliste.Click
        ' When the benefit-type list of frm_Rechnungen is still empty, this form and
        ' frm_Rechnungen are opened and closed through the main menu, and this button is clicked
        ' again.
        If frm_Rechnungen.lst_Leistungsart_Beihilfe.Items.Count = 0 Then
            btn_schließen.PerformClick()
            frm_Hauptmenü.btn_Rechnungen.PerformClick()
            frm_Rechnungen.btn_schließen.PerformClick()
            btn_Druck_Steuerliste.PerformClick()
        End If
        grp_Selbstbehalt.Visible = False
        Druckhandler_löschen()
        flag_Überschrift_Steuer = True
        ' The filter term picks the layout: exactly "Fahrtkosten" gives the portrait travel-cost
        ' list. Any other value, including an empty term, gives the landscape list of unrefunded
        ' costs.
        Select Case strSuchbegriff
            Case "Fahrtkosten"                ' Spezialliste Fahrtkostenabrechnung
                With PD
                    AddHandler .PrintPage, AddressOf FahrtKosten_Liste_Steuer_drucken
                    .DocumentName = "Fahrtkosten Liste"
                    .DefaultPageSettings.Landscape = False
                    .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
                End With
            Case Else                ' Allgemeine Liste drucken
                With PD
                    AddHandler .PrintPage, AddressOf allgemeine_Liste_drucken
                    .DocumentName = "nicht erstattet Liste"
                    .DefaultPageSettings.Landscape = True ' Landscape als Querdruck
                    .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
                End With
        End Select
        ' A new preview dialog is built for each print after the old one is disposed. PD.Print
        ' runs only when the preview closes with OK.
        If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
        PrintPreviewDialog1 = New PrintPreviewDialog
        With PrintPreviewDialog1
            .Size = New Drawing.Size(PrintviewWidth, printviewHeight)
            .Text = PD.DocumentName
            .MinimumSize = New Drawing.Size(375, 250)
            .Document = PD
            pr.Druckknopf(PrintPreviewDialog1, True)
            If .ShowDialog() = DialogResult.OK Then PD.Print()
        End With
        ' the tax heading belongs to this list only, not to the lists printed after it
        flag_Überschrift_Steuer = False
        ' The reset button is lit afterwards, so the filtered grid can be restored.
        btn_Reset_Grid.Enabled = True
        btn_Reset_Grid.BackColor = Color.LightGreen
    End Sub

    Private Sub btn_Drucke_Click(sender As Object, e As EventArgs) Handles btn_Drucke.Click
        grp_Selbstbehalt.Visible = False
        ' Standardliste drucken
        Druckhandler_löschen()
        ' The standard list sets the tax heading flag off before printing.
        flag_Überschrift_Steuer = False
        With PD
            AddHandler .PrintPage, AddressOf Kosten_drucken
            .DocumentName = "Liste Kostenverwaltung"
            .DefaultPageSettings.Landscape = True ' Landscape als Querdruck
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
        End With
        If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
        PrintPreviewDialog1 = New PrintPreviewDialog
        With PrintPreviewDialog1
            .Size = New Drawing.Size(PrintviewWidth, printviewHeight)
            .Text = PD.DocumentName
            .MinimumSize = New Drawing.Size(375, 250)
            .Document = PD
            pr.Druckknopf(PrintPreviewDialog1, True)
            If .ShowDialog() = DialogResult.OK Then PD.Print()
        End With
        btn_Reset_Grid.Enabled = True
        btn_Reset_Grid.BackColor = Color.LightGreen
    End Sub

    ''' <summary>
    ''' PrintPage handler called once per page. It prints visible grid rows from index u onward
    ''' until PY passes 190, then asks for another page. u, v and w persist between calls and are
    ''' set to 0 after the last row, so the next print starts at the top. The first page (v = 1)
    ''' also prints the totals taken from the labels.
    ''' </summary>
    Public Sub Kosten_drucken(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim strBetrag As String = ""
        Dim Verschiebewert As Single = 0
        ClassProgs.Kopf_Drucken(e, 8, v, "", "")
        ClassProgs.DemoDruck(e, True, False)
        PX = 15
        With e.Graphics
            pr.Millimeter(e.Graphics)
            v += 1
            If v = 1 Then
                .DrawString("Summe: " & lbl_Gesamtsumme.Text & "       davon steuerrelevant:  " & lbl_Summe_steuerrelevant.Text &
                    "       davon Zuzahlungs relevant:  " & lbl_Summe_zuzahlungsrelevant.Text, pr.Font10B, Brushes.Black, (PX + 60), 15)
            End If
            ' With byNutzer 2 every column moves 15 units right to make room for the
            ' Beihilfeberechtigter column.
            If Einstellungen.byNutzer = 2 Then Verschiebewert = 15
            ' Rows are checked before drawing, so Exit For leaves u on the first unprinted row,
            ' and the next page resumes there. Reaching u = RowCount ends the job with the footer
            ' text.
            For u = u To DaGr_Kosten.RowCount
                If u = DaGr_Kosten.RowCount Then
                    e.HasMorePages = False
                    e.Graphics.DrawString(strWerbung, pr.Font8, Brushes.Black, PX, 200)
                    u = 0
                    v = 0
                    w = 0
                    Exit Sub
                End If
                If PY > 190 Then Exit For
                ' Rows hidden by a filter are skipped, so the printout matches what the grid
                ' shows.
                If DaGr_Kosten.Rows(u).Visible = True Then
                    ' This uses a local index, so the shared DS keeps the record selected before.
                    Dim DSDruck As Integer = CInt(DaGr_Kosten.Item(0, u).Value)
                    With e.Graphics
                        pr.Right(DSDruck, PX, PY, pr.Font10, e)
                        If Einstellungen.byNutzer = 2 Then
                            .DrawString(DaGr_Kosten.Item("xBeihilfeberechtigter", u).Value.ToString, pr.Font8, pr.FColor, PX + 2, PY)
                        End If
                        .DrawString(CDate(DaGr_Kosten.Item("xDatum", u).Value).ToShortDateString, pr.Font8, pr.FColor, PX + Verschiebewert + 7, PY)
                        strBetrag = CDbl(DaGr_Kosten.Item("xSumme", u).Value).ToString("C")
                        pr.Right(strBetrag, PX + Verschiebewert + 40, PY, pr.Font8, e)
                        .DrawString(DaGr_Kosten.Item("xBeleg", u).Value, pr.Font8, pr.FColor, PX + Verschiebewert + 45, PY)
                        ' The "Ja" marks come from the Kosten record, not from the grid cell.
                        If Kosten(DSDruck).flag_Steuerrelevant Then
                            .DrawString("Ja", pr.Font8, pr.FColor, PX + Verschiebewert + 63, PY)
                        End If
                        If Kosten(DSDruck).flag_Zuzahlungsrelevant Then
                            .DrawString("Ja", pr.Font8, pr.FColor, PX + Verschiebewert + 79, PY)
                        End If
                        .DrawString(DaGr_Kosten.Item("xGrund", u).Value.ToString, pr.Font8, pr.FColor, PX + Verschiebewert + 120, PY)
                        .DrawString(DaGr_Kosten.Item("xKosten", u).Value, pr.Font8, pr.FColor, PX + Verschiebewert + 93, PY)
                        ' Patient and invoicer share one x position and are stacked in the same
                        ' row by the -0.5 and +2.8 offsets.
                        .DrawString(DaGr_Kosten.Item("xPatient", u).Value, pr.Font8, pr.FColor, PX + Verschiebewert + 173, PY - 0.5)
                        .DrawString(DaGr_Kosten.Item("xRechnungsgeber", u).Value, pr.Font8, pr.FColor, PX + Verschiebewert + 173, PY + 2.8)
                        .DrawString(DaGr_Kosten.Item("xBemerkung", u).Value, pr.Font8, pr.FColor, PX + Verschiebewert + 218, PY)
                        ' Each row takes 7 units and gets a separator line. With a first row at PY
                        ' 50, a page holds rows at 50, 57 … 190, which is 21 rows.
                        PY += 7
                        pr.LineH(10, PY - 0.5, 275, e)
                    End With
                End If
            Next
            ' This line is reached only through Exit For, because the end-of-rows case leaves the
            ' sub.
            e.HasMorePages = True
        End With
    End Sub

    Private Sub chk_alle_anzeigen_CheckedChanged(sender As Object, e As EventArgs) Handles chk_alle_anzeigen.CheckedChanged
        ' Switching between all users and own records requires a full refill.
        DaGr_Kosten_füllen()
    End Sub

    ''' <summary>
    ''' Turns the current record into an own receipt, numbered from the user number and DS; for
    ''' example, user 1 and record 42 give "1-E-42". byQuelle 0 detaches the receipt from its
    ''' source, so btn_zur_Quelle later rejects it.
    ''' </summary>
    Private Sub btn_Eigenbeleg_Click(sender As Object, e As EventArgs) Handles btn_Eigenbeleg.Click
        If MsgBox("Soll dieser Beleg in einen Eigenbeleg umgewandelt werden?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, strPA) = MsgBoxResult.Yes Then
            With Kosten(DS)
                .BelegNr = DS
                .strBelegNr = CStr(byNutzer_im_Programm) & "-E-" & DS
                .Belegart = "eigen"
                .byQuelle = 0                                           ' Der Beleg hat noch keine Quelle (für Löschfunktion Kosten -> Quelle)
                ' Quelle wird eingetragen, wenn in Rechnung, Arztbesuch oder Adressenverwaltung auf kosten klicke bzw. weiter gehe
                .DS_Quelle = 9999                                             ' Wird hier auch auf leer gestzt, falls mehrfach
                DaGr_Kosten_füllen()
                btn_Kosten_schließen.PerformClick()
            End With
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        LinkLabel1.LinkVisited = True
        ' Opens the external co-payment calculator page in the default browser.
        Process.Start("https://www.aponet.de/service/zuzahlungsbefreiung/zuzahlungsrechner.html")
    End Sub

    ''' <summary>
    ''' Resets slot xds to empty values. strBelegNr "|" marks the slot as unused so
    ''' DaGr_Kosten_füllen skips it.
    ''' </summary>
    Public Sub Kosten_default_setzen(ByVal xds As Integer)
        With Kosten(xds)
            .flag_im_Archiv = False
            .Entfernung = Nothing                   ' Entfernung für Fahrtkosten
            .dblFK_Taxi = Nothing            ' Fahrtkostenpreis Taxi
            .dblFK_ÖPNV = Nothing            ' Fahrtkostenpreis ÖPNV
            .KostenArt = ""
            .KostenGrund = ""
            .Patient = ""
            .Rechnungsgeber = ""
            .dblKosten = 0                 ' Bruttosumme der Rechnung
            .dblBeihilfe_erstattet = 0
            .dblVers_erstattet = 0
            .dblKosten_nichterstattet = 0
            .Bemerkung = ""
            .dtDatum = Nothing
            .flag_Steuerrelevant = False
            .flag_Zuzahlungsrelevant = False
            .BelegNr = 0
            .strBelegNr = "|"
            .DS_Quelle = 99999
        End With
    End Sub

    ''' <summary>
    ''' Jumps to the form that created the current record. strBelegNr must split into exactly three
    ''' parts on "-" whose first part is the current user's number. Records without a source are
    ''' rejected. After this form is closed, the source form is opened through the main menu and
    ''' given the source index.
    ''' </summary>
    Private Sub btn_zur_Quelle_Click(sender As Object, e As EventArgs) Handles btn_zur_Quelle.Click
        Dim Daten As String()
        Dim ZeigerQuelleTable As Integer
        With Kosten(DS)
            Daten = Split(.strBelegNr, "-")
            If Daten.Length <> 3 Then Exit Sub
            ' A first part that is not a user number counts as a different user.
            Dim byNutzerBeleg As Byte
            If Not Byte.TryParse(Daten(0), byNutzerBeleg) OrElse byNutzerBeleg <> byNutzer_im_Programm Then MsgBox("kein Zugang, falscher Nutzer", vbExclamation, strPI) : Exit Sub
            If .byQuelle = 0 Then MsgBox("Quelle wurde in alten Versionen nicht gespeichert", vbExclamation, strPI) : Exit Sub
            ' Records dated before 2021 with DS_Quelle 0 take the index from the third part of the
            ' number, for example 17 from "1-R-17". All others use DS_Quelle.
            If .dtDatum < "01.01.2021" And Kosten(DS).DS_Quelle = 0 Then
                ZeigerQuelleTable = CInt(Daten(2))
            Else
                ZeigerQuelleTable = Kosten(DS).DS_Quelle
            End If
            btn_schließen.PerformClick()
            Application.DoEvents()
            Select Case Kosten(DS).byQuelle
                Case 1         ' Rechnung
                    ' Archive display is turned on first for an archived invoice so the target
                    ' record is listed.
                    If Rechnungen(ZeigerQuelleTable).flag_Archiv Then frm_Rechnungen.chk_Archiv.Checked = True   ' falls im Archiv, um es anzuzeigen
                    frm_Hauptmenü.btn_Rechnungen.PerformClick()
                    Application.DoEvents()
                    frm_Rechnungen.DS_von_Kosten_setzen(ZeigerQuelleTable)
                Case 2         ' Arztbesuch
                    frm_Hauptmenü.btn_Arztbesuche.PerformClick()
                    frm_Arztbesuche.DS_von_Kosten_setzen(ZeigerQuelleTable)
                    Application.DoEvents()
                Case 3         ' Adresse
                    ' For addresses the cost record index is also handed over in DSKosten.
                    DSKosten = DS
                    frm_Hauptmenü.btn_Adressen.PerformClick()
                    frm_Adressen.DS_von_Kosten_setzen(ZeigerQuelleTable)
                    Application.DoEvents()
            End Select
        End With
    End Sub

    Private Sub lbl_Video_Click(sender As Object, e As EventArgs) Handles lbl_Video.Click
        grp_Selbstbehalt.Visible = False
        Try
            lbl_Video.BackColor = Color.Green
            Cursor = Cursors.WaitCursor
            lbl_Video.BackColor = Color.Moccasin
            Cursor = Cursors.Default
            ' Any failure to start the video shows the "not found" message.
            Process.Start(ProgVariablen.WebSiteBeihilfe & "/Videos/Verwaltung.mp4")
        Catch ex As Exception
            MsgBox("Video nicht gefunden", MsgBoxStyle.Critical, strPI)
        End Try
    End Sub

    Private Sub lbl_zumutbare_Belastung_berechnen_Click(sender As Object, e As EventArgs) Handles lbl_zumutbare_Belastung_berechnen.Click
        grp_Selbstbehalt.Visible = True
    End Sub

    Private Sub btn_Berechnung_zumutbare_Belastung_schließen_Click(sender As Object, e As EventArgs) Handles btn_Berechnung_zumutbare_Belastung_schließen.Click
        grp_Selbstbehalt.Visible = False
        ' The self-retention total is parsed from the label text with CDbl and kept in
        ' Kundendaten.
        Kundendaten.Steuer_Selbstbehalt = CDbl(lbl_Summe_Selbstbehalt.Text)
    End Sub

    ''' <summary>
    ''' Enables travel-cost entry with car as the default choice, then recalculates through
    ''' Fahrtkosten_setzen.
    ''' </summary>
    Private Sub btn_Fahrtkosten_Click(sender As Object, e As EventArgs) Handles btn_Fahrtkosten.Click
        grp_Fahrtkosten.Enabled = True
        flag_Fahrtkosteneingabe = True
        rdb_PKW.Checked = True
        Fahrtkosten_setzen()
    End Sub

    ''' <summary>
    ''' Copies taxi price, public-transport price and distance from the first address whose name
    ''' equals the invoicer text into Kosten(DS) and the controls. With no matching name nothing
    ''' changes.
    ''' </summary>
    Private Sub Fahrtkosten_Preise_setzen()
        For Zeile = 0 To maxAdressen
            If Adresse(Zeile).Name = cbo_Rechnungsgeber.Text Then
                With Kosten(DS)
                    .dblFK_Taxi = Adresse(Zeile).dblTaxi
                    rdb_Taxi.Text = "Taxi " & Adresse(Zeile).dblTaxi.ToString("N2")
                    .dblFK_ÖPNV = Adresse(Zeile).dblÖPNV
                    rdb_ÖPNV.Text = "ÖPNV " & Adresse(Zeile).dblÖPNV.ToString("N2")
                    .Entfernung = Adresse(Zeile).intKM
                    tb_Entfernung.Text = Adresse(Zeile).intKM
                End With
                Exit For
            End If
        Next
    End Sub

    Private Sub cbo_Rechnungsgeber_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_Rechnungsgeber.SelectedIndexChanged
        ' Daten eintragen lassen im Fahrtkostenteil
        If flag_Datensatz_setzen = True Then Exit Sub
        Fahrtkosten_Preise_setzen()
        ' Choosing another invoicer resets the travel-cost kind to 0 and selects "no travel
        ' costs".
        Kosten(DS).byFahrtkostenArt = 0
        grp_Fahrtkosten.Enabled = True
        rdb_keine_Fahrtkosten.Checked = True
    End Sub

    Private Sub tb_Entfernung_enter(sender As Object, e As EventArgs) Handles tb_Entfernung.Enter
        tb_Entfernung.BackColor = Color.Yellow
        tb_Entfernung.SelectAll()
    End Sub

    Private Sub tb_Entfernung_leave(sender As Object, e As EventArgs) Handles tb_Entfernung.Leave
        tb_Entfernung.BackColor = Color.White
        ' Non-numeric input stores 0. CInt rounds fractions to the nearest integer, halves to
        ' even. Fahrtkosten_setzen recalculates with the new distance afterwards.
        If IsNumeric(tb_Entfernung.Text) Then
            Kosten(DS).Entfernung = CInt(tb_Entfernung.Text)
        Else
            Kosten(DS).Entfernung = 0
        End If
        Fahrtkosten_setzen()
    End Sub

    Private Sub btn_Hilfe_steuer_Click(sender As Object, e As EventArgs) Handles btn_Hilfe_steuer.Click
        ' Opens the help file at the given topic id.
        Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "61")
    End Sub

    Private Sub tb_Einkünfte_Enter(sender As Object, e As EventArgs) Handles tb_Einkünfte.Enter
        tb_Einkünfte.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Archive mode clears the filter term and marks the form in crimson, and the selection button
    ''' then offers deletion instead of moving to the archive. The refill then shows only archived
    ''' or only non-archived records.
    ''' </summary>
    Private Sub chk_Archiv_anzeigen_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Archiv_anzeigen.CheckedChanged
        strSuchbegriff = ""
        If chk_Archiv_anzeigen.Checked Then
            flag_Modus_archiv = True
            Me.BackColor = Color.Crimson
            btn_für_Archiv_auswählen.Text = "Zum Löschen auswählen"
        Else
            flag_Modus_archiv = False
            Me.BackColor = Color.WhiteSmoke
            btn_für_Archiv_auswählen.Text = "Funktion: Verschiebung ins Archiv"
            btn_für_Archiv_auswählen.BackColor = Color.LightGreen
            btn_Ins_Archiv_verschieben.Visible = False
        End If
        DaGr_Kosten_füllen()
    End Sub

    Private Sub btn_für_Archiv_auswählen_Click(sender As Object, e As EventArgs) Handles btn_für_Archiv_auswählen.Click
        With btn_für_Archiv_auswählen
            ' The button's coral color is the on/off state of selection mode. On enables
            ' multi-select with Ctrl+click; off disables it and hides the move button.
            If .BackColor = Color.Coral Then
                .Text = "Funktion: Verschiebung ins Archiv"
                .BackColor = Color.LightGreen
                DaGr_Kosten.MultiSelect = False
                btn_Ins_Archiv_verschieben.Visible = False
            Else
                .BackColor = Color.Coral
                .Text = "Funktion: Verschiebung ins Archiv beenden"
                Dim strTXT = "die in das Archiv verschoben werden sollen."
                If chk_Archiv_anzeigen.Checked Then strTXT = "die endgültig gelöscht werden sollen."
                MsgBox("Wählen Sie die Kostenposition, " & strTXT & vbLf & vbLf & "Mehrfachauswahl mit ""STRG"" und linken Mausklick möglich.", MsgBoxStyle.Information, strPI)
                DaGr_Kosten.MultiSelect = True
            End If
        End With
    End Sub

End Class
