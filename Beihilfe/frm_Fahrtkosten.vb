''' <summary>
''' Turns the invoice selected in frm_Rechnungen (index DS) into a travel-cost or invoice entry in
''' the shared Kosten array, then saves the array and returns to the invoice form. Clicking any of
''' the three mode buttons or the transfer button runs the same handler. It first checks the
''' invoice, then picks a Kosten slot (DSKosten) and fills it with fares or distance from the
''' Adresse entry whose name matches the "from" box. It computes the amount for the chosen mode,
''' saves, and marks the invoice as transferred. Closing re-enables the invoice group and only hides
''' this form.
''' </summary>
Public Class frm_Fahrtkosten
    Private Sub btn_schließen_Click(sender As System.Object, e As System.EventArgs) Handles btn_schließen.Click
        frm_Rechnungen.grp_Rechnungen.Enabled = True
        Me.Hide()
    End Sub

    Private Sub frm_Fahrtkosten_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Position and size are fixed in code, so the designer layout is overridden whenever Load
        ' runs.
        Me.Top = 200
        Me.Left = 640
        Me.Width = 400
        Me.Height = 350
    End Sub

    Private Sub btn_zur_Verwaltung_Click_1(sender As Object, e As EventArgs) Handles btn_zur_Verwaltung.Click, rdb_ÖPNV.Click, rdb_PKW.Click, rdb_Taxi.Click
        Dim flag_Eintrag_vorhanden As Boolean
        Dim intC As Integer
        Dim flag_Rechnung_ok As Boolean = frm_Rechnungen.funcRechnung_prüfen
        If flag_Rechnung_ok = False Then Exit Sub

        ' A strBelegNr of "|" marks a freed slot, and the first one is reused. If none is found,
        ' the loop leaves intC at maxKosten + 1, which becomes the new last index: with maxKosten
        ' 4, intC ends at 5 and maxKosten becomes 5.
        For intC = 0 To maxKosten Step 1
            If Kosten(intC).strBelegNr = "|" Then
                flag_Eintrag_vorhanden = True
                DSKosten = intC
                Exit For
            End If
        Next
        If flag_Eintrag_vorhanden = False Then
            maxKosten = maxKosten + 1
            DSKosten = intC
            ' Ein neuer Platz ist leer wie ein freigegebener (Texte "" statt Nothing, wie aus der Datei gelesen).
            frm_Kosten.Kosten_default_setzen(DSKosten)

        End If

        DSKosten = intC

        ' Fares and distance are copied only for the first address whose name equals the "from"
        ' text; with no match the slot keeps its previous or default values.
        If rdb_PKW.Checked = True Or rdb_Taxi.Checked = True Or rdb_ÖPNV.Checked = True Then
            For intA = 0 To maxAdressen Step 1
                If Adresse(intA).Name = frm_Rechnungen.cbo_von.Text Then
                    With Kosten(DSKosten)
                        .strBelegNr = byNutzer_im_Programm & "-F-" & DS
                        .KostenArt = "Fahrtkosten"
                        .dblFK_Taxi = Adresse(intA).dblTaxi
                        .dblFK_ÖPNV = Adresse(intA).dblÖPNV
                        .Entfernung = Adresse(intA).intKM
                    End With
                    Exit For
                End If
            Next
        End If

        If DSKosten > -1 Then
            If flag_Rechnung_ok = True Then
                With Kosten(DSKosten)
                    .BelegNr = DS ' enthält Nr des ausgewählten Eintrags, ggf. für Löschvorgang
                    .byQuelle = 1
                    .DS_Quelle = DS

                    .Beihilfeberechtigter = strNutzer
                    .Rechnungsgeber = Rechnungen(DS).ReGeber
                    ' The mode codes are 1 for ÖPNV, 2 for taxi and 3 for car. The non-reimbursed
                    ' amount starts equal to the full cost.
                    If rdb_ÖPNV.Checked = True Then
                        .byFahrtkostenArt = 1
                        .Belegart = "ÖPNV"
                        .dblKosten = .dblFK_ÖPNV
                        .dblKosten_nichterstattet = .dblKosten
                    Else
                        If rdb_PKW.Checked = True Then
                            .byFahrtkostenArt = 3
                            .Belegart = "PKW"
                            ' A car trip costs the per-km allowance times the stored distance, so
                            ' 0.30 per km over 25 km gives 7.50.
                            .dblKosten = Einstellungen.dbl_KM_Pauschale * .Entfernung
                            .dblKosten_nichterstattet = .dblKosten
                        Else
                            If rdb_Taxi.Checked = True Then
                                .byFahrtkostenArt = 2
                                .Belegart = "Taxi"
                                .dblKosten = .dblFK_Taxi
                                .dblKosten_nichterstattet = .dblKosten
                            Else
                                ' eig. so auch unnötig, da die If nach Anklicken der RadioButtons aufgerufen wird. Sind die Angaben ohne RadioButton, kann es also nur eine Rechnung sein.
                                ' Rechnung einsetzen

                                .strBelegNr = byNutzer_im_Programm & "-R-" & DS
                                .Belegart = Rechnungen(DS).ReTypBeihilfe
                                ' The total text is converted implicitly to Double, so text that
                                ' is not a number raises an exception here.
                                .dblKosten = frm_Rechnungen.tb_ReSumme.Text
                                .dblKosten_nichterstattet = Rechnungen(DS).dblDifferenz_Summe

                            End If
                        End If
                    End If
                    .kostenScanDokument = frm_Rechnungen.lbl_Scanverknüpfung.Text
                    ' The "...\" prefix in the scan link is swapped for the configured scan folder
                    ' only when one is set.
                    If ProgVariablen.PfadScans <> "" Then .kostenScanDokument = .kostenScanDokument.Replace("...\", ProgVariablen.PfadScans)
                    If frm_Rechnungen.cbo_Patient.Text = "Antragsteller" Then
                        .Patient = Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname
                    Else
                        If frm_Rechnungen.cbo_Patient.Text = "Ehefrau" Then
                            .Patient = Kundendaten.Ehegatte_Name & ", " & Kundendaten.Ehegatte_Vorname
                        Else
                            .Patient = frm_Rechnungen.cbo_Patient.Text
                        End If
                    End If


                    ' The date comes from the picker's text, and Jahr is derived from it.
                    .dtDatum = frm_Rechnungen.dtp_Rechnungsdatum.Text         ' Belegdatum 
                    .Jahr = .dtDatum.Year
                    .dblBeihilfe_erstattet = Rechnungen(DS).dblBeihilfe_erst_Summe
                    .dblVers_erstattet = Rechnungen(DS).dblVers_erst_Summe
                    ' Saving happens after every field is set, so the receipt number in the
                    ' message is the stored one.
                    ClassProgs.Kosten_speichern()

                    MsgBox("Das Dokument wurde mit Beleg Nr. " & vbLf &
                           Kosten(DSKosten).strBelegNr & Chr(10) & "in die ""Kostenverwaltung"" übernommen." & lf2 & "Bitte eventuell noch weiter bearbeiten.", MsgBoxStyle.Information, strPI)

                    Rechnungen(DS).flag_inKosten = True
                    With frm_Rechnungen.btn_zur_Verwaltung
                        .Image = My.Resources.löschen48
                        .Text = "Beleg " & vbLf & Kosten(intC).strBelegNr & vbLf & " aus der Verwaltung löschen"
                        .BackColor = Color.LightSalmon
                    End With

                End With
                ' Reuses the close handler so the invoice group on frm_Rechnungen is enabled
                ' again.
                btn_schließen.PerformClick()
            End If
        End If

    End Sub

End Class
