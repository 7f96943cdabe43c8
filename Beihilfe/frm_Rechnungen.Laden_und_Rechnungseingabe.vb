Imports System.IO

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

#Region "Form laden und schließen"

    ''' <summary>
    ''' Die Gruppen und Tabellen stehen im Designer auf Platzhaltergrößen. Danach die Leistungsarten
    ''' der Beihilfe und die Tabelle; Patienten und Rechnungsgeber füllt das Hauptmenü beim Öffnen.
    ''' </summary>
    Private Sub frm_Rechnungen_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' die Formulargruppe der Bundesbank gehört zu den Beihilfestellen
        grp_Einreichungen.Controls.Add(grp_Beihilfe_Bundesbank)
        ' Runs after grp_Beihilfe_Bundesbank has moved into grp_Einreichungen, so that group is
        ' fitted inside its new parent too. It also runs before the explicit sizes set below,
        ' which therefore override the fitted sizes of grp_Einreichungen and the grids.
        Gruppen_einpassen(Me)
        With DaGr_Rechnungen
            ' The grid's size follows the screen dimensions, leaving a margin of 40 in width and
            ' 200 in height. Full-row selection makes a click mark the whole record.
            .Size = New Size(ScreenWidth - 40, ScreenHeight - 200)
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End With
        ClassProgs.Betragsspalten_sortieren(DaGr_Rechnungen)
        grp_Rechnungen.Location = New Point(20, 90)
        ' speichern neben löschen, neue Rechnung und Neueingabe abbrechen an einer Stelle
        btn_Rechnung_speichern.Bounds = New Rectangle(145, 22, 73, 53)
        ' btn_neueRechnung and btn_Neueingabe_abbrechen get the same bounds, so they share one
        ' place. New-record entry shows the abort button, and saving hides it and shows
        ' btn_neueRechnung again.
        btn_neueRechnung.Bounds = New Rectangle(222, 22, 73, 53)
        btn_Neueingabe_abbrechen.Bounds = btn_neueRechnung.Bounds
        btn_Datumsantrag_komplett_löschen.Size = New Size(250, 23)
        btn_Antrag_als_erstattet_setzen.Size = New Size(250, 23)
        dagr_Rechnungenauswahl.Size = New Size(430, 160)
        With grp_Einreichungen
            .Location = New Point(4, 66)
            .Size = New Size(ScreenWidth - 40, ScreenHeight - 180)
        End With
        With DaGr_Einreichungen
            .Location = New Point(6, 95)
            .Size = New Size(grp_Einreichungen.Width - 12, 250)
            ' Cells in column 1 are typed as dates and cells in column 7 as numbers, so their
            ' values are handled as such rather than as plain text.
            .Columns(1).ValueType = GetType(Date)
            .Columns(7).ValueType = GetType(Double)
        End With
        ' unter der Tabelle: die Formulare der Beihilfestelle oder der Versicherung
        grp_Versicherungen.Location = New Point(6, 350)
        ' The name test is case-insensitive and matches every grp_beihilfe… group, including the
        ' Bundesbank group added above. They all sit at the same spot as grp_Versicherungen, so
        ' they overlap under the table.
        For Each grp As Control In grp_Einreichungen.Controls
            If grp.Name.ToLower.StartsWith("grp_beihilfe") Then grp.Location = New Point(6, 350)
        Next
        lbl_Summen_nicht_ausfüllen.Top = 350
        lbl_Summen_nur_drucken.Top = 350

        ' The checkbox appears only for Beihilfebereich 4. In that case its handler runs directly,
        ' and Leistungsart_allgemein.txt is loaded only in every other case.
        chk_Berlin_Pflege_Rechnungen.Visible = (Kundendaten.Beihilfebereich = 4)
        If Kundendaten.Beihilfebereich = 4 Then
            chk_Berlin_Pflege_CheckedChanged(sender, e)
        Else
            frm_Hauptmenü.Listfeld_Leistungsart_Beihilfe_belegen("Leistungsart_allgemein.txt")
        End If

        ' The columns are set up only after the grid has been filled.
        Grid_Rechnungen_füllen()
        Spalten_Rechnungen_setzen()
    End Sub

    ''' <summary>
    ''' Jede Gruppe bekommt die Größe ihres Inhalts, innere Gruppen zuerst.
    ''' </summary>
    Private Sub Gruppen_einpassen(Behälter As Control)
        ' Only controls reached through the form or through other GroupBoxes are visited. A
        ' GroupBox inside any other kind of container keeps its designer size.
        For Each grp As Control In Behälter.Controls
            If TypeOf grp Is GroupBox Then
                ' The recursion comes first so that an inner group already has its final size when
                ' the outer group measures its Right and Bottom.
                Gruppen_einpassen(grp)
                Dim intBreite, intHöhe As Integer
                For Each c As Control In grp.Controls
                    ' Child coordinates are relative to the group, plus a margin of 6. A child at
                    ' Left 10 with Width 100 has Right 110, which needs a width of 116.
                    intBreite = Math.Max(intBreite, c.Right + 6)
                    intHöhe = Math.Max(intHöhe, c.Bottom + 6)
                Next
                If intBreite > 0 Then grp.Size = New Size(intBreite, intHöhe)
            End If
        Next
    End Sub

    Private Sub btn_schließen_Click(sender As Object, e As EventArgs) Handles btn_schließen.Click
        ' Closing follows a fixed order: remove the print handlers, leave refund mode, close the
        ' submissions panel through its own button handler, and hide the detail panel.
        Druckhandler_löschen()
        If flag_Erstattungsmodus Then Erstattungsmodus_deaktivieren()
        If grp_Einreichungen.Visible Then btn_Einreichungen_Schließen_Click(sender, e)
        grp_Rechnungen.Visible = False
        flag_neu = False
        ' All invoices are saved before the main menu's overview of applications is recomputed and
        ' refilled.
        ClassProgs.Rechnungen_speichern()
        ' die Übersicht der Anträge im Hauptmenü
        ClassProgs.mögliche_Einreichungen_prüfen()
        ClassProgs.Grid_Anträge_füllen()
        ' The form is hidden rather than closed, so this instance and its state remain for the
        ' next opening.
        Me.Hide()
        With frm_Hauptmenü
            .Show()
            .Enabled = True
            .btn_Rechnungen.BackColor = Color.LightGray
        End With
    End Sub

#End Region

#Region "Tabelle Rechnungen"

    Private Sub DaGr_Rechnungen_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DaGr_Rechnungen.CellClick
        ' Kopfzeile sortiert nur
        If e.RowIndex = -1 Then Exit Sub
        ' bei der Auswahl fürs Archiv werden Zeilen nur markiert, der Knopf führt die Auswahl aus
        If DaGr_Rechnungen.MultiSelect Then
            btn_Ins_Archiv_verschieben.Visible = True
            Exit Sub
        End If
        ' Column 0 holds the invoice's index into Rechnungen. DS is the form-wide current index
        ' that every edit, save and delete handler below reads and writes.
        DS = CInt(DaGr_Rechnungen.Item(0, e.RowIndex).Value)
        Datensatz_setzen(DS)
    End Sub

    Private Sub DaGr_Rechnungen_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DaGr_Rechnungen.CellMouseClick
        ' Only a right click on a real cell filters. Clicks on headers or on the row-header column
        ' give index -1 and are ignored.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Or e.Button <> MouseButtons.Right Then Exit Sub
        With DaGr_Rechnungen
            ' Rechtsklick: nur die Zeilen mit dem Inhalt dieser Zelle zeigen
            grp_Rechnungen.Visible = False
            ' The search term, the column's header text and the column index are kept in shared
            ' fields for the rest of the form.
            strSuchbegriff = CStr(.Item(e.ColumnIndex, e.RowIndex).Value)
            strSortierung = .Columns(e.ColumnIndex).HeaderText
            Spalte_Grid_erwerber = e.ColumnIndex
            .ClearSelection()
            ' The filter compares the text of each row with the clicked cell and hides every row
            ' that differs. For example, a right click on a biller's name leaves only that
            ' biller's invoices visible.
            For i = 0 To .RowCount - 1
                If CStr(.Item(e.ColumnIndex, i).Value) <> strSuchbegriff Then .Rows(i).Visible = False
            Next
            btn_Reset_Grid_Rechnungen.Enabled = True
            btn_Reset_Grid_Rechnungen.BackColor = Color.LightGreen
            ' "beantragt" bei der Beihilfe (10) oder der Versicherung (18): die Rechnungen eines Antrags
            If (e.ColumnIndex = 10 Or e.ColumnIndex = 18) AndAlso CDate(.Item(e.ColumnIndex, e.RowIndex).Value) <> Nothing Then
                btn_Datumsantrag_komplett_löschen.Text = "Antrag vom " & CDate(.Item(e.ColumnIndex, e.RowIndex).Value).ToShortDateString & " löschen"
                btn_Datumsantrag_komplett_löschen.Visible = True
                btn_Antrag_als_erstattet_setzen.Visible = True
            End If
        End With
    End Sub

    Private Sub DaGr_Rechnungen_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DaGr_Rechnungen.CellMouseDoubleClick
        ' Doppelklick: das gescannte Dokument der Rechnung
        If e.RowIndex = -1 Then Exit Sub
        ' Double-clicking uses the same column-0 index to open the scanned document linked to that
        ' invoice.
        ClassProgs.ScanDokument_anzeigen(Rechnungen(CInt(DaGr_Rechnungen.Item(0, e.RowIndex).Value)).ReScanLink)
    End Sub

    Private Sub btn_Reset_Grid_Rechnungen_Click(sender As Object, e As EventArgs) Handles btn_Reset_Grid_Rechnungen.Click
        GridRechnungen_Reset()
    End Sub

    Private Sub chk_Archiv_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Archiv.CheckedChanged
        ' Im Archiv löscht die Auswahl endgültig, sonst verschiebt sie ins Archiv
        flag_Archiv_aktiv = chk_Archiv.Checked
        ' The detail panel is hidden before the grid is rebuilt for the switched mode.
        grp_Rechnungen.Visible = False
        GridRechnungen_Reset()
    End Sub

    Private Sub btn_Hilfe_tabelle_Click(sender As Object, e As EventArgs) Handles btn_Hilfe_tabelle.Click
        ' This MessageBox.Show overload also shows a Help button that opens topic 12 of the
        ' program's help file.
        MessageBox.Show("Ein Mausklick in die Kopfzeile sortiert die Tabelle" & vbLf &
                        "und wählt die Spalte für ""suchen""." & lf2 &
                        "Ein Mausklick in eine Zeile zeigt die Rechnung," & vbLf &
                        "ein Doppelklick das gescannte Dokument." & lf2 &
                        "Mausklick mit der rechten Maustaste in eine Zelle" & vbLf &
                        "filtert die Tabelle nach dem Inhalt der Zelle," & vbLf &
                        "in der Spalte ""beantragt"" nach einem Antrag." & lf2 &
                        "Mit ""Tabelle Reset"" wird die Tabelle wieder hergestellt.", strPI, MessageBoxButtons.OK,
                        MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, 0, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "12")
    End Sub

    Private Sub lbl_Art_Hilfe_Click(sender As Object, e As EventArgs) Handles lbl_Art_Hilfe.Click
        Hilfe_anzeigen("53")
    End Sub

#End Region

#Region "Rechnung neu, speichern, löschen"

    Private Sub btn_NeuerDatensatz_Click(sender As Object, e As EventArgs) Handles btn_NeuerDatensatz.Click
        ' der erste freie Platz (ohne Rechnungsdatum), sonst hinter der letzten Rechnung
        For DS = 0 To maxAlleRechnungen
            If Rechnungen(DS).dtReDatum = Nothing Then Exit For
        Next
        ' The slot is reset to defaults first, and the form is then filled from it. The lines
        ' below then override the date and empty the text fields.
        Rechnung_Default_setzen(DS)
        Datensatz_setzen(DS)
        ' Mono setzt mit Text = "" die Auswahl der Listen nicht zurück
        cbo_von.SelectedIndex = -1
        cbo_Patient.SelectedIndex = -1
        ' flag_neu tells the save handler to raise maxAlleRechnungen and set the submission flags.
        ' Without saving, the slot never becomes counted.
        flag_neu = True
        grp_Rechnungen.Text = "neue Rechnung"
        dtp_Rechnungsdatum.Value = Date.Today
        tb_Behandlungsjahr.Text = ""
        tb_ReSumme.Text = ""
        btn_DatensatzLöschen.Visible = False
        btn_Neueingabe_abbrechen.Visible = True
        cbo_von.Focus()
    End Sub

    Private Sub btn_Rechnung_speichern_Click(sender As Object, e As EventArgs) Handles btn_Rechnung_speichern.Click
        ' Nothing changes when the check fails, and flag_neu stays set.
        If Not funcRechnung_prüfen() Then Exit Sub
        If flag_neu Then
            ' The maximum grows only for an appended slot, for example from 9 to 10. A reused gap
            ' below the maximum leaves it unchanged.
            If DS > maxAlleRechnungen Then maxAlleRechnungen = DS
            ' eine neue Rechnung ist bei Beihilfe und Versicherung noch einzureichen
            Rechnungen(DS).flag_Beihilfe_einreichen = Not chk_Beihilfe_nicht_erstattungsfähig.Checked
            Rechnungen(DS).flag_Vers_einreichen = Not chk_Vers_nicht_erstattungsfähig.Checked
            flag_neu = False
            btn_Neueingabe_abbrechen.Visible = False
            btn_DatensatzLöschen.Visible = True
            btn_neueRechnung.Visible = True
        End If
        Datensatz_speichern(DS)
        ' The group title shows the slot number, biller, date and patient as saved.
        grp_Rechnungen.Text = "DS: " & DS & " Rechnung von " & Rechnungen(DS).ReGeber & " vom " & Rechnungen(DS).dtReDatum.ToShortDateString & " für " & Rechnungen(DS).RePatient
    End Sub

    Private Sub btn_DatensatzLöschen_Click(sender As Object, e As EventArgs) Handles btn_DatensatzLöschen.Click
        ' DefaultButton2 makes "No" the default, so pressing Enter does not delete.
        If MsgBox("Soll diese Rechnung gelöscht werden?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, strPA) = MsgBoxResult.No Then Exit Sub
        ' der Platz bleibt, ohne Rechnungsdatum gilt er als frei
        Rechnung_Default_setzen(DS)
        ' The prescription file is named only by the slot index. btn_NeuerDatensatz can give that
        ' index to the next new invoice, so the file is removed together with the record.
        If File.Exists(ProgVariablen.PfadRezepte & "Rezept_" & DS & ".txt") Then
            Try
                File.Delete(ProgVariablen.PfadRezepte & "Rezept_" & DS & ".txt")
            Catch ex As Exception
                ' A failed file deletion only shows a message. The record has already been reset
                ' and is saved regardless.
                MsgBox("Rezept löschen nicht möglich", MsgBoxStyle.Exclamation, strPI)
            End Try
        End If
        ' The data is written and then read back in before the grid is rebuilt.
        ClassProgs.Rechnungen_speichern()
        ClassProgs.Rechnungen_einlesen()
        grp_Rechnungen.Visible = False
        GridRechnungen_Reset()
    End Sub

    Private Sub btn_Rechnungen_schließen_Click(sender As Object, e As EventArgs) Handles btn_Rechnungen_schließen.Click
        grp_Rechnungen.Visible = False
        ' Closing discards unsaved edits. After an aborted new invoice, maxAlleRechnungen stays as
        ' it was.
        flag_neu = False
        Grid_Rechnungen_füllen()
    End Sub

#End Region

#Region "Eingaben der Rechnung"

    Private Sub Textfeld_Enter(sender As Object, e As EventArgs) Handles tb_Re_Nummer.Enter, tb_Re_PatNr.Enter, tb_Re_Bemerkung.Enter, tb_Behandlungsjahr.Enter
        With CType(sender, TextBox)
            ' Yellow marks the field being edited, and Leave resets it to white. SelectAll means
            ' that typing replaces the old content.
            .BackColor = Color.Yellow
            .SelectAll()
        End With
    End Sub

    Private Sub Textfeld_Leave(sender As Object, e As EventArgs) Handles tb_Re_Nummer.Leave, tb_Re_PatNr.Leave, tb_Re_Bemerkung.Leave, tb_Behandlungsjahr.Leave, cbo_Patient.Leave, cbo_von.Leave
        CType(sender, Control).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Beträge ohne € und Tausenderpunkte bearbeiten.
    ''' </summary>
    Private Sub Betrag_Enter(sender As Object, e As EventArgs) Handles tb_ReSumme.Enter, tb_Rezept1.Enter, tb_Rezept2.Enter, tb_Rezept3.Enter, tb_Rezept4.Enter,
        tb_Rezept5.Enter, tb_Rezept6.Enter, tb_Rezept7.Enter, tb_Rezept8.Enter, tb_Rezept9.Enter, tb_Rezept10.Enter, tb_Rezept11.Enter, tb_Rezept12.Enter
        With CType(sender, TextBox)
            ' The currency text is stripped back to a plain number for editing. Leave formats it
            ' as currency again.
            .Text = ClassProgs.func_ohneEZeichenundTausender(.Text)
            .BackColor = Color.Yellow
            .SelectAll()
        End With
    End Sub

    ''' <summary>
    ''' Ziffern und Komma. Ein getippter Betrag der Beihilfe gilt als direkt eingegeben.
    ''' </summary>
    Private Sub Betrag_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tb_ReSumme.KeyPress, tb_Selbstbehalt.KeyPress,
        tb_von_Beihilfe_erstattet.KeyPress, tb_von_Vers_erstattet.KeyPress, tb_von_anderer_Seite_erstattet.KeyPress
        ' The typed character is replaced by whatever the check returns for the "Euro" mode, and
        ' only that character's first character is kept.
        e.KeyChar = CChar(ClassProgs.funcCheckEingabeKey(CStr(e.KeyChar), "Euro"))
        ' Typing in the Beihilfe field marks the amount as entered by hand.
        ' tb_von_Beihilfe_erstattet_Leave acts only when this flag is set.
        If sender Is tb_von_Beihilfe_erstattet Then Rechnungen(DS).flag_Beihilfe_direkt_eingegeben = True
        ' Coral marks the record as unsaved. Every change handler below sets it.
        btn_Rechnung_speichern.BackColor = Color.Coral
    End Sub

    Private Sub tb_Behandlungsjahr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tb_Behandlungsjahr.KeyPress
        ' The same key check runs here in digits-only mode.
        e.KeyChar = CChar(ClassProgs.funcCheckEingabeKey(CStr(e.KeyChar), "Zahlen0-9"))
    End Sub

    Private Sub tb_ReSumme_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tb_ReSumme.Validating
        ' leer bleibt erlaubt, das prüft das Speichern
        If Trim(tb_ReSumme.Text) <> "" And Not IsNumeric(tb_ReSumme.Text) Then
            MsgBox("Keine gültige Rechnungssumme", vbExclamation, strPI)
            ' Cancelling keeps the focus in the field until the text is empty or numeric.
            e.Cancel = True
        End If
    End Sub

    Private Sub tb_ReSumme_Leave(sender As Object, e As EventArgs) Handles tb_ReSumme.Leave
        tb_ReSumme.BackColor = Color.White
        If Not IsNumeric(tb_ReSumme.Text) Then Exit Sub
        ' The sum is formatted as currency and then read back with CDbl. Under a German culture,
        ' 1234,5 becomes 1.234,50 € and is stored as 1234.5.
        tb_ReSumme.Text = CDbl(tb_ReSumme.Text).ToString("C")
        With Rechnungen(DS)
            .dblReSumme = CDbl(tb_ReSumme.Text)
            ' The eligible amount is the sum minus the deductible, for example 200 − 20 = 180.
            .dblBeihilfe_erstattungsfähig = .dblReSumme - .dblBeihilfe_Selbstbehalt
            lbl_Beihilfefähig.Text = "beihilfefähig:" & vbLf & .dblBeihilfe_erstattungsfähig.ToString("C")
        End With
        ' eine Rezeptrechnung rechnet mit den Einzelsummen
        SummeRezept_addieren()
    End Sub

    Private Sub tb_von_Beihilfe_erstattet_Leave(sender As Object, e As EventArgs) Handles tb_von_Beihilfe_erstattet.Leave
        ' ein getippter Betrag bleibt, nur die Differenz wird neu gerechnet
        If Rechnungen(DS).flag_Beihilfe_direkt_eingegeben And IsNumeric(tb_von_Beihilfe_erstattet.Text) Then
            ' The calculation runs only for a numeric amount typed by hand. The field then shows
            ' the stored refund sum as currency.
            Beihilfe_erstattung_berechnen()
            tb_von_Beihilfe_erstattet.Text = Rechnungen(DS).dblBeihilfe_erst_Summe.ToString("C")
        End If
    End Sub

    Private Sub Rechnung_geändert(sender As Object, e As EventArgs) Handles tb_Re_Nummer.TextChanged, tb_Re_PatNr.TextChanged, tb_Behandlungsjahr.TextChanged,
        tb_ReSumme.TextChanged, cbo_Patient.TextChanged, dtp_Rechnungsdatum.ValueChanged, tb_Rezept1.TextChanged, tb_Rezept2.TextChanged, tb_Rezept3.TextChanged,
        tb_Rezept4.TextChanged, tb_Rezept5.TextChanged, tb_Rezept6.TextChanged, tb_Rezept7.TextChanged, tb_Rezept8.TextChanged, tb_Rezept9.TextChanged,
        tb_Rezept10.TextChanged, tb_Rezept11.TextChanged, tb_Rezept12.TextChanged
        ' Coral: nicht gespeichert
        btn_Rechnung_speichern.BackColor = Color.Coral
    End Sub

    Private Sub cbo_von_TextChanged(sender As Object, e As EventArgs) Handles cbo_von.TextChanged
        ' die Adresse des Rechnungsgebers für "anzeigen"
        For i = 0 To maxAdressen
            If Adresse(i).Name = cbo_von.Text Then
                DSAdresse = i
                Exit For
            End If
        Next
        btn_Rechnung_speichern.BackColor = Color.Coral
    End Sub

    Private Sub cbo_Click(sender As Object, e As EventArgs) Handles cbo_von.Click, cbo_Patient.Click
        With CType(sender, ComboBox)
            .BackColor = Color.Yellow
            ' The list opens only when it has entries.
            If .Items.Count > 0 Then .DroppedDown = True
        End With
    End Sub

    Private Sub cbo_Patient_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_Patient.SelectedIndexChanged
        ' Prozentsätze und Beihilfeberechtigung der Person der angezeigten Rechnung
        If Not (Created AndAlso grp_Rechnungen.Visible) Then Exit Sub
        Rechnungen(DS).RePatient = cbo_Patient.Text
        ' The percentage captions are built after the person's settings for this invoice have been
        ' loaded.
        ClassProgs.Einzel_Einstellung_Person_laden(DS)
        btn_Summe_Erst_Beihilfe_setzen.Text = Prozentsatz_Beihilfe & " % Beihilfe setzen"
        btn_Summe_Erst_Vers_setzen.Text = Prozentsatz_Vers & " % Vers setzen"
        ' The Beihilfe group is visible only when flag_Beihilfe is set and the invoice is not
        ' marked as not refundable.
        grp_Beihilfe.Visible = flag_Beihilfe And Not chk_Beihilfe_nicht_erstattungsfähig.Checked
    End Sub

    Private Sub dtp_Rechnungsdatum_Leave(sender As Object, e As EventArgs) Handles dtp_Rechnungsdatum.Leave
        ' The year is filled in only when the field is empty, so a year typed by hand is kept.
        If tb_Behandlungsjahr.Text = "" Then tb_Behandlungsjahr.Text = dtp_Rechnungsdatum.Value.Year
    End Sub

    ''' <summary>
    ''' Datensatz_speichern liest die Leistungsart aus dem Label.
    ''' </summary>
    Private Sub lst_Leistungsart_Beihilfe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lst_Leistungsart_Beihilfe.SelectedIndexChanged, lst_Leistungsart_Beihilfe.MouseUp
        ' SelectedIndex is -1 when nothing is selected, including after the list has been cleared.
        If lst_Leistungsart_Beihilfe.SelectedIndex = -1 Then Exit Sub
        ' The code is the part of the entry before the first double space. An entry "R  …" gives
        ' R.
        lbl_Leistungsart_Beihilfe.Text = Split(lst_Leistungsart_Beihilfe.Text, "  ")(0)
        Rechnungen(DS).ReTypBeihilfe = lbl_Leistungsart_Beihilfe.Text
        ' The prescription amounts are shown only for the codes R and RP.
        grp_Rezeptsummen.Visible = (lbl_Leistungsart_Beihilfe.Text = "R" Or lbl_Leistungsart_Beihilfe.Text = "RP")
        ' beihilfefähig aus der Summe oder aus den Rezepten
        tb_ReSumme_Leave(sender, e)
        btn_Rechnung_speichern.BackColor = Color.Coral
    End Sub

    Private Sub lst_Leistungsart_Vers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lst_Leistungsart_Vers.SelectedIndexChanged
        If lst_Leistungsart_Vers.SelectedIndex = -1 Then Exit Sub
        ' Only the label is set here. The record itself is not updated in this handler.
        lbl_Leistungsart_Vers.Text = Split(lst_Leistungsart_Vers.Text, "  ")(0)
        btn_Rechnung_speichern.BackColor = Color.Coral
    End Sub

