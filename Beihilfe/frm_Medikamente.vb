Imports System.Drawing.Printing

''' <summary>
''' Shows the entries Medikamente(0) to Medikamente(maxMedikamente) in a grid and edits one of them
''' in grp_Medikament. Every save or delete writes the whole list with
''' ClassProgs.Medikamente_speichern and then rebuilds the grid. Printing walks the grid rows in
''' their sorted order.
''' </summary>
Public Class frm_Medikamente

    ''' <summary>
    ''' Index in Medikamente() des Medikaments, das grp_Medikament zeigt.
    ''' </summary>
    Private DS As Integer
    ''' <summary>
    ''' Set by btn_NeuerDatensatz and cleared by Datensatz_setzen and by the first save. While it is
    ''' true, saving appends a new entry instead of overwriting Medikamente(DS).
    ''' </summary>
    Private flag_neu As Boolean
    ''' <summary>
    ''' True while code itself fills the fields, so Eingabe_geändert does not mark the save button
    ''' red for changes the user did not make.
    ''' </summary>
    Private flag_Datensatz_setzen As Boolean

    Private WithEvents PD As New PrintDocument
    ' Druck: nächste Tabellenzeile und Seite, über die PrintPage-Aufrufe hinweg
    Private i As Integer
    ''' <summary>
    ''' Page counter handed to Kopf_Drucken before it is incremented, so the first page gets 0. It
    ''' is reset together with i when the last page is done.
    ''' </summary>
    Private page As Integer

    Private Sub frm_Medikamente_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires when the form is hidden; only showing it needs the lists and
        ' grid rebuilt.
        If Not Me.Visible Then Exit Sub

        ' Auswahllisten neu füllen (Adressen und Personen können sich geändert haben); der
        ' eingegebene Text bleibt stehen, z.B. nach der Rückkehr aus den Adressen.
        flag_Datensatz_setzen = True
        ' The typed texts are kept before the item lists are rebuilt and put back afterwards. The
        ' flag is still set, so putting them back does not count as an edit.
        Dim strVon As String = cbo_Von.Text
        Dim strFür As String = cbo_Für.Text
        cbo_Von.Items.Clear()
        For x As Integer = 0 To maxAdressen
            ' Address entries whose Name is "|" are left out of the list.
            If Adresse(x).Name <> "|" Then cbo_Von.Items.Add(Adresse(x).Name)
        Next
        cbo_Für.Items.Clear()
        ' "Antragsteller" is always offered. Ehegatte and each child appear only when the first
        ' name is not empty, and children are listed as "Nachname, Vorname".
        cbo_Für.Items.Add("Antragsteller")
        If Kundendaten.Ehegatte_Vorname <> "" Then cbo_Für.Items.Add("Ehegatte")
        If Kundendaten.Kind1_Vorname <> "" Then cbo_Für.Items.Add(Kundendaten.Kind1_Nachname & ", " & Kundendaten.Kind1_Vorname)
        If Kundendaten.Kind2_Vorname <> "" Then cbo_Für.Items.Add(Kundendaten.Kind2_Nachname & ", " & Kundendaten.Kind2_Vorname)
        If Kundendaten.Kind3_Vorname <> "" Then cbo_Für.Items.Add(Kundendaten.Kind3_Nachname & ", " & Kundendaten.Kind3_Vorname)
        If Kundendaten.Kind4_Vorname <> "" Then cbo_Für.Items.Add(Kundendaten.Kind4_Nachname & ", " & Kundendaten.Kind4_Vorname)
        If Kundendaten.Kind5_Vorname <> "" Then cbo_Für.Items.Add(Kundendaten.Kind5_Nachname & ", " & Kundendaten.Kind5_Vorname)
        If Kundendaten.Kind6_Vorname <> "" Then cbo_Für.Items.Add(Kundendaten.Kind6_Nachname & ", " & Kundendaten.Kind6_Vorname)
        cbo_Von.Text = strVon
        cbo_Für.Text = strFür
        flag_Datensatz_setzen = False

        Grid_Medikamente_füllen()
        Me.BringToFront()
    End Sub

    Private Sub Grid_Medikamente_füllen()
        DaGr_Medikamente.Rows.Clear()
        ' One row per entry, including index 0 and maxMedikamente. When maxMedikamente is below 0
        ' the grid stays empty.
        For k As Integer = 0 To maxMedikamente
            With Medikamente(k)
                ' Spalte 0 ist der Index in Medikamente(), die Sortierung ändert die Zeilenfolge.
                DaGr_Medikamente.Rows.Add(k, .MediName, .Medi_Wirkstoff, .MediZweck, .MediVon, .Medifür, .MediAblaufDatum.ToShortDateString, .Medi_Einnahme, .byMedi_Verschreibungspflichtig, .Medi_Bemerkung)
            End With
        Next
        ' Sorting by name changes the row order but not column 0, so every handler and the print
        ' routine map rows back through column 0.
        DaGr_Medikamente.Sort(DaGr_Medikamente.Columns("xName"), System.ComponentModel.ListSortDirection.Ascending)
        DaGr_Medikamente.ClearSelection()
    End Sub

    Private Sub DaGr_Medikamente_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DaGr_Medikamente.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ' The row index is not the entry index after sorting; DS comes from the stored index in
        ' column 0.
        DS = CType(DaGr_Medikamente.Item(0, e.RowIndex).Value, Integer)
        Datensatz_setzen()
    End Sub

    Private Sub Datensatz_setzen()
        flag_Datensatz_setzen = True
        ' Choosing an existing row abandons a pending new entry, so the next save overwrites
        ' Medikamente(DS) instead of appending.
        flag_neu = False
        With Medikamente(DS)
            tb_Name.Text = .MediName
            tb_Wirkstoff.Text = .Medi_Wirkstoff
            tb_PZN.Text = .Medi_PZN
            tb_Zweck.Text = .MediZweck
            cbo_Von.Text = .MediVon
            cbo_Für.Text = .Medifür
            tb_Preis.Text = .Medi_Preis.ToString("0.00")
            chk_Verschreibungspflichtig.Checked = .byMedi_Verschreibungspflichtig
            chk_Einnahme.Checked = .Medi_Einnahme
            ' Ein leeres Datum (01.01.0001) kann der DateTimePicker nicht zeigen.
            If .MediAufgenommenDatum < dtp_Aufgenommen.MinDate Then dtp_Aufgenommen.Value = Date.Today Else dtp_Aufgenommen.Value = .MediAufgenommenDatum
            ' Example: an entry with no expiry date has 01.01.0001, which is below MinDate, so the
            ' picker shows today; saving would then store today's date.
            If .MediAblaufDatum < dtp_Ablaufdatum.MinDate Then dtp_Ablaufdatum.Value = Date.Today Else dtp_Ablaufdatum.Value = .MediAblaufDatum
            tb_morgens.Text = .Medi_Verordnung_morgens
            tb_mittags.Text = .Medi_Verordnung_mittags
            tb_abends.Text = .Medi_Verordnung_abends
            tb_sonstiges.Text = .Medi_Verordnung_sonstiges
            tb_Bemerkung.Text = .Medi_Bemerkung
            grp_Medikament.Text = "Medikament  " & .MediName
        End With
        ' Gainsboro means nothing unsaved; Eingabe_geändert switches it to Tomato.
        btn_Medikament_speichern.BackColor = Color.Gainsboro
        btn_Medikament_löschen.Visible = True
        grp_Medikament.Visible = True
        flag_Datensatz_setzen = False
    End Sub

    Private Sub btn_NeuerDatensatz_Click(sender As Object, e As EventArgs) Handles btn_NeuerDatensatz.Click
        flag_Datensatz_setzen = True
        flag_neu = True
        tb_Name.Text = ""
        tb_Wirkstoff.Text = ""
        tb_PZN.Text = ""
        tb_Zweck.Text = ""
        cbo_Von.Text = ""
        cbo_Für.Text = ""
        tb_Preis.Text = ""
        chk_Verschreibungspflichtig.Checked = False
        chk_Einnahme.Checked = False
        dtp_Aufgenommen.Value = Date.Today
        dtp_Ablaufdatum.Value = Date.Today
        tb_morgens.Text = ""
        tb_mittags.Text = ""
        tb_abends.Text = ""
        tb_sonstiges.Text = ""
        tb_Bemerkung.Text = ""
        flag_Datensatz_setzen = False

        grp_Medikament.Text = "neues Medikament eingeben"
        ' DS does not point to the new entry yet, so deleting is hidden until the first save.
        btn_Medikament_löschen.Visible = False
        grp_Medikament.Visible = True
        tb_Name.Focus()
    End Sub

    Private Sub Eingabe_geändert(sender As Object, e As EventArgs) Handles tb_Name.TextChanged, tb_Wirkstoff.TextChanged, tb_PZN.TextChanged, tb_Zweck.TextChanged,
        cbo_Von.TextChanged, cbo_Für.TextChanged, tb_Preis.TextChanged, tb_morgens.TextChanged, tb_mittags.TextChanged, tb_abends.TextChanged, tb_sonstiges.TextChanged,
        tb_Bemerkung.TextChanged, chk_Verschreibungspflichtig.CheckedChanged, chk_Einnahme.CheckedChanged, dtp_Aufgenommen.ValueChanged, dtp_Ablaufdatum.ValueChanged
        If flag_Datensatz_setzen Then Exit Sub
        btn_Medikament_speichern.BackColor = Color.Tomato
    End Sub

    Private Sub btn_Medikament_speichern_Click(sender As Object, e As EventArgs) Handles btn_Medikament_speichern.Click
        ' Without a name nothing is stored and flag_neu stays set.
        If tb_Name.Text = "" Then
            Beep()
            MsgBox("Bitte den Namen des Medikaments eingeben.", MsgBoxStyle.Exclamation, strPI)
            Exit Sub
        End If

        ' Example: with maxMedikamente = 4 the new entry becomes index 5 and DS = 5. Clearing
        ' flag_neu makes a second save overwrite index 5 instead of adding index 6.
        If flag_neu Then
            maxMedikamente += 1
            DS = maxMedikamente
            flag_neu = False
        End If

        With Medikamente(DS)
            .MediName = tb_Name.Text
            .Medi_Wirkstoff = tb_Wirkstoff.Text
            .Medi_PZN = tb_PZN.Text
            .MediZweck = tb_Zweck.Text
            .MediVon = cbo_Von.Text
            .Medifür = cbo_Für.Text
            ' A price that is not numeric, including an empty field, is stored as 0.
            If IsNumeric(tb_Preis.Text) Then .Medi_Preis = CDbl(tb_Preis.Text) Else .Medi_Preis = 0
            .byMedi_Verschreibungspflichtig = chk_Verschreibungspflichtig.Checked
            .Medi_Einnahme = chk_Einnahme.Checked
            ' Only the date part is kept, so the stored value matches the entries that are read
            ' back.
            .MediAufgenommenDatum = dtp_Aufgenommen.Value.Date
            .MediAblaufDatum = dtp_Ablaufdatum.Value.Date
            .Medi_Verordnung_morgens = tb_morgens.Text
            .Medi_Verordnung_mittags = tb_mittags.Text
            .Medi_Verordnung_abends = tb_abends.Text
            .Medi_Verordnung_sonstiges = tb_sonstiges.Text
            .Medi_Bemerkung = tb_Bemerkung.Text
        End With

        ClassProgs.Medikamente_speichern()
        Grid_Medikamente_füllen()

        ' Once saved, DS refers to the stored entry, so deleting becomes possible.
        grp_Medikament.Text = "Medikament  " & tb_Name.Text
        btn_Medikament_speichern.BackColor = Color.Gainsboro
        btn_Medikament_löschen.Visible = True
    End Sub

    Private Sub btn_Medikament_löschen_Click(sender As Object, e As EventArgs) Handles btn_Medikament_löschen.Click
        ' DefaultButton2 makes "No" the default, so pressing Enter keeps the entry.
        If MsgBox("Medikament " & Medikamente(DS).MediName & " löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, strPA) = MsgBoxResult.No Then Exit Sub

        ' Auf Medikamente verweist kein anderer Datensatz, die folgenden rücken einfach auf.
        For k As Integer = DS To maxMedikamente - 1
            ' Example: maxMedikamente = 3 and DS = 1 gives 1←2 and 2←3, then index 3 is cleared
            ' and maxMedikamente becomes 2. The group is hidden because DS no longer names the
            ' deleted entry.
            Medikamente(k) = Medikamente(k + 1)
        Next
        Medikamente(maxMedikamente) = Nothing
        maxMedikamente -= 1

        ClassProgs.Medikamente_speichern()
        grp_Medikament.Visible = False
        Grid_Medikamente_füllen()
    End Sub

    Private Sub btn_Medikament_schließen_Click(sender As Object, e As EventArgs) Handles btn_Medikament_schließen.Click
        grp_Medikament.Visible = False
        DaGr_Medikamente.ClearSelection()
    End Sub

    Private Sub btn_Arzt_anzeigen_Click(sender As Object, e As EventArgs) Handles btn_Arzt_anzeigen.Click
        For x As Integer = 0 To maxAdressen
            ' The first address whose Name equals the typed text exactly is opened in
            ' frm_Adressen.
            If Adresse(x).Name = cbo_Von.Text Then
                ' frm_Adressen kehrt beim Schließen über das Flag hierher zurück.
                flag_Rücksprung_nach_Medikamente = True
                Me.Hide()
                With frm_Adressen
                    .Show()
                    .BringToFront()
                    .Datensatz_setzen(x)
                End With
                Exit Sub
            End If
        Next
        ' Reached only when no address name matches, including when the field is empty and no name
        ' is empty.
        MsgBox(cbo_Von.Text & lf2 & " ist noch nicht in Adressen gespeichert," & vbLf & "wenn gewünscht bitte aufnehmen.", MsgBoxStyle.Information, strPI)
    End Sub

    Private Sub btn_Drucke_Click(sender As Object, e As EventArgs) Handles btn_Drucke.Click
        ' Both counters start at 0 so the preview begins with the first row on page 0.
        i = 0
        page = 0
        With PD
            .DocumentName = "Medikamentenliste"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = True
        End With

        Dim PrintPreviewDialog1 As New PrintPreviewDialog
        With PrintPreviewDialog1
            .Size = New Size(PrintviewWidth, printviewHeight)
            .Text = PD.DocumentName
            .MinimumSize = New Size(375, 250)
            .Document = PD
            pr.Druckknopf(PrintPreviewDialog1, True)
            ' The preview runs PrintPage itself for all pages. Because the last page resets i and
            ' page, PD.Print starts again from the first row.
            If .ShowDialog() = DialogResult.OK Then PD.Print()
        End With
        PrintPreviewDialog1.Dispose()
    End Sub

    ''' <summary>
    ''' Eine Seite der Liste je Aufruf, in der Reihenfolge der Tabelle; Kopf ist Liste 6 in Kopf_Drucken.
    ''' </summary>
    Private Sub PD_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PD.PrintPage
        ClassProgs.Kopf_Drucken(e, 6, page, "", "")
        ClassProgs.DemoDruck(e, True, False)
        pr.Millimeter(e.Graphics)
        page += 1

        With DaGr_Medikamente
            ' "For i = i" continues at the row where the previous page stopped, because i is a
            ' field that keeps its value between PrintPage calls.
            For i = i To .RowCount - 1
                ' Seite voll: die Zeile i kommt als erste auf die nächste Seite.
                If PY > 185 Then
                    e.HasMorePages = True
                    Exit Sub
                End If
                ' The number printed in the first column is the entry index from column 0, not the
                ' position on the page.
                Dim k As Integer = CType(.Item(0, i).Value, Integer)
                With e.Graphics
                    .DrawString(CStr(k), pr.Font8, pr.FColor, PX, PY)
                    .DrawString(Medikamente(k).MediAblaufDatum.ToShortDateString, pr.Font8, pr.FColor, PX + 6, PY)
                    .DrawString(Medikamente(k).MediAufgenommenDatum.ToShortDateString, pr.Font8, pr.FColor, PX + 6, PY + 3)
                    .DrawString(Medikamente(k).MediName, pr.Font8B, pr.FColor, PX + 30, PY)
                    .DrawString(Medikamente(k).MediZweck, pr.Font8, pr.FColor, PX + 30, PY + 3)
                    .DrawString(Medikamente(k).Medi_Wirkstoff, pr.Font8, pr.FColor, PX + 30, PY + 6)
                    .DrawString(Medikamente(k).MediVon, pr.Font8, pr.FColor, PX + 130, PY)
                    .DrawString(Medikamente(k).Medifür, pr.Font8, pr.FColor, PX + 195, PY)
                    If Medikamente(k).byMedi_Verschreibungspflichtig Then .DrawString("ja", pr.Font8, pr.FColor, PX + 258, PY)
                End With
                pr.LineH(10, PY + 9.5, 277, e)
                PY += 10
            Next
        End With

        e.Graphics.DrawString(strWerbung, pr.Font8, Brushes.Black, PX, 200)
        e.HasMorePages = False
        ' Reset here so that the next run, such as the real print after the preview, starts from
        ' the first row again.
        i = 0
        page = 0
    End Sub

    Private Sub btn_schließen_Click(sender As Object, e As EventArgs) Handles btn_schließen.Click
        ' Jede Änderung ist beim Speichern/Löschen schon in die Datei geschrieben.
        grp_Medikament.Visible = False
        Me.Hide()
        With frm_Hauptmenü
            .btn_Medikamente.BackColor = Color.Gainsboro
            .Enabled = True
            .Show()
        End With
    End Sub

End Class
