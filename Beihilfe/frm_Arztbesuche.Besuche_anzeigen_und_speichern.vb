' Shows, edits and stores the doctor visits held in the Besuche array, and keeps a linked
' travel-cost record in Kosten in step with a visit. Grid_Besuche_füllen lists the visits that
' pass the archive and planned-visit filters. Datensatz_setzen copies one visit into the edit
' controls, and the save handler writes the controls back into a reused or appended slot, persists
' through ClassProgs and refills the grid. The form-level DS names the visit being edited,
' flag_Neu marks an unsaved new entry, and Besuch_Neueingabe holds the values a new entry starts
' from. Focus handlers paint fields yellow, and cbo_Bei_Leave reads that colour to tell whether
' the field was really entered.
Partial Public Class frm_Arztbesuche
    Inherits System.Windows.Forms.Form

    Public Sub Grid_Besuche_füllen()
        ' Nothing is listed while maxAdressen is negative, even if visits exist.
        If maxAdressen < 0 Then Exit Sub
        With DaGr_Besuche
            .Rows.Clear()
            ' The grid stays hidden while rows are added and is shown again at the end; DoEvents
            ' lets the hidden state paint first.
            .Visible = False
            System.Windows.Forms.Application.DoEvents()
            ' FKosten and iZ sum the travel costs and count only the rows actually added, so the
            ' labels at the end match the filtered list.
            FKosten = 0
            Dim Termine, OK, flag_anzeigen As Boolean
            Dim DS As Integer
            Dim iZ As Integer
            For DS = 0 To maxBesuche
                flag_anzeigen = False
                With Besuche(DS)
                    ' Termine turns true if any visit in the array has a time, shown or not; below
                    ' it decides whether the time column is visible.
                    If .Termin <> "" Then
                        Termine = True
                    End If
                    ' Slots whose Besuchsdatum is Nothing are free and are skipped; the save
                    ' handler reuses the first such slot.
                    If .Besuchsdatum <> Nothing Then
                        If .BefundScan <> Nothing Then
                            OK = True
                        Else
                            OK = False
                        End If

                        ' Filter order matters: non-archived visits are shown, archived ones only
                        ' with the archive box, and the planned-visits box then removes anything
                        ' at or before the current moment, overriding both.
                        If Not .flag_Archiv Then
                            flag_anzeigen = True
                        End If
                        If chk_Archiv_anzeigen.Checked = True And .flag_Archiv Then
                            flag_anzeigen = True
                        End If
                        'wenn chk_geplante_Besuche.Checked, dann nur zukünftige Besuche anzeigen
                        If chk_geplante_Besuche.Checked AndAlso .Besuchsdatum <= Date.Now Then
                            flag_anzeigen = False
                        End If

                        If flag_anzeigen Then
                            ' Column 0 keeps the array index so rows can be mapped back after
                            ' sorting; column 1 takes four characters from index 6 of the date
                            ' text, which in a day.month.year rendering is the year.
                            DaGr_Besuche.Rows.Add(DS, .Besuchsdatum.Date.ToString.Substring(6, 4), .Besuchsdatum, .Termin, .Besuchbei, .BesuchPatient, .Besuchsgrund, .BesuchArbeit, .BesuchMedikamente, .dblFahrtkosten, .flag_Steuerrelevant, OK, .flag_Archiv, .flag_abgerechnet_Vers, .flag_abgerechnet_Beihilfe, .flag_Rechnung_erhalten, .BesuchBemerkung, .Besuch_DS_Adresse)
                            iZ += 1
                            FKosten += .dblFahrtkosten
                        End If
                    End If
                End With
            Next

            'die Zukunftsdaten einfärben
            With DaGr_Besuche
                For Zeile = 0 To .RowCount - 1
                    ' The array index comes from column 0, not from Zeile, because row order need
                    ' not match array order.
                    DS = .Rows(Zeile).Cells(0).Value
                    ' Both sides are cut to the date without time, so a visit later today counts
                    ' as well as any future day; a visit today at 08:00 checked at 15:00 is still
                    ' coloured red.
                    If CDate(Besuche(DS).Besuchsdatum.ToShortDateString) >= Date.Now.ToShortDateString Then
                        .Rows(Zeile).Cells("xdatum").Style.ForeColor = Color.Red
                    End If
                Next
            End With
            If Termine = False Then
                .Columns("xtermin").Visible = False
            Else
                .Columns("xtermin").Visible = True
            End If

            ' Sorts descending by the column index in Spalte_Grid_erwerber; the close handler sets
            ' it to 2, the visit date column.
            ClassProgs.Grid_sortieren(DaGr_Besuche, Spalte_Grid_erwerber, System.ComponentModel.ListSortDirection.Descending)
            .ClearSelection()
            .Visible = True
            lbl_Fahrtkosten.Text = "Fahrtkosten: " & FKosten.ToString("N2") & " €"
            lbl_Besuche.Text = "angezeigte Besuche: " & iZ
            System.Windows.Forms.Application.DoEvents()
        End With
    End Sub
    ''' <summary>
    ''' Finds the Kosten slot linked to the form's DS field and stores it in DSKosten. The first
    ''' pass wants a live record (strBelegNr not "|") with byQuelle 2 and DS_Quelle equal to DS, and
    ''' also enables the checkbox; only if none matches does the second pass compare the number
    ''' after the first four characters of strBelegNr, e.g. "1-F-7" gives 7. If neither pass
    ''' matches, DSKosten keeps its earlier value.
    ''' </summary>
    Private Sub DSKosten_feststellen()
        Dim gefunden As Boolean
        For iZ = 0 To maxKosten
            If Kosten(iZ).strBelegNr <> "|" AndAlso Kosten(iZ).byQuelle = 2 AndAlso Kosten(iZ).DS_Quelle = DS Then
                gefunden = True
                DSKosten = iZ
                chk_Steuerrelevant.Text = "Steuerrelevant" & vbLf & "(in die Kostenverwaltung" & vbLf & "übernehmen/löschen)" & vbLf & "Beleg " & Kosten(iZ).strBelegNr
                chk_Steuerrelevant.Enabled = True
                Exit For
            End If
        Next
        If gefunden = False Then
            For iz = 0 To maxKosten
                ' Length is checked before Substring(4), and Val reads leading digits only, so a
                ' tail of "7x" counts as 7.
                If Kosten(iz).strBelegNr <> "|" AndAlso Kosten(iz).strBelegNr <> "" AndAlso Kosten(iz).strBelegNr.Length >= 4 AndAlso Val(Kosten(iz).strBelegNr.Substring(4)) = DS Then
                    DSKosten = iz
                    chk_Steuerrelevant.Text = "Steuerrelevant" & vbLf & "(in die Kostenverwaltung" & vbLf & "übernehmen/löschen)" & vbLf & "Beleg " & Kosten(iz).strBelegNr
                    Exit Sub
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Fills the edit group from Besuche(DS). The parameter DS shadows the form field, while
    ''' DSKosten_feststellen reads the field, so callers set the field to the same index first.
    ''' </summary>
    Public Sub Datensatz_setzen(ByVal DS As Integer)
        flag_Datensatz_setzen = True
        grp_Besuche.Text = "DS: " & DS & " Arztbesuch bei " & Besuche(DS).Besuchbei & " am " & Besuche(DS).Besuchsdatum.ToShortDateString & " von " & Besuche(DS).BesuchPatient
        grp_Besuche.Visible = True

        ' For a tax-relevant visit the linked cost record is looked up and its receipt number
        ' shown in the checkbox text; otherwise the plain text is used.
        If Besuche(DS).flag_Steuerrelevant = True Then
            DSKosten_feststellen()
        Else
            chk_Steuerrelevant.Text = "Steuerrelevant" & vbLf & "(in die Kostenverwaltung" & vbLf & "übernehmen/löschen)"
            chk_Steuerrelevant.Enabled = True
        End If

        With Besuche(DS)
            tb_Fachrichtung.Text = Besuche(DS).Fachrichtung_Arzt
            cbo_Bei.Text = .Besuchbei

            lbl_Entfernung_setzen()

            lbl_Scanverknüpfung.Text = .BefundScan
            ' The path is shortened only when both strings are non-empty and the path contains the
            ' scan folder.
            If .BefundScan <> "" And ProgVariablen.PfadScans <> "" Then
                If .BefundScan.Contains(ProgVariablen.PfadScans) Then
                    lbl_Scanverknüpfung.Text = .BefundScan.Replace(ProgVariablen.PfadScans, "...\")
                End If
            End If

            cbo_Patient.Text = .BesuchPatient
            tb_Grund.Text = .Besuchsgrund
            tb_Besuchs_Datum.Text = .Besuchsdatum

            tb_Tätigkeiten.Text = .BesuchArbeit
            tb_Medikamente.Text = .BesuchMedikamente
            tb_Bemerkung.Text = .BesuchBemerkung
            chk_Steuerrelevant.Checked = .flag_Steuerrelevant
            chk_im_Archiv.Checked = .flag_Archiv
            chk_abgerechnet_Beihilfe.Checked = .flag_abgerechnet_Beihilfe
            chk_abgerechnet_Vers.Checked = .flag_abgerechnet_Vers
            chk_Rechnung_erhalten.Checked = .flag_Rechnung_erhalten

            ' byFahrtkosten 0 to 3 selects none, public transport, taxi or car; any other value
            ' leaves the radio buttons as they were.
            If .byFahrtkosten = 0 Then rdb_keineFahrtkosten.Checked = True
            If .byFahrtkosten = 1 Then rdb_Öffi.Checked = True
            If .byFahrtkosten = 2 Then rdb_Taxi.Checked = True
            If .byFahrtkosten = 3 Then rdb_PKW.Checked = True
            tb_Fahrtkosten.Text = .dblFahrtkosten.ToString("C")


            ' This overrides the enabling done above: with zero travel costs the tax box and the
            ' receipt print button stay disabled.
            If .dblFahrtkosten > 0 Then
                chk_Steuerrelevant.Enabled = True
                btn_Beleg_Fahrtkosten_drucken.Enabled = True
            Else
                chk_Steuerrelevant.Enabled = False
                btn_Beleg_Fahrtkosten_drucken.Enabled = False
            End If
            If .Termin <> "" Then
                btn_Termin_löschen.Visible = True
                grp_Termin.Visible = True
                grp_Minute.Visible = True
                grp_Termin.Text = "Termin: " & .Termin
                ' Termin is held as hour:minute, e.g. "14:30" gives strStunde "14" and strMinute
                ' "30"; a value without a colon would make Termin(1) throw.
                Dim Termin() As String = Split(.Termin, ":")
                tb_Minute.Text = Termin(1)
                ' The stored time is the one Outlook, the hour buttons and the save use.
                strUhrzeitTermin = .Termin
                strStunde = Termin(0)
                strMinute = Termin(1)

            Else
                btn_Termin_löschen.Visible = False
                grp_Termin.Visible = False
                grp_Minute.Visible = False
                .Termin = ""
                tb_Minute.Text = ""
                strUhrzeitTermin = ""
                strStunde = ""
                strMinute = ""
                grp_Termin.Text = "Termin wählen"
            End If
        End With
        ' The shown visit becomes the template from which btn_NeuerDatensatz_Click pre-fills a new
        ' entry.
        Besuch_Neueingabe = Besuche(DS)
        btn_Outlook.Visible = False
        btn_GoogleCalendar.Visible = False
        If IsDate(Besuche(DS).Besuchsdatum) = True And Besuche(DS).Termin <> "" Then
            btn_Outlook.Visible = True
            btn_GoogleCalendar.Visible = True
        End If

        ' Gainsboro marks freshly loaded data; a save turns the button PeachPuff and a new entry
        ' turns it Tomato.
        btn_Arztbesuch_speichern.BackColor = Color.Gainsboro
        flag_Datensatz_setzen = False

    End Sub

    ''' <summary>
    ''' Hides the edit group; for an existing visit it resets the template to that visit and refills
    ''' the grid sorted by date, while an abandoned new entry leaves the grid as it was.
    ''' </summary>
    Private Sub btn_Arztbesuche_schließen_Click(sender As Object, e As EventArgs) Handles btn_Arztbesuche_schließen.Click
        grp_Besuche.Visible = False
        If flag_Neu = False Then
            Besuch_Neueingabe = Besuche(DS)
            Spalte_Grid_erwerber = 2
            Grid_Besuche_füllen()
        End If
        flag_Neu = False
    End Sub

    ''' <summary>
    ''' Writes the controls into Besuche(DS) and persists them. A new entry first needs a date, a
    ''' doctor and a patient plus a confirmation, then takes the first free slot or a new one at the
    ''' end.
    ''' </summary>
    Private Sub btn_Artzbesuch_speichern_Click(sender As Object, e As EventArgs) Handles btn_Arztbesuch_speichern.Click
        If Not IsDate(tb_Besuchs_Datum.Text) Then
            MsgBox("Bitte ein gültiges Datum eingeben", MsgBoxStyle.Exclamation, strPI)
            tb_Besuchs_Datum.Focus()
            Exit Sub
        End If
        If flag_Neu = True Then
            If Trim(cbo_Bei.Text) = "" Or Trim(cbo_Patient.Text) = "" Then
                MsgBox("Ein Name und Patient muss angegeben werden", MsgBoxStyle.Exclamation, strPI)
                cbo_Bei.BackColor = Color.Yellow
                cbo_Bei.Focus()
                Exit Sub
            End If
            If MsgBox("Soll der Besuch bei " & cbo_Bei.Text & " neu aufgenommen werden?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, strPA) = MsgBoxResult.No Then
                grp_Besuche.Visible = False
                chk_im_Archiv.Visible = True

                System.Windows.Forms.Application.DoEvents()
                Exit Sub
            End If
            Dim lü As Boolean
            ' The loop variable is the form field DS, so after a hit DS already names the free
            ' slot; without a hit the array grows by one.
            For DS = 0 To maxBesuche
                If Besuche(DS).Besuchsdatum = Nothing Then
                    lü = True
                    Exit For
                End If
            Next
            If lü = False Then
                maxBesuche += 1
                DS = maxBesuche
            End If
            If strUhrzeitTermin <> "" Then
                btn_Outlook.Visible = True
                btn_GoogleCalendar.Visible = True
            End If
        End If
        grp_Fahrtkosten.Enabled = True
        Beep()
        ' The calendar buttons and the time group are shown after every save, whether or not a
        ' time exists.
        btn_Outlook.Visible = True
        btn_GoogleCalendar.Visible = True
        grp_Termin.Visible = True
        grp_Termin.Text = "Termin: " & strUhrzeitTermin

        chk_im_Archiv.Visible = True
        With Besuche(DS)
            .Fachrichtung_Arzt = tb_Fachrichtung.Text
            ' Only a new entry takes the address link from the template, where cbo_Bei_Leave
            ' stored it; an existing visit already holds its own.
            If flag_Neu Then .Besuch_DS_Adresse = Besuch_Neueingabe.Besuch_DS_Adresse
            .Besuchsdatum = tb_Besuchs_Datum.Text
            .Besuchbei = cbo_Bei.Text
            .BesuchPatient = cbo_Patient.Text
            .Besuchsgrund = tb_Grund.Text
            .BesuchArbeit = tb_Tätigkeiten.Text

            .BesuchMedikamente = tb_Medikamente.Text
            .BesuchBemerkung = tb_Bemerkung.Text
            ' The label may hold the shortened "...\" form set in Datensatz_setzen, which is
            ' expanded back to the scan folder before it is stored here.
            .BefundScan = lbl_Scanverknüpfung.Text
            If ProgVariablen.PfadScans <> "" Then .BefundScan = .BefundScan.Replace("...\", ProgVariablen.PfadScans)

            ' The text has the currency form written by ToString("C") and is converted to a number
            ' by the assignment.
            .dblFahrtkosten = tb_Fahrtkosten.Text
            .flag_Steuerrelevant = chk_Steuerrelevant.Checked
            .flag_Archiv = chk_im_Archiv.Checked
            .flag_abgerechnet_Beihilfe = chk_abgerechnet_Beihilfe.Checked
            .flag_abgerechnet_Vers = chk_abgerechnet_Vers.Checked
            .flag_Rechnung_erhalten = chk_Rechnung_erhalten.Checked


            If rdb_keineFahrtkosten.Checked = True Then .byFahrtkosten = 0
            If rdb_Öffi.Checked = True Then .byFahrtkosten = 1
            If rdb_Taxi.Checked = True Then .byFahrtkosten = 2
            If rdb_PKW.Checked = True Then .byFahrtkosten = 3

            ' strUhrzeitTermin is the only source of the time; an empty value clears any earlier
            ' time.
            .Termin = strUhrzeitTermin

            If .Termin <> "" Then
                btn_Outlook.Visible = True
                btn_GoogleCalendar.Visible = True
            End If

            If .dblFahrtkosten > 0 Then
                chk_Steuerrelevant.Enabled = True
                btn_Beleg_Fahrtkosten_drucken.Enabled = True
            Else
                chk_Steuerrelevant.Enabled = False
                btn_Beleg_Fahrtkosten_drucken.Enabled = False
            End If
            ' The visit is saved before the cost block, so it is stored even when no linked cost
            ' record exists.
            ClassProgs.Besuche_speichern()

            ' The linked cost record (source 2, this visit as DS_Quelle) is rewritten with the visit.
            ' BelegNr is no proof: an own receipt in slot n also carries n, and frm_Kosten sets it to
            ' the slot on save. Otherwise the visit is saved and the cost records stay untouched.
            If DSKosten > -1 AndAlso Kosten(DSKosten).byQuelle = 2 AndAlso Kosten(DSKosten).DS_Quelle = DS Then
                With Kosten(DSKosten)
                    .DS_Quelle = DS
                    .BelegNr = DS
                    .Rechnungsgeber = cbo_Bei.Text
                    .KostenArt = "Fahrtkosten"
                    .KostenGrund = "Arztbesuch bei " & cbo_Bei.Text
                    .Patient = cbo_Patient.Text

                    ' Both cost amounts get the full travel cost, so none of it counts as
                    ' reimbursed.
                    .dblKosten = CDbl(tb_Fahrtkosten.Text)
                    .dblKosten_nichterstattet = .dblKosten
                    .Bemerkung = ""
                    .dtDatum = tb_Besuchs_Datum.Text
                    .Jahr = .dtDatum.Year
                    .Beihilfeberechtigter = strNutzer
                    ' The receipt number joins the user number, "-F-" and the slot, e.g. user 1
                    ' and slot 7 give "1-F-7"; with a one-character user number this is the form
                    ' the second pass of DSKosten_feststellen reads from index 4.
                    .strBelegNr = byNutzer_im_Programm & "-F-" & DS
                    .flag_Steuerrelevant = chk_Steuerrelevant.Checked
                    ClassProgs.Kosten_speichern()
                End With
            End If
        End With
        ' The grid is refilled before flag_Neu is cleared, and the group title then shows the slot
        ' now used.
        Grid_Besuche_füllen()
        flag_Neu = False
        grp_Besuche.Text = "DS: " & DS & "   Arztbesuch bei " & Besuche(DS).Besuchbei & " am " & Besuche(DS).Besuchsdatum & " von " & Besuche(DS).BesuchPatient
        System.Windows.Forms.Application.DoEvents()
        btn_Arztbesuch_speichern.BackColor = Color.PeachPuff
    End Sub

    Private Sub tb_Datum_Enter(sender As Object, e As EventArgs) Handles tb_Besuchs_Datum.Enter
        tb_Besuchs_Datum.BackColor = Color.Yellow
    End Sub
    Private Sub tb_Datum_Leave(sender As Object, e As EventArgs) Handles tb_Besuchs_Datum.Leave
        tb_Besuchs_Datum.BackColor = Color.White
    End Sub

    Private Sub tb_Datum_MouseUp(sender As Object, e As MouseEventArgs) Handles tb_Besuchs_Datum.MouseUp
        tb_Besuchs_Datum.BackColor = Color.Yellow
    End Sub
    ''' <summary>
    ''' Copies the picked day into the date box. A later day keeps the time group open; today or
    ''' earlier hides the calendar buttons and the time group and drops the pending time.
    ''' </summary>
    Private Sub monthcalender1_datachanged(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        tb_Besuchs_Datum.Text = e.Start
        If e.Start > Date.Today Then
            Beep()

            grp_Termin.Visible = True
            grp_Termin.Text = "Termin: " & strUhrzeitTermin
        Else

            btn_Outlook.Visible = False
            btn_GoogleCalendar.Visible = False

            grp_Termin.Visible = False
            ' Choosing today or an earlier day clears the stored Termin of an opened visit at
            ' once, not only on save.
            If Not flag_Neu Then Besuche(DS).Termin = ""
            strUhrzeitTermin = ""
            grp_Termin.Text = "Termin wählen"
        End If

    End Sub


    ''' <summary>
    ''' The yellow set here and on Enter is what cbo_Bei_Leave checks before offering to add an
    ''' unknown name.
    ''' </summary>
    Private Sub cbo_Bei_click(sender As Object, e As EventArgs) Handles cbo_Bei.Click
        With cbo_Bei
            .BackColor = Color.Yellow
            If .Items.Count > 0 Then .DroppedDown = True
        End With
    End Sub

    Private Sub cbo_Bei_Enter(sender As Object, e As EventArgs) Handles cbo_Bei.Enter
        cbo_Bei.BackColor = Color.Yellow

    End Sub
    ''' <summary>
    ''' Links the visit to the address whose Name equals the text. The link is first set to "-",
    ''' then replaced by the index of the first matching address, on the template for a new entry or
    ''' on Besuche(DS) otherwise, and the doctor's specialty is copied along.
    ''' </summary>
    Private Sub cbo_Bei_Leave(sender As Object, e As EventArgs) Handles cbo_Bei.Leave
        With cbo_Bei
            Dim alt As String = .Text
            If flag_Neu Then Besuch_Neueingabe.Besuch_DS_Adresse = "-" Else Besuche(DS).Besuch_DS_Adresse = "-"
            Dim ok As Boolean
            For Ds1 As Integer = 0 To maxAdressen
                If Adresse(Ds1).Name = .Text Then
                    ok = True
                    If flag_Neu Then
                        Besuch_Neueingabe.Besuch_DS_Adresse = Ds1
                        Besuch_Neueingabe.Fachrichtung_Arzt = Adresse(Ds1).Fachrichtung
                    Else
                        Besuche(DS).Besuch_DS_Adresse = Ds1
                        Besuche(DS).Fachrichtung_Arzt = Adresse(Ds1).Fachrichtung
                    End If
                    Exit For
                End If
            Next
            Dim dsAdresse As Integer

            ' An unknown non-empty name is offered for the address list only when the box was
            ' entered (yellow); the first slot whose Name is "|" is reused, otherwise maxAdressen
            ' grows by one.
            If ok = False And .BackColor = Color.Yellow And .Text <> "" Then
                Beep()
                If MsgBox(.Text & " ist noch nicht in den Adressen vorhanden" & vbLf & "Soll " & .Text & " aufgenommen werden?" _
                          & lf2 & "Wenn ""JA"", dann bitte später die Detailangaben eingeben", MsgBoxStyle.YesNo + MsgBoxStyle.Question, strPA) = MsgBoxResult.Yes Then

                    For pds = 0 To maxAdressen
                        If Adresse(pds).Name = "|" Then
                            ok = True
                            dsAdresse = pds
                            Exit For
                        End If
                    Next
                    If ok = False Then
                        maxAdressen += 1
                        dsAdresse = maxAdressen
                    End If
                    Adresse(dsAdresse).Name = alt
                    ClassProgs.Adressen_speichern()
                    ' The added name goes into the dropdown; the visit link stays "-" until the
                    ' field is left again and the name is found.
                    .Items.Add(alt)
                End If
            Else
                ' For a known name, the highest-index visit to the same doctor that has a date
                ' supplies the distance, transport mode and travel cost as defaults; index order,
                ' not date order, picks that visit.
                For dsBesuch As Integer = maxBesuche To 0 Step -1
                    With Besuche(dsBesuch)
                        If .Besuchsdatum <> Nothing And .Besuchbei = cbo_Bei.Text Then
                            lbl_Entfernung_setzen()
                            If .byFahrtkosten = 1 Then rdb_Öffi.Checked = True
                            If .byFahrtkosten = 2 Then rdb_Taxi.Checked = True
                            If .byFahrtkosten = 3 Then rdb_PKW.Checked = True
                            tb_Fahrtkosten.Text = .dblFahrtkosten.ToString("C")
                            Exit For
                        End If
                    End With
                Next
            End If
            ' Puts back the text read at the start and clears the highlight.
            .BackColor = Color.White
            .Text = alt
        End With
        cbo_Bei.BackColor = Color.White
    End Sub

    Private Sub tb_Bemerkung_Leave(sender As Object, e As EventArgs) Handles tb_Bemerkung.Leave
        tb_Bemerkung.BackColor = Color.White
    End Sub

    Private Sub tb_Bemerkung_enter(sender As Object, e As EventArgs) Handles tb_Bemerkung.Enter
        tb_Bemerkung.BackColor = Color.Yellow
    End Sub

    Private Sub tb_Grund_Enter(sender As Object, e As EventArgs) Handles tb_Grund.Enter
        tb_Grund.BackColor = Color.Yellow
    End Sub

    Private Sub tb_Grund_Leave(sender As Object, e As EventArgs) Handles tb_Grund.Leave
        tb_Grund.BackColor = Color.White
    End Sub

    Private Sub tb_Tätigkeiten_Enter(sender As Object, e As EventArgs) Handles tb_Tätigkeiten.Enter
        tb_Tätigkeiten.BackColor = Color.Yellow
    End Sub

    Private Sub tb_Tätigkeiten_Leave(sender As Object, e As EventArgs) Handles tb_Tätigkeiten.Leave
        tb_Tätigkeiten.BackColor = Color.White
    End Sub

    Private Sub tb_Medikamente_enter(sender As Object, e As EventArgs) Handles tb_Medikamente.Enter
        tb_Medikamente.BackColor = Color.Yellow
    End Sub

    Private Sub tb_Medikamente_TextChanged(sender As Object, e As EventArgs) Handles tb_Medikamente.Leave
        tb_Medikamente.BackColor = Color.White
    End Sub

    Private Sub cbo_Patient_Enter(sender As Object, e As EventArgs) Handles cbo_Patient.Enter
        With cbo_Patient
            .BackColor = Color.Yellow
            If .Items.Count > 0 Then .DroppedDown = True
        End With
    End Sub

    Private Sub cbo_Patient_Leave(sender As Object, e As EventArgs) Handles cbo_Patient.Leave
        cbo_Patient.BackColor = Color.White
    End Sub


    ''' <summary>
    ''' Shows intKM of the first address named like cbo_Bei.Text; with no match the label keeps its
    ''' previous value.
    ''' </summary>
    Private Sub lbl_Entfernung_setzen()
        For dsa = 0 To maxAdressen
            With Adresse(dsa)
                If .Name = cbo_Bei.Text Then
                    lbl_Entfernung.Text = .intKM
                    Exit Sub
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Prepares the edit group for an unsaved visit, pre-filled from Besuch_Neueingabe with today's
    ''' date and all billing flags cleared. Without the full version it stops once maxBesuche
    ''' exceeds 4.
    ''' </summary>
    Private Sub btn_NeuerDatensatz_Click(sender As Object, e As EventArgs) Handles btn_NeuerDatensatz.Click
        If maxBesuche > 4 And Not flag_Vollversion Then
            MsgBox("In der DEMO-Version sind nur 4 Besuche möglich.", MsgBoxStyle.Information, strPI)
            Exit Sub
        End If

        With Besuch_Neueingabe
            strUhrzeitTermin = ""
            grp_Termin.Visible = True
            ' A time carried in the template becomes the pending time.
            If .Termin <> Nothing Then
                strUhrzeitTermin = .Termin
                grp_Termin.Text = "Termin: " & .Termin
            Else
                grp_Termin.Text = "Termin wählen"
            End If

            btn_Outlook.Visible = False
            btn_GoogleCalendar.Visible = False
            btn_Termin_löschen.Visible = False
            lbl_Scanverknüpfung.Text = ""


            cbo_Patient.Text = .BesuchPatient
            cbo_Bei.Text = .Besuchbei
            tb_Minute.Text = ""
            tb_Grund.Text = .Besuchsgrund
            tb_Besuchs_Datum.Text = Date.Now.Date.ToShortDateString
            tb_Tätigkeiten.Text = .BesuchArbeit
            tb_Medikamente.Text = Besuch_Neueingabe.BesuchMedikamente
            tb_Bemerkung.Text = Besuch_Neueingabe.BesuchBemerkung
            chk_im_Archiv.Checked = False

            chk_abgerechnet_Beihilfe.Checked = False
            chk_abgerechnet_Vers.Checked = False
            chk_Rechnung_erhalten.Checked = False
            ' The travel cost is reset to zero only when no transport is selected; otherwise the
            ' shown amount stays.
            If rdb_keineFahrtkosten.Checked = True Then tb_Fahrtkosten.Text = "0,00 €"
            ' Travel costs stay locked until the first save enables them.
            grp_Fahrtkosten.Enabled = False
            grp_Besuche.Visible = True
            grp_Besuche.Text = " neuer Arztbesuch"
            btn_Termin_löschen.Visible = False

            ' The archive box and the delete button stay hidden until the entry has a slot.
            chk_im_Archiv.Visible = False
            chk_Steuerrelevant.Text = "Steuerrelevant" & vbLf & "(in die Kostenverwaltung" & vbLf & "übernehmen/löschen)"


            tb_Besuchs_Datum.Focus()
            chk_Steuerrelevant.Enabled = False
            chk_Steuerrelevant.Checked = False
            btn_Beleg_Fahrtkosten_drucken.Enabled = False
            flag_Neu = True
            ' Until it is saved the new visit has no slot, so DS points past the used slots rather
            ' than at the visit shown last.
            DS = maxBesuche + 1
            btn_Arztbesuch_speichern.BackColor = Color.Tomato
            btn_DatensatzLöschen.Visible = False
        End With
    End Sub


    ''' <summary>
    ''' Shows a landscape print preview of the visits on the printer chosen in the main menu and
    ''' prints only if the dialog returns OK.
    ''' </summary>
    Private Sub btn_Drucke_Click(sender As Object, e As EventArgs) Handles btn_Drucke.Click

        ' Removing before adding keeps exactly one PrintPage handler on PD however often the
        ' button is clicked, so pages are not drawn twice.
        RemoveHandler PD.PrintPage, New Printing.PrintPageEventHandler(AddressOf Arztbesuche_drucken)
        AddHandler PD.PrintPage, New Printing.PrintPageEventHandler(AddressOf Arztbesuche_drucken)
        With PD
            .DocumentName = "Arztbesuche"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = True

            ' The preview dialog is rebuilt on each click, and the old one is disposed first.
            If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
            PrintPreviewDialog1 = New PrintPreviewDialog
            With PrintPreviewDialog1
                .Size = New Size(PrintviewWidth, printviewHeight)
                .Text = PD.DocumentName
                .MinimumSize = New Size(375, 250)
                .Document = PD
                pr.Druckknopf(PrintPreviewDialog1, True)
                If .ShowDialog() = DialogResult.OK Then
                    PD.Print()
                End If
            End With
        End With
    End Sub


End Class
