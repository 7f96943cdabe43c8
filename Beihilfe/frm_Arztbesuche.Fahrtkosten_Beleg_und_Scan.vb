Partial Public Class frm_Arztbesuche
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Linksklick lädt den Besuch der Zeile, Rechtsklick filtert nach dem Inhalt der Zelle.
    ''' </summary>
    Private Sub DaGr_Besuche_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DaGr_Besuche.CellMouseClick
        If e.RowIndex = -1 Then Exit Sub
        If e.Button = MouseButtons.Right Then
            GridBesuche_Filtern(CStr(DaGr_Besuche.Item(e.ColumnIndex, e.RowIndex).Value), e.ColumnIndex)
        Else
            ' Spalte 0 ist der Index in Besuche, auch wenn die Tabelle sortiert ist.
            DS = CInt(DaGr_Besuche.Item(0, e.RowIndex).Value)
            flag_Neu = False
            Datensatz_setzen(DS)
            chk_im_Archiv.Visible = True
            btn_DatensatzLöschen.Visible = True
        End If
    End Sub

    Private Sub btn_Reset_Grid_Click(sender As Object, e As EventArgs) Handles btn_Reset_Grid.Click
        strSuchbegriff = ""
        tb_Suchen.Text = ""
        tb_Suchen.BackColor = Color.White
        tb_Suchen.Enabled = False
        ' Spalte 2 ist das Besuchsdatum, die neuesten Besuche stehen oben.
        Spalte_Grid_erwerber = 2
        Grid_Besuche_füllen()
        btn_Reset_Grid.Enabled = False
        btn_Reset_Grid.BackColor = Color.Gainsboro
        btn_Ins_Archiv_verschieben.Visible = False
    End Sub

    ''' <summary>
    ''' "alle Besuche anzeigen" nimmt die archivierten dazu; dann löscht "Auswahl ins Archiv" die
    ''' angezeigten Besuche endgültig.
    ''' </summary>
    Private Sub chk_Archiv_anzeigen_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Archiv_anzeigen.CheckedChanged
        flag_Archiv_aktiv = chk_Archiv_anzeigen.Checked
        btn_Ins_Archiv_verschieben.Visible = False
        Grid_Besuche_füllen()
    End Sub

    ''' <summary>
    ''' Der Platz des Besuchs bleibt mit leerem Datum stehen (Besuche_speichern), die Fahrtkosten
    ''' des Besuchs in der Kostenverwaltung werden mit gelöscht.
    ''' </summary>
    Private Sub btn_DatensatzLöschen_Click(sender As Object, e As EventArgs) Handles btn_DatensatzLöschen.Click
        If MsgBox("Soll der Besuch bei " & Besuche(DS).Besuchbei & " am " & Besuche(DS).Besuchsdatum.ToShortDateString & " gelöscht werden?",
                  MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, strPA) = MsgBoxResult.No Then Exit Sub
        ' Nur ein Beleg aus einem Besuch (Quelle 2) gehört zu ihm.
        If Besuche(DS).flag_Steuerrelevant AndAlso DSKosten > -1 AndAlso Kosten(DSKosten).byQuelle = 2 Then
            frm_Kosten.Kosten_default_setzen(DSKosten)
            ClassProgs.Kosten_speichern()
            DSKosten = -1
        End If
        With Besuche(DS)
            .Besuchsdatum = Nothing
            .Termin = ""
            .flag_Steuerrelevant = False
        End With
        ClassProgs.Besuche_speichern()
        ClassProgs.Besuche_einlesen()
        grp_Besuche.Visible = False
        btn_DatensatzLöschen.Visible = False
        Grid_Besuche_füllen()
    End Sub

    ''' <summary>
    ''' Jede Änderung an einem Feld des Besuchs färbt den Speichern-Knopf, nur nicht, während
    ''' Datensatz_setzen die Felder füllt.
    ''' </summary>
    Private Sub Eingabe_geändert(sender As Object, e As EventArgs) Handles cbo_Bei.TextChanged, cbo_Patient.TextChanged, tb_Bemerkung.TextChanged,
        tb_Besuchs_Datum.TextChanged, tb_Grund.TextChanged, tb_Medikamente.TextChanged, tb_Tätigkeiten.TextChanged, tb_Fahrtkosten.TextChanged,
        chk_Rechnung_erhalten.CheckedChanged, chk_abgerechnet_Beihilfe.CheckedChanged, chk_abgerechnet_Vers.CheckedChanged, chk_im_Archiv.CheckedChanged
        If flag_Datensatz_setzen Then Exit Sub
        btn_Arztbesuch_speichern.BackColor = Color.Tomato
    End Sub

    Private Sub lbl_Minute_Click(sender As Object, e As EventArgs) Handles lbl_Minute00.Click, lbl_Minute15.Click, lbl_Minute30.Click, lbl_Minute45.Click
        strMinute = CType(sender, Label).Text
        tb_Minute.Text = strMinute
        Termin_bilden()
    End Sub

    ''' <summary>
    ''' Fahrtkosten nach Verkehrsmittel aus der Adresse des Arztes: PKW = km x km-Pauschale, Taxi
    ''' und ÖPNV mit ihren Preisen. byFahrtkosten: 0 keine, 1 ÖPNV, 2 Taxi, 3 PKW. Die Gruppe ist
    ''' erst offen, wenn der Besuch gespeichert ist, DS zeigt also auf ihn.
    ''' </summary>
    Private Sub rdb_Fahrtkosten_Click(sender As Object, e As EventArgs) Handles rdb_keineFahrtkosten.Click, rdb_Öffi.Click, rdb_Taxi.Click, rdb_PKW.Click
        Dim dblFahrtkosten As Double = 0
        For i As Integer = 0 To maxAdressen
            If Adresse(i).Name = cbo_Bei.Text Then
                If rdb_PKW.Checked Then dblFahrtkosten = Adresse(i).intKM * Einstellungen.dbl_KM_Pauschale
                If rdb_Taxi.Checked Then dblFahrtkosten = Adresse(i).dblTaxi
                If rdb_Öffi.Checked Then dblFahrtkosten = Adresse(i).dblÖPNV
                Exit For
            End If
        Next
        If rdb_keineFahrtkosten.Checked Then Besuche(DS).byFahrtkosten = 0
        If rdb_Öffi.Checked Then Besuche(DS).byFahrtkosten = 1
        If rdb_Taxi.Checked Then Besuche(DS).byFahrtkosten = 2
        If rdb_PKW.Checked Then Besuche(DS).byFahrtkosten = 3
        tb_Fahrtkosten.Text = dblFahrtkosten.ToString("C")
        If dblFahrtkosten > 0 Then
            chk_Steuerrelevant.Enabled = True
            btn_Beleg_Fahrtkosten_drucken.Enabled = True
        Else
            chk_Steuerrelevant.Enabled = False
            btn_Beleg_Fahrtkosten_drucken.Enabled = False
        End If
    End Sub

    Private Sub tb_Fahrtkosten_Enter(sender As Object, e As EventArgs) Handles tb_Fahrtkosten.Enter
        With tb_Fahrtkosten
            .Text = ClassProgs.func_ohneEZeichenundTausender(.Text)
            .BackColor = Color.Yellow
            .SelectAll()
        End With
    End Sub

    Private Sub tb_Fahrtkosten_Leave(sender As Object, e As EventArgs) Handles tb_Fahrtkosten.Leave
        tb_Fahrtkosten.BackColor = Color.White
        tb_Fahrtkosten.Text = CDbl(tb_Fahrtkosten.Text).ToString("C")
    End Sub

    ''' <summary>
    ''' Angehakt: die Fahrtkosten des Besuchs werden ein Beleg der Kostenverwaltung (Quelle 2,
    ''' Beleg "Nutzer-F-Besuch"). Abgehakt: dieser Beleg wird wieder gelöscht.
    ''' </summary>
    Private Sub chk_Steuerrelevant_MouseUp(sender As Object, e As MouseEventArgs) Handles chk_Steuerrelevant.MouseUp
        If chk_Steuerrelevant.Checked Then
            ' Ein Beleg mit "|" ist frei und wird wieder belegt, sonst wird angehängt.
            Dim flag_frei As Boolean
            For i As Integer = 0 To maxKosten
                If Kosten(i).strBelegNr = "|" Then
                    flag_frei = True
                    DSKosten = i
                    Exit For
                End If
            Next
            If Not flag_frei Then
                maxKosten += 1
                DSKosten = maxKosten
            End If
            With Kosten(DSKosten)
                .byQuelle = 2
                .DS_Quelle = DS
                .BelegNr = DS
                .byFahrtkostenArt = Besuche(DS).byFahrtkosten
                Select Case .byFahrtkostenArt
                    Case 1
                        .Belegart = "ÖPNV"
                    Case 2
                        .Belegart = "Taxi"
                    Case 3
                        .Belegart = "PKW"
                End Select
                .Entfernung = CInt(Val(lbl_Entfernung.Text))
                .Rechnungsgeber = cbo_Bei.Text
                .KostenArt = "Fahrtkosten"
                .KostenGrund = "Arztbesuch bei " & cbo_Bei.Text
                .Patient = cbo_Patient.Text
                .dblKosten = CDbl(tb_Fahrtkosten.Text)
                .dblKosten_nichterstattet = .dblKosten
                .Bemerkung = ""
                .kostenScanDokument = ""
                .dtDatum = tb_Besuchs_Datum.Text
                .Jahr = .dtDatum.Year
                .Beihilfeberechtigter = strNutzer
                .strBelegNr = byNutzer_im_Programm & "-F-" & DS
                .flag_Steuerrelevant = True
                .flag_Zuzahlungsrelevant = False
                .flag_im_Archiv = False
            End With
            Besuche(DS).flag_Steuerrelevant = True
            ClassProgs.Kosten_speichern()
            ClassProgs.Besuche_speichern()
            chk_Steuerrelevant.Text = "Steuerrelevant" & vbLf & "(in die Kostenverwaltung" & vbLf & "übernehmen/löschen)" & vbLf & "Beleg " & Kosten(DSKosten).strBelegNr
            MsgBox("Der Beleg: " & Kosten(DSKosten).strBelegNr & " wurde in die ""Kostenverwaltung"" übernommen.", MsgBoxStyle.Information, strPI)
        Else
            ' Nur ein Beleg aus einem Besuch (Quelle 2) gehört zu ihm.
            If DSKosten > -1 AndAlso Kosten(DSKosten).byQuelle = 2 Then
                frm_Kosten.Kosten_default_setzen(DSKosten)
                ClassProgs.Kosten_speichern()
                DSKosten = -1
            End If
            Besuche(DS).flag_Steuerrelevant = False
            ClassProgs.Besuche_speichern()
            chk_Steuerrelevant.Text = "Steuerrelevant" & vbLf & "(in die Kostenverwaltung" & vbLf & "übernehmen/löschen)"
        End If
        Grid_Besuche_füllen()
    End Sub

    Private Sub btn_Scanverknüpfung_Click(sender As Object, e As EventArgs) Handles btn_Scanverknüpfung.Click
        ClassProgs.Scan_Info_anzeigen(0)
        With OpenFileDialog1
            .InitialDirectory = ProgVariablen.PfadScans
            .FileName = ""
            .ShowDialog()
            ' Abbrechen lässt den Dateinamen leer, die Verknüpfung bleibt dann wie sie war.
            If .FileName <> "" Then
                lbl_Scanverknüpfung.Text = .FileName
                btn_Arztbesuch_speichern.BackColor = Color.Tomato
            End If
        End With
    End Sub

    Private Sub lbl_Scanverknüpfung_Click(sender As Object, e As EventArgs) Handles lbl_Scanverknüpfung.Click
        ClassProgs.ScanDokument_anzeigen(lbl_Scanverknüpfung.Text)
    End Sub

    Private Sub lbl_Dokument_löschen_Click(sender As Object, e As EventArgs) Handles lbl_Dokument_löschen.Click
        If lbl_Scanverknüpfung.Text = "" Then Exit Sub
        Beep()
        If MsgBox("Soll die Verknüpfung gelöscht werden?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, strPA) = MsgBoxResult.Yes Then
            lbl_Scanverknüpfung.Text = ""
            btn_Arztbesuch_speichern.BackColor = Color.Tomato
        End If
    End Sub

    Private Sub cmd_Hilfe_Click(sender As Object, e As EventArgs) Handles cmd_Hilfe.Click
        Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei)
    End Sub

End Class