#End Region

#Region "fällig, bezahlt, Scan"

    Private Sub lbl_fällig_Click(sender As Object, e As EventArgs) Handles lbl_fällig8.Click, lbl_fällig14.Click, lbl_fällig28.Click
        ' zu bezahlen 8, 14 oder 28 Tage nach dem Rechnungsdatum
        dtp_fällig_am.Value = dtp_Rechnungsdatum.Value.AddDays(Val(CType(sender, Label).Text))
        chk_fällig_am.Checked = True
    End Sub

    Private Sub fällig_bezahlt_CheckedChanged(sender As Object, e As EventArgs) Handles chk_fällig_am.CheckedChanged, chk_bezahlt.CheckedChanged,
        dtp_fällig_am.ValueChanged, dtp_bezahlt_am.ValueChanged, chk_markieren.CheckedChanged, chk_im_Archiv.CheckedChanged
        ' Termin nur für eine fällige, noch nicht bezahlte Rechnung
        btn_Outlook.Visible = chk_fällig_am.Checked And Not chk_bezahlt.Checked
        btn_Google.Visible = btn_Outlook.Visible
        btn_Rechnung_speichern.BackColor = Color.Coral
    End Sub

    Private Sub btn_Scanverknüpfung_Click(sender As Object, e As EventArgs) Handles btn_Scanverknüpfung.Click
        ClassProgs.Scan_Info_anzeigen(0)
        With OpenFileDialog1
            .InitialDirectory = ProgVariablen.PfadScans
            ' FileName is cleared first, so a cancelled dialog returns an empty name and leaves
            ' the link unchanged.
            .FileName = ""
            .ShowDialog()
            If .FileName <> "" Then
                ' The link is written into the record immediately, and the label shows the same
                ' path.
                Rechnungen(DS).ReScanLink = .FileName
                lbl_Scanverknüpfung.Text = .FileName
                btn_Rechnung_speichern.BackColor = Color.Coral
            End If
        End With
    End Sub

    Private Sub lbl_Scanverknüpfung_Click(sender As Object, e As EventArgs) Handles lbl_Scanverknüpfung.Click
        ClassProgs.ScanDokument_anzeigen(Rechnungen(DS).ReScanLink)
    End Sub

    Private Sub lbl_Dokument_löschen_Click(sender As Object, e As EventArgs) Handles lbl_Dokument_löschen.Click
        ' With no link shown, there is nothing to delete.
        If lbl_Scanverknüpfung.Text = "" Then Exit Sub
        Beep()
        If MsgBox("Soll die Verknüpfung gelöscht werden?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, strPA) = MsgBoxResult.Yes Then
            ' Datensatz_speichern löscht den Link mit dem leeren Label
            lbl_Scanverknüpfung.Text = ""
            btn_Rechnung_speichern.BackColor = Color.Coral
        End If
    End Sub

#End Region

#Region "Rezepte"

    Private Sub tb_Rezept_Leave(sender As Object, e As EventArgs) Handles tb_Rezept1.Leave, tb_Rezept2.Leave, tb_Rezept3.Leave, tb_Rezept4.Leave, tb_Rezept5.Leave,
        tb_Rezept6.Leave, tb_Rezept7.Leave, tb_Rezept8.Leave, tb_Rezept9.Leave, tb_Rezept10.Leave, tb_Rezept11.Leave, tb_Rezept12.Leave
        With CType(sender, TextBox)
            ' "tb_Rezept" has 9 characters, so Substring(9) yields the prescription number, for
            ' example 12 from tb_Rezept12. Renaming these boxes breaks this.
            Dim n As Integer = CInt(.Name.Substring(9))
            .BackColor = Color.White
            ' A non-numeric entry counts as 0 and empties the field. A numeric one is stored and
            ' shown as currency before the total is recomputed.
            If IsNumeric(.Text) Then
                Rezept_Einzelsumme(n) = CDbl(.Text)
                .Text = Rezept_Einzelsumme(n).ToString("C")
            Else
                Rezept_Einzelsumme(n) = 0
                .Text = ""
            End If
        End With
        SummeRezept_addieren()
    End Sub

    ''' <summary>
    ''' Both Click and CheckedChanged run this handler, so one click can run it twice. This does no
    ''' harm because it only copies Checked into the arrays.
    ''' </summary>
    Private Sub Rezept_Kästchen_CheckedChanged(sender As Object, e As EventArgs) Handles chk_beihilfefähig1.CheckedChanged, chk_beihilfefähig1.Click,
        chk_beihilfefähig2.CheckedChanged, chk_beihilfefähig2.Click, chk_beihilfefähig3.CheckedChanged, chk_beihilfefähig3.Click,
        chk_beihilfefähig4.CheckedChanged, chk_beihilfefähig4.Click, chk_beihilfefähig5.CheckedChanged, chk_beihilfefähig5.Click,
        chk_beihilfefähig6.CheckedChanged, chk_beihilfefähig6.Click, chk_beihilfefähig7.CheckedChanged, chk_beihilfefähig7.Click,
        chk_beihilfefähig8.CheckedChanged, chk_beihilfefähig8.Click, chk_beihilfefähig9.CheckedChanged, chk_beihilfefähig9.Click,
        chk_beihilfefähig10.CheckedChanged, chk_beihilfefähig10.Click, chk_beihilfefähig11.CheckedChanged, chk_beihilfefähig11.Click,
        chk_beihilfefähig12.CheckedChanged, chk_beihilfefähig12.Click,
        chk_RepZuzahlungbefreit1.CheckedChanged, chk_RepZuzahlungbefreit1.Click, chk_RepZuzahlungbefreit2.CheckedChanged, chk_RepZuzahlungbefreit2.Click,
        chk_RepZuzahlungbefreit3.CheckedChanged, chk_RepZuzahlungbefreit3.Click, chk_RepZuzahlungbefreit4.CheckedChanged, chk_RepZuzahlungbefreit4.Click,
        chk_RepZuzahlungbefreit5.CheckedChanged, chk_RepZuzahlungbefreit5.Click, chk_RepZuzahlungbefreit6.CheckedChanged, chk_RepZuzahlungbefreit6.Click,
        chk_RepZuzahlungbefreit7.CheckedChanged, chk_RepZuzahlungbefreit7.Click, chk_repZuzahlungbefreit8.CheckedChanged, chk_repZuzahlungbefreit8.Click,
        chk_repZuzahlungbefreit9.CheckedChanged, chk_repZuzahlungbefreit9.Click, chk_repZuzahlungbefreit10.CheckedChanged, chk_repZuzahlungbefreit10.Click,
        chk_repZuzahlungbefreit11.CheckedChanged, chk_repZuzahlungbefreit11.Click, chk_repZuzahlungbefreit12.CheckedChanged, chk_repZuzahlungbefreit12.Click
        ' nur für die angezeigte Rechnung (nicht beim Aufbau der Form); die Nummer des Rezepts
        ' steht am Ende des Namens
        If Not (Created AndAlso grp_Rechnungen.Visible) Then Exit Sub
        With CType(sender, CheckBox)
            ' "chk_beihilfefähig" has 17 characters and "chk_RepZuzahlungbefreit" has 23, so each
            ' Substring yields the prescription number. The else branch covers both the chk_Rep…
            ' and chk_rep… spellings.
            If .Name.StartsWith("chk_beihilfefähig") Then
                Rezept_beihilfefähig(CInt(.Name.Substring(17))) = .Checked
            Else
                Rezept_Zuzahlungbefreit(CInt(.Name.Substring(23))) = .Checked
            End If
        End With
        SummeRezept_addieren()
        btn_Rechnung_speichern.BackColor = Color.Coral
    End Sub

    Private Sub lbl_Rezeptinformation_Click(sender As Object, e As EventArgs) Handles lbl_Rezeptinformation.Click, lbl_Rezeptinformation_Anzeige.Click
        ' A click on either label toggles the information display.
        lbl_Rezeptinformation_Anzeige.Visible = Not lbl_Rezeptinformation_Anzeige.Visible
    End Sub

#End Region

End Class
