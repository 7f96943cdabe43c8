Imports System.IO

Partial Public Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

#Region "Aufruf der Formen"

    Private Sub btn_Rechnungen_Click(sender As Object, e As EventArgs) Handles btn_Rechnungen.Click
        ' Antrag_bearbeiten also opens the invoice form through Rechnungen_öffnen.
        Rechnungen_öffnen()
    End Sub

    ''' <summary>
    ''' Wie btn_Kosten (frm_Hauptmenü.Links_Prognose_Kosten_Update.vb): Knopf markieren, Hauptmenü sperren, Form vorbereiten und
    ''' zeigen. Das Schließen der Form gibt das Hauptmenü wieder frei.
    ''' </summary>
    Private Sub Rechnungen_öffnen()
        btn_Rechnungen.BackColor = Color.LightGreen
        Me.Enabled = False
        With frm_Rechnungen
            ' The combo boxes are refilled on every open, so they show the current persons and
            ' addresses.
            Patienten_und_Rechnungsgeber_füllen(.cbo_Patient, .cbo_von)
            .lbl_Beihilfebereich.Text = strBeihilfebereich
            .BringToFront()
            ' GridRechnungen_Reset runs after Show. Antrag_bearbeiten relies on the grid being
            ' reset when this method returns, before it hides rows.
            .Show()
            .GridRechnungen_Reset()
        End With
    End Sub

    Private Sub btn_Arztbesuche_Click(sender As Object, e As EventArgs) Handles btn_Arztbesuche.Click
        ' Same pattern as Rechnungen_öffnen. The second combo box (cbo_Bei) gets the
        ' Rechnungsgeber, and the visit grid is filled after Show.
        btn_Arztbesuche.BackColor = Color.LightGreen
        Me.Enabled = False
        With frm_Arztbesuche
            Patienten_und_Rechnungsgeber_füllen(.cbo_Patient, .cbo_Bei)
            .BringToFront()
            .Show()
            .Grid_Besuche_füllen()
        End With
    End Sub

    Private Sub btn_Adressen_Click(sender As Object, e As EventArgs) Handles btn_Adressen.Click
        btn_Adressen.BackColor = Color.LightGreen
        Me.Enabled = False
        With frm_Adressen
            ' The address form only needs the person list, so the optional Rechnungsgeber combo
            ' box is left out.
            Patienten_und_Rechnungsgeber_füllen(.cbo_Patient)
            .BringToFront()
            .Show()
            .GridAdressen_füllen()
        End With
    End Sub

    ''' <summary>
    ''' Die Personen und die Rechnungsgeber (Adressen) für die Auswahllisten, wie bei btn_Kosten.
    ''' </summary>
    Private Sub Patienten_und_Rechnungsgeber_füllen(cboPatient As ComboBox, Optional cboRechnungsgeber As ComboBox = Nothing)
        ' Without a second combo box, only the persons are filled.
        If cboRechnungsgeber IsNot Nothing Then
            cboRechnungsgeber.Items.Clear()
            ' The loop runs from 0 to maxAdressen inclusive. Entries whose Name is "|" are left
            ' out.
            For x As Integer = 0 To maxAdressen
                If Adresse(x).Name <> "|" Then cboRechnungsgeber.Items.Add(Adresse(x).Name)
            Next
        End If

        With Kundendaten
            cboPatient.Items.Clear()
            ' "Antragsteller" is always the first entry. "Ehegatte" is added only when the spouse
            ' has a first name.
            cboPatient.Items.Add("Antragsteller")
            If .Ehegatte_Vorname <> "" Then cboPatient.Items.Add("Ehegatte")
            ' A child is listed as "Nachname, Vorname" only when its first name is set. Empty
            ' slots are skipped, so if Kind2 is empty and Kind3 is set, Kind3 is the third entry
            ' and the list position does not equal the child number.
            If .Kind1_Vorname <> "" Then cboPatient.Items.Add(.Kind1_Nachname & ", " & .Kind1_Vorname)
            If .Kind2_Vorname <> "" Then cboPatient.Items.Add(.Kind2_Nachname & ", " & .Kind2_Vorname)
            If .Kind3_Vorname <> "" Then cboPatient.Items.Add(.Kind3_Nachname & ", " & .Kind3_Vorname)
            If .Kind4_Vorname <> "" Then cboPatient.Items.Add(.Kind4_Nachname & ", " & .Kind4_Vorname)
            If .Kind5_Vorname <> "" Then cboPatient.Items.Add(.Kind5_Nachname & ", " & .Kind5_Vorname)
            If .Kind6_Vorname <> "" Then cboPatient.Items.Add(.Kind6_Nachname & ", " & .Kind6_Vorname)
        End With
    End Sub

#End Region

#Region "Status Anträge"

    ''' <summary>
    ''' Label136: "mit Mausklick links Antrag zur Bearbeitung auswählen / rechts löschen".
    ''' Links öffnet die Rechnungen mit den Rechnungen dieses Antrags, rechts löscht den Antrag aus
    ''' der Tabelle (die Datei in PfadEinreichungen).
    ''' </summary>
    Private Sub DaGr_Anträge_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DaGr_Anträge.CellMouseClick
        If e.RowIndex < 0 Then Exit Sub
        With DaGr_Anträge.Rows(e.RowIndex)
            ' The cells are read by column name. The date column is converted implicitly to Date,
            ' which Antrag_bearbeiten compares exactly.
            Dim strDatei As String = .Cells("xDateiname").Value
            Dim dtAntrag As Date = .Cells("xAntragvom").Value
            Dim strbei As String = .Cells("xbei").Value
            ' Only the left and right buttons act. Other mouse buttons do nothing.
            Select Case e.Button
                Case MouseButtons.Left
                    Antrag_bearbeiten(dtAntrag, strbei)
                Case MouseButtons.Right
                    If MsgBox("Soll der Antrag """ & strbei & """ vom " & dtAntrag.ToShortDateString & " aus der Tabelle gelöscht werden?" & lf2 &
                              "Die Rechnungen bleiben als eingereicht gespeichert.", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, strPA) = MsgBoxResult.Yes Then
                        ' Only the application file under PfadEinreichungen is deleted. The
                        ' invoices keep their submission dates.
                        File.Delete(ProgVariablen.PfadEinreichungen & strDatei)
                        ' Mono liest nach diesem Ereignis noch die angeklickte Zelle: die Tabelle erst danach neu füllen.
                        BeginInvoke(New MethodInvoker(AddressOf ClassProgs.Grid_Anträge_füllen))
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Zeigt in frm_Rechnungen nur die Rechnungen des Antrags: Spalte 10 (Beihilfe beantragt am)
    ''' oder 18 (Versicherung beantragt am) trägt sein Datum. Die Knöpfe für den Antrag (löschen, als
    ''' erstattet setzen) arbeiten mit den sichtbaren Zeilen.
    ''' </summary>
    Private Sub Antrag_bearbeiten(dtAntrag As Date, strbei As String)
        Dim Spalte As Integer = 18
        ' Application names starting with "Beihilfe" filter on column 10. All others, such as
        ' "Vers." or "Vers. (Ehegatte)", filter on column 18.
        If strbei.StartsWith("Beihilfe") Then Spalte = 10

        ' The form is opened and its grid reset before filtering, so rows hidden by an earlier
        ' call are reconsidered here.
        Rechnungen_öffnen()
        ' Spalte_Grid_erwerber keeps the column this filter used.
        Spalte_Grid_erwerber = Spalte
        With frm_Rechnungen
            ' No row holds the current cell while the rows below are hidden.
            .DaGr_Rechnungen.CurrentCell = Nothing
            For Each Zeile As DataGridViewRow In .DaGr_Rechnungen.Rows
                ' A row is shown only when its date equals the application date exactly, including
                ' any time part.
                Dim flag_anzeigen As Boolean = CDate(Zeile.Cells(Spalte).Value) = dtAntrag
                ' Several insurance applications (applicant, spouse, a child) can share one date,
                ' so the insurance filter also needs a matching application name. Example: for
                ' "Vers. (Ehegatte)", a row on the same date whose name is "Vers." is hidden. Cell
                ' 0 holds the invoice index passed to funcAntrag_Versicherung.
                If flag_anzeigen And Spalte = 18 Then flag_anzeigen = funcAntrag_Versicherung(Zeile.Cells(0).Value) = strbei
                ' Every row gets its visibility set, so this call fully replaces any earlier
                ' filter.
                Zeile.Visible = flag_anzeigen
            Next
            .btn_Datumsantrag_komplett_löschen.Text = "Antrag vom " & dtAntrag.ToShortDateString & " löschen"
            .btn_Datumsantrag_komplett_löschen.Visible = True
            .btn_Antrag_als_erstattet_setzen.Visible = True
            ' The yellow reset button signals that the grid is filtered to one application.
            .btn_Reset_Grid_Rechnungen.BackColor = Color.Yellow
            .btn_Reset_Grid_Rechnungen.Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Der Name des Versicherungsantrags, in dem die Rechnung DS eingereicht wird (wie
    ''' frm_Rechnungen.Druck_einleiten_eingereicht_setzen.vb: "Vers.", "Vers. (Ehegatte)", "Vers. (1.Kind)" ...): Ehegatte und Kinder
    ''' mit eigener PKV haben eigene Anträge, ein Kind beim Ehegatten versichert gehört zu dessen.
    ''' </summary>
    Private Function funcAntrag_Versicherung(DS As Integer) As String
        ' by_PKV_bei and lfdNrKind are read below, after this call for the person of invoice DS.
        ClassProgs.Einzel_Einstellung_Person_laden(DS)
        ' Group 1 gets the spouse's application for any by_PKV_bei other than 0. In group 2,
        ' by_PKV_bei 1 gives the spouse's application and 2 gives the child's own, e.g. lfdNrKind
        ' 3 gives "Vers. (3.Kind)". Every other case falls through to "Vers.".
        Select Case Rechnungen(DS).byPatientengruppe
            Case 1
                If by_PKV_bei <> 0 Then Return "Vers. (Ehegatte)"
            Case 2
                If by_PKV_bei = 1 Then Return "Vers. (Ehegatte)"
                If by_PKV_bei = 2 Then Return "Vers. (" & lfdNrKind & ".Kind)"
        End Select
        Return "Vers."
    End Function

#End Region

#Region "Daten/Einstellungen Beihilfe"

    ''' <summary>
    ''' Solange die Felder geladen werden, übernehmen die Knöpfe der Beihilfebereiche nichts; ebenso
    ''' vor dem ersten Öffnen der Gruppe (der Designer setzt rdb_Beihilfebereich_ohne).
    ''' </summary>
    Private flag_Beihilfedaten_laden As Boolean = True

    ''' <summary>
    ''' Die Knöpfe der Beihilfebereiche, der Index ist der Code in Kundendaten.Beihilfebereich (die
    ''' Namen setzt Kundendaten_einlesen, ClassProg.Einstellungen_und_Kundendaten.vb). Code 8 (BADV) liest das Programm als 5.
    ''' </summary>
    Private Function funcBeihilfebereich_Knöpfe() As RadioButton()
        ' A button's array position is its stored code (BW 0, BADV 5, ..., Bundesbank 44).
        ' Inserting or reordering entries would change the meaning of saved codes. Slot 8 is
        ' Nothing, so no button carries code 8. rdb_Beihilfebereich_ohne and rdb_nur_PKV_verwalten
        ' are not in the array.
        Return {rdb_Beihilfebereich_BW, rdb_Beihilfebereich_HH, rdb_Beihilfebereich_NS, rdb_Beihilfebereich_NRW, rdb_Beihilfebereich_Berlin,
                rdb_Beihilfebereich_BADV, rdb_Beihilfebereich_SH_VAK, rdb_Beihilfebereich_MV, Nothing, rdb_Beihilfebereich_SA,
                rdb_Beihilfebereich_BNA, rdb_Beihilfebereich_KVK, rdb_Beihilfebereich_RBK, rdb_Beihilfebereich_Bayern, rdb_Beihilfebereich_RP,
                rdb_Beihilfebereich_RVK, rdb_Beihilfebereich_RP_PPA, rdb_Beihilfebereich_Hessen, rdb_Beihilfebereich_PBeaK, rdb_Beihilfebereich_SH,
                rdb_Beihilfebereich_Zoll, rdb_Beihilfebereich_KV_BW, rdb_Beihilfebereich_Brandenburg, rdb_Beihilfebereich_TH, rdb_Beihilfebereich_DRV_Bund,
                rdb_Beihilfebereich_BP, rdb_Beihilfebereich_SL, rdb_Beihilfebereich_MäKr, rdb_Beihilfebereich_Bremen_Performa, rdb_Beihilfebereich_BadenWürttemberg,
                rdb_Beihilfebereich_BAA, rdb_Beihilfebereich_NVK, rdb_Beihilfebereich_BGI, rdb_Beihilfebereich_NKVK, rdb_Beihilfebereich_KV_Westfalen,
                rdb_Beihilfebereich_Bayern_Beamtenkasse, rdb_Beihilfebereich_München, rdb_Beihilfebereich_Kreis_Minden, rdb_Beihilfebereich_Sachsen, rdb_Beihilfebereich_BAV,
                rdb_Beihilfebereich_Erlangen, rdb_Beihilfebereich_Consal, rdb_Beihilfebereich_DRV_Nord, rdb_Beihilfebereich_VRK, rdb_Beihilfebereich_Bundesbank}
    End Function

    Private Sub btn_Beihilfe_Click(sender As Object, e As EventArgs) Handles btn_Beihilfe.Click
        btn_Beihilfe.BackColor = Color.LightGreen
        ' The fields are loaded before the group becomes visible.
        Beihilfedaten_setzen()
        With grp_Beihilfe
            .BringToFront()
            .Visible = True
        End With
    End Sub

    Private Sub Beihilfedaten_setzen()
        ' While this flag is True, rdb_Beihilfebereich_CheckedChanged and
        ' chk_SH_Konto_nicht_Gehaltskonto_CheckedChanged ignore the programmatic changes below.
        ' Without it, checking the stored button would save immediately.
        flag_Beihilfedaten_laden = True
        With Kundendaten
            tb_Beihilfe_Bank.Text = .Beihilfe_Bank
            tb_Beihilfe_IBAN.Text = .Beihilfe_IBAN
            tb_Beihilfe_BIC.Text = .Beihilfe_BIC
            tb_Beihilfe_Kontoinhaber.Text = .Beihilfe_Kontoinhaber
            chk_SH_Konto_nicht_Gehaltskonto.Checked = .flag_SH_Konto_nicht_Gehaltskonto
            tb_Beihilfe_Gehalt_von_Stelle.Text = .Beihilfe_Gehalt_von_Stelle
            tb_Beihilfe_Adresse1.Text = .Beihilfe_Adresse1
            tb_Beihilfe_Adresse_Zusatz.Text = .Beihilfe_Adresse_Zusatz
            tb_Beihilfe_Adresse_Ort.Text = .Beihilfe_Adresse_Ort
            tb_Beihilfe_Adresse_Weg.Text = .Beihilfe_Adresse_Weg
            tb_Beihilfe_Sachbearbeiter.Text = .Beihilfe_Adresse_Sachbearbeiter
            tb_Beihilfe_Telefon.Text = .Beihilfe_Adresse_Telefon
            tb_Beihilfe_Fax.Text = .Beihilfe_Adresse_Fax
            tb_Beihilfe_Mail.Text = .Beihilfe_Adresse_EMail
            ' The "C" format uses the current culture's currency, e.g. "150,00 €" under a German
            ' culture.
            tb_Beihilfe_Selbstbehalt.Text = .dblSelbstbehalt_Beihilfe.ToString("C")
            tb_Beihilfe_hohe_Aufwendungen.Text = .dblBeihilfe_hohe_Aufwendungen.ToString("C")
            tb_Beihilfe_Mindestsumme.Text = .dblBeihilfe_Mindestsumme.ToString("C")

            Dim rdbBereich() As RadioButton = funcBeihilfebereich_Knöpfe()
            ' "Nur PKV" takes priority over any stored code. A code at or above the array length,
            ' such as 99, or the empty slot 8, falls back to rdb_Beihilfebereich_ohne.
            If Einstellungen.flag_nur_PKV Then
                rdb_nur_PKV_verwalten.Checked = True
            ElseIf .Beihilfebereich < rdbBereich.Length AndAlso rdbBereich(.Beihilfebereich) IsNot Nothing Then
                rdbBereich(.Beihilfebereich).Checked = True
            Else
                rdb_Beihilfebereich_ohne.Checked = True
            End If
        End With
        ' Festbetrag, Abzugsregel und "zuzahlungsbefreit"
        ClassProgs.Einstellungen_Beihilfe_setzen()
        lbl_Beihilfebereich.Text = strBeihilfebereich
        ' The flag is cleared only after Einstellungen_Beihilfe_setzen has also set its controls.
        flag_Beihilfedaten_laden = False
        ' Beihilfe_TextChanged turned the button Tomato while the fields were being filled. Silver
        ' resets it, because nothing is unsaved yet.
        btn_Einstellungen_speichern.BackColor = Color.Silver
    End Sub

    ''' <summary>
    ''' Die Felder der Gruppe nach Kundendaten. Die Abzugsregel setzen ihre Knöpfe selbst.
    ''' </summary>
    Private Sub Beihilfedaten_übernehmen()
        With Kundendaten
            .Beihilfe_Bank = tb_Beihilfe_Bank.Text
            .Beihilfe_IBAN = tb_Beihilfe_IBAN.Text
            .Beihilfe_BIC = tb_Beihilfe_BIC.Text
            .Beihilfe_Kontoinhaber = tb_Beihilfe_Kontoinhaber.Text
            .flag_SH_Konto_nicht_Gehaltskonto = chk_SH_Konto_nicht_Gehaltskonto.Checked
            .Beihilfe_Gehalt_von_Stelle = tb_Beihilfe_Gehalt_von_Stelle.Text
            .Beihilfe_Adresse1 = tb_Beihilfe_Adresse1.Text
            .Beihilfe_Adresse_Zusatz = tb_Beihilfe_Adresse_Zusatz.Text
            .Beihilfe_Adresse_Ort = tb_Beihilfe_Adresse_Ort.Text
            .Beihilfe_Adresse_Weg = tb_Beihilfe_Adresse_Weg.Text
            .Beihilfe_Adresse_Sachbearbeiter = tb_Beihilfe_Sachbearbeiter.Text
            .Beihilfe_Adresse_Telefon = tb_Beihilfe_Telefon.Text
            .Beihilfe_Adresse_Fax = tb_Beihilfe_Fax.Text
            .Beihilfe_Adresse_EMail = tb_Beihilfe_Mail.Text
            ' All four amounts go through funcBetrag, so a field without a number is stored as 0.
            .dblFestbetrag_Abschlag_Beihilfe = funcBetrag(tb_Beihilfe_Festbetrag_Abzug.Text)
            .dblSelbstbehalt_Beihilfe = funcBetrag(tb_Beihilfe_Selbstbehalt.Text)
            .dblBeihilfe_hohe_Aufwendungen = funcBetrag(tb_Beihilfe_hohe_Aufwendungen.Text)
            .dblBeihilfe_Mindestsumme = funcBetrag(tb_Beihilfe_Mindestsumme.Text)
        End With
    End Sub

    ''' <summary>
    ''' Ein Betrag wie "1.234,50 €"; ein Feld ohne Zahl gilt als 0.
    ''' </summary>
    Private Function funcBetrag(Text As String) As Double
        ' IsNumeric and CDbl both follow the current culture. Text that is still not a number
        ' after stripping, such as "" or "abc", returns 0.
        Text = ClassProgs.func_ohneEZeichenundTausender(Text)
        If IsNumeric(Text) Then Return CDbl(Text)
        Return 0
    End Function

    Private Sub btn_Einstellungen_speichern_Click(sender As Object, e As EventArgs) Handles btn_Einstellungen_speichern.Click
        ' The field values are copied into Kundendaten before it is saved, otherwise the save
        ' would write the old values.
        Beihilfedaten_übernehmen()
        ClassProgs.Kundendaten_Speichern()
        ' Button1 und Button2 setzen die Konten der Versicherung.
        ClassProgs.Kontodaten_speichern()
        ' Silver means no unsaved changes remain.
        btn_Einstellungen_speichern.BackColor = Color.Silver
    End Sub

    Private Sub btn_Einstellungen_Beihilfe_schließen_Click(sender As Object, e As EventArgs) Handles btn_Einstellungen_Beihilfe_schließen.Click
        grp_Beihilfebereiche.Visible = False
        grp_Beihilfe.Visible = False
        btn_Beihilfe.BackColor = Color.Gainsboro
        ' Closing runs mögliche_Einreichungen_prüfen on the Kundendaten as they are in memory now,
        ' whether or not they were saved.
        ClassProgs.mögliche_Einreichungen_prüfen()
    End Sub

    Private Sub Beihilfe_TextChanged(sender As Object, e As EventArgs) Handles tb_Beihilfe_Bank.TextChanged, tb_Beihilfe_IBAN.TextChanged, tb_Beihilfe_BIC.TextChanged, tb_Beihilfe_Kontoinhaber.TextChanged,
        tb_Beihilfe_Gehalt_von_Stelle.TextChanged, tb_Beihilfe_Festbetrag_Abzug.TextChanged, tb_Beihilfe_Selbstbehalt.TextChanged, tb_Beihilfe_hohe_Aufwendungen.TextChanged, tb_Beihilfe_Mindestsumme.TextChanged,
        tb_Beihilfe_Adresse1.TextChanged, tb_Beihilfe_Adresse_Zusatz.TextChanged, tb_Beihilfe_Adresse_Ort.TextChanged, tb_Beihilfe_Adresse_Weg.TextChanged,
        tb_Beihilfe_Sachbearbeiter.TextChanged, tb_Beihilfe_Telefon.TextChanged, tb_Beihilfe_Fax.TextChanged, tb_Beihilfe_Mail.TextChanged
        ' This handler does not check flag_Beihilfedaten_laden. Beihilfedaten_setzen resets the
        ' colour after loading instead.
        btn_Einstellungen_speichern.BackColor = Color.Tomato
    End Sub

    ''' <summary>
    ''' Genau eine Abzugsregel gilt; "zuzahlungsbefreit" gibt es nur beim Kostendämpfungsgesetz
    ''' (wie Einstellungen_Beihilfe_setzen, ClassProg.Einstellungen_und_Kundendaten.vb).
    ''' </summary>
    Private Sub rdb_Beihilfe_Abzug_Click(sender As Object, e As EventArgs) Handles rdb_Beihilfe_Abzug_Festbetrag_vorgelagert.Click, rdb_Beihilfe_Abzug_Festbetrag_nachgelagert.Click,
        rdb_Beihilfe_Prozentabzug.Click, rdb_Beihilfe_Kostendämpfung.Click, rdb_Beihilfe_kein_Abzug.Click
        With Kundendaten
            ' All five flags are rewritten from the buttons' Checked states on every click, not
            ' only the clicked one.
            .flag_Festbetrag_Abschlag_Beihilfe_vorgelagert = rdb_Beihilfe_Abzug_Festbetrag_vorgelagert.Checked
            .flag_Festbetrag_Abschlag_Beihilfe_nachgelagert = rdb_Beihilfe_Abzug_Festbetrag_nachgelagert.Checked
            .flag_Beihilfe_Prozenzabzug = rdb_Beihilfe_Prozentabzug.Checked
            .flag_Kostendämpfung_Beihilfe = rdb_Beihilfe_Kostendämpfung.Checked
            .flag_Beihilfe_kein_Abzug = rdb_Beihilfe_kein_Abzug.Checked
        End With
        ' chk_zuzahlungsbefreit is only enabled, not unchecked, when another rule is chosen, so
        ' Kundendaten.flag_Zuzahlungsbefreit keeps its value.
        chk_zuzahlungsbefreit.Enabled = rdb_Beihilfe_Kostendämpfung.Checked
        btn_Einstellungen_speichern.BackColor = Color.Tomato
    End Sub

    Private Sub chk_zuzahlungsbefreit_Click(sender As Object, e As EventArgs) Handles chk_zuzahlungsbefreit.Click
        ' The value goes into Kundendaten at once, but is written to disk only by
        ' btn_Einstellungen_speichern or by a change of the Beihilfebereich.
        Kundendaten.flag_Zuzahlungsbefreit = chk_zuzahlungsbefreit.Checked
        btn_Einstellungen_speichern.BackColor = Color.Tomato
    End Sub

    Private Sub chk_SH_Konto_nicht_Gehaltskonto_CheckedChanged(sender As Object, e As EventArgs) Handles chk_SH_Konto_nicht_Gehaltskonto.CheckedChanged
        ' Unlike the text fields, this check ignores changes made while loading.
        If flag_Beihilfedaten_laden Then Exit Sub
        btn_Einstellungen_speichern.BackColor = Color.Tomato
    End Sub

    Private Sub btn_Beihilfebereich_anzeigen_Click(sender As Object, e As EventArgs) Handles btn_Beihilfebereich_anzeigen.Click
        ' The same button opens and closes the group of Beihilfebereiche.
        With grp_Beihilfebereiche
            If .Visible Then
                .Visible = False
            Else
                .BringToFront()
                .Visible = True
            End If
        End With
    End Sub

    Private Sub grp_Beihilfebereiche_Click(sender As Object, e As EventArgs) Handles grp_Beihilfebereiche.Click
        ' A click on the group's background closes it without changing the selection.
        grp_Beihilfebereiche.Visible = False
    End Sub

    ''' <summary>
    ''' Ein Beihilfebereich setzt seinen Code; "noch nicht im Programm vorhanden" und "nur PKV
    ''' verwalten" haben keinen (99: "Noch nicht gewählt" bzw. "Nur PKV, keine Beihilfe"). Die
    ''' Gruppe wird dabei gespeichert, und Kundendaten_einlesen setzt strBeihilfebereich zum Code.
    ''' </summary>
    Private Sub rdb_Beihilfebereich_CheckedChanged(sender As Object, e As EventArgs) Handles rdb_Beihilfebereich_BW.CheckedChanged, rdb_Beihilfebereich_HH.CheckedChanged, rdb_Beihilfebereich_NS.CheckedChanged, rdb_Beihilfebereich_NRW.CheckedChanged,
        rdb_Beihilfebereich_Berlin.CheckedChanged, rdb_Beihilfebereich_BADV.CheckedChanged, rdb_Beihilfebereich_SH_VAK.CheckedChanged, rdb_Beihilfebereich_MV.CheckedChanged,
        rdb_Beihilfebereich_SA.CheckedChanged, rdb_Beihilfebereich_BNA.CheckedChanged, rdb_Beihilfebereich_KVK.CheckedChanged, rdb_Beihilfebereich_RBK.CheckedChanged,
        rdb_Beihilfebereich_Bayern.CheckedChanged, rdb_Beihilfebereich_RP.CheckedChanged, rdb_Beihilfebereich_RVK.CheckedChanged, rdb_Beihilfebereich_RP_PPA.CheckedChanged,
        rdb_Beihilfebereich_Hessen.CheckedChanged, rdb_Beihilfebereich_PBeaK.CheckedChanged, rdb_Beihilfebereich_SH.CheckedChanged, rdb_Beihilfebereich_Zoll.CheckedChanged,
        rdb_Beihilfebereich_KV_BW.CheckedChanged, rdb_Beihilfebereich_Brandenburg.CheckedChanged, rdb_Beihilfebereich_TH.CheckedChanged, rdb_Beihilfebereich_DRV_Bund.CheckedChanged,
        rdb_Beihilfebereich_BP.CheckedChanged, rdb_Beihilfebereich_SL.CheckedChanged, rdb_Beihilfebereich_MäKr.CheckedChanged, rdb_Beihilfebereich_Bremen_Performa.CheckedChanged,
        rdb_Beihilfebereich_BadenWürttemberg.CheckedChanged, rdb_Beihilfebereich_BAA.CheckedChanged, rdb_Beihilfebereich_NVK.CheckedChanged, rdb_Beihilfebereich_BGI.CheckedChanged,
        rdb_Beihilfebereich_NKVK.CheckedChanged, rdb_Beihilfebereich_KV_Westfalen.CheckedChanged, rdb_Beihilfebereich_Bayern_Beamtenkasse.CheckedChanged, rdb_Beihilfebereich_München.CheckedChanged,
        rdb_Beihilfebereich_Kreis_Minden.CheckedChanged, rdb_Beihilfebereich_Sachsen.CheckedChanged, rdb_Beihilfebereich_BAV.CheckedChanged, rdb_Beihilfebereich_Erlangen.CheckedChanged,
        rdb_Beihilfebereich_Consal.CheckedChanged, rdb_Beihilfebereich_DRV_Nord.CheckedChanged, rdb_Beihilfebereich_VRK.CheckedChanged, rdb_Beihilfebereich_Bundesbank.CheckedChanged,
        rdb_Beihilfebereich_ohne.CheckedChanged, rdb_nur_PKV_verwalten.CheckedChanged
        ' CheckedChanged fires for both the button losing and the button gaining the check. Only
        ' the newly checked sender continues, and nothing happens while the fields are being
        ' loaded.
        If flag_Beihilfedaten_laden Or Not CType(sender, RadioButton).Checked Then Exit Sub

        ' IndexOf compares references. The two buttons outside the array give -1, which becomes
        ' 99. Example: rdb_Beihilfebereich_BADV gives 5.
        Dim Code As Integer = Array.IndexOf(funcBeihilfebereich_Knöpfe(), sender)
        If Code = -1 Then Code = 99
        Kundendaten.Beihilfebereich = Code
        ' Choosing any other button sets flag_nur_PKV back to False.
        Einstellungen.flag_nur_PKV = rdb_nur_PKV_verwalten.Checked

        ' The current field values are copied before saving, so typed but unsaved edits are not
        ' lost. Kundendaten_einlesen then rereads the data so that strBeihilfebereich matches the
        ' new code.
        Beihilfedaten_übernehmen()
        ClassProgs.Kundendaten_Speichern()
        ClassProgs.Einstellungen_speichern()
        ClassProgs.Kundendaten_einlesen()

        lbl_Beihilfebereich.Text = strBeihilfebereich
        lbl_nur_PKV.Visible = Einstellungen.flag_nur_PKV
        lbl_nurPKV.Visible = Einstellungen.flag_nur_PKV
        ' Everything was saved above, so no unsaved change remains.
        btn_Einstellungen_speichern.BackColor = Color.Silver
    End Sub

#End Region

#Region "Eingabefelder"

    Private Sub Feld_Enter(sender As Object, e As EventArgs) Handles cbo_Versicherung.Enter, tb_Antragsteller_Anrede.Enter, tb_Antragsteller_Dienst_Mail.Enter, tb_Antragsteller_Dienst_Ort.Enter, tb_Antragsteller_Dienst_PLZ.Enter, tb_Antragsteller_Dienst_Telefon.Enter,
        tb_Antragsteller_Dienst_Weg.Enter, tb_Antragsteller_Dienststelle.Enter, tb_Antragsteller_Dienststelle_BwWahl.Enter, tb_Antragsteller_Dienststelle_Hausruf.Enter, tb_Antragsteller_Dienststelle_Nr.Enter, tb_Antragsteller_Erstattung_Beihilfe.Enter,
        tb_Antragsteller_Erstattung_Vers.Enter, tb_Antragsteller_Mail.Enter, tb_Antragsteller_Nachname.Enter, tb_Antragsteller_Ort.Enter, tb_Antragsteller_PK.Enter, tb_Antragsteller_PK_Behörde.Enter,
        tb_Antragsteller_PK_Beihilfe.Enter, tb_Antragsteller_PLZ.Enter, tb_Antragsteller_Steuernummer.Enter, tb_Antragsteller_Telefon.Enter, tb_Antragsteller_Versorgungsempfänger_seit.Enter, tb_Antragsteller_Vorname.Enter,
        tb_Beihilfe_BIC.Enter, tb_Beihilfe_Bank.Enter, tb_Beihilfe_Gehalt_von_Stelle.Enter, tb_Beihilfe_IBAN.Enter, tb_Beihilfe_Kontoinhaber.Enter, tb_Beitragskonto_BIC.Enter,
        tb_Beitragskonto_BLZ.Enter, tb_Beitragskonto_Bank.Enter, tb_Beitragskonto_IBAN.Enter, tb_Beitragskonto_KontoNr.Enter, tb_Beitragskonto_Kontoinhaber.Enter, tb_Ehegatte_Anrede.Enter,
        tb_Ehegatte_Erstattung_Beihilfe.Enter, tb_Ehegatte_Erstattung_Vers.Enter, tb_Ehegatte_NachName.Enter, tb_Ehegatte_Ort.Enter, tb_Ehegatte_PK.Enter, tb_Ehegatte_PLZ.Enter,
        tb_Ehegatte_Vorname.Enter, tb_Ehegatte_telefon.Enter, tb_Erstattungskonto_BIC.Enter, tb_Erstattungskonto_BLZ.Enter, tb_Erstattungskonto_Bank.Enter, tb_Erstattungskonto_IBAN.Enter,
        tb_Erstattungskonto_Inhaber.Enter, tb_Erstattungskonto_KontoNr.Enter, tb_Gehaltsgruppe.Enter, tb_Kind1_Erstattung_Beihilfe.Enter, tb_Kind1_Erstattung_Vers.Enter, tb_Kind1_Nachname.Enter,
        tb_Kind1_Vorname.Enter, tb_Kind2_Erstattung_Beihilfe.Enter, tb_Kind2_Erstattung_Vers.Enter, tb_Kind2_Nachname.Enter, tb_Kind2_Vorname.Enter, tb_Kind3_Erstattung_Beihilfe.Enter,
        tb_Kind3_Erstattung_Vers.Enter, tb_Kind3_Nachname.Enter, tb_Kind3_Vorname.Enter, tb_Kind4_Erstattung_Beihilfe.Enter, tb_Kind4_Erstattung_Vers.Enter, tb_Kind4_Nachname.Enter,
        tb_Kind4_Vorname.Enter, tb_Kind5_Erstattung_Beihilfe.Enter, tb_Kind5_Erstattung_Vers.Enter, tb_Kind5_Nachname.Enter, tb_Kind5_Vorname.Enter, tb_Kind6_Erstattung_Beihilfe.Enter,
        tb_Kind6_Erstattung_Vers.Enter, tb_Kind6_Nachname.Enter, tb_Kind6_Vorname.Enter, tb_Ort.Enter, tb_Ort_Kind1.Enter, tb_Ort_Kind2.Enter,
        tb_Ort_Kind3.Enter, tb_Ort_Kind4.Enter, tb_Ort_Kind5.Enter, tb_Ort_Kind6.Enter, tb_PLZ_Kind1.Enter, tb_PLZ_Kind2.Enter,
        tb_PLZ_Kind3.Enter, tb_PLZ_Kind4.Enter, tb_PLZ_Kind5.Enter, tb_PLZ_Kind6.Enter, tb_Telefon_Kind1.Enter, tb_Telefon_Kind2.Enter,
        tb_Telefon_Kind3.Enter, tb_Telefon_Kind4.Enter, tb_Telefon_Kind5.Enter, tb_Telefon_Kind6.Enter, tb_Versicherungsnummer.Enter, tb_Weg_Kind1.Enter,
        tb_Weg_Kind2.Enter, tb_Weg_Kind3.Enter, tb_Weg_Kind4.Enter, tb_Weg_Kind5.Enter, tb_Weg_Kind6.Enter, tb_Antragsteller_Weg.Enter,
        tb_Ehegatte_Weg.Enter
        ' The focused field is highlighted yellow.
        CType(sender, Control).BackColor = Color.Yellow
    End Sub

    Private Sub Feld_Leave(sender As Object, e As EventArgs) Handles cbo_Versicherung.Leave, tb_Antragsteller_Anrede.Leave, tb_Antragsteller_Dienst_Mail.Leave, tb_Antragsteller_Dienst_Ort.Leave, tb_Antragsteller_Dienst_PLZ.Leave, tb_Antragsteller_Dienst_Telefon.Leave,
        tb_Antragsteller_Dienst_Weg.Leave, tb_Antragsteller_Dienststelle.Leave, tb_Antragsteller_Dienststelle_BwWahl.Leave, tb_Antragsteller_Dienststelle_Nr.Leave, tb_Antragsteller_Mail.Leave, tb_Antragsteller_Nachname.Leave,
        tb_Antragsteller_PK.Leave, tb_Antragsteller_PK_Behörde.Leave, tb_Antragsteller_PK_Beihilfe.Leave, tb_Antragsteller_Steuernummer.Leave, tb_Antragsteller_Versorgungsempfänger_seit.Leave, tb_Antragsteller_Vorname.Leave,
        tb_Beihilfe_Bank.Leave, tb_Beihilfe_Gehalt_von_Stelle.Leave, tb_Beihilfe_Kontoinhaber.Leave, tb_Beitragskonto_BLZ.Leave, tb_Beitragskonto_Bank.Leave, tb_Beitragskonto_KontoNr.Leave,
        tb_Beitragskonto_Kontoinhaber.Leave, tb_Ehegatte_Anrede.Leave, tb_Ehegatte_NachName.Leave, tb_Ehegatte_Ort.Leave, tb_Ehegatte_PK.Leave, tb_Ehegatte_PLZ.Leave,
        tb_Ehegatte_Vorname.Leave, tb_Ehegatte_Weg.Leave, tb_Erstattungskonto_BLZ.Leave, tb_Erstattungskonto_Bank.Leave, tb_Erstattungskonto_Inhaber.Leave, tb_Erstattungskonto_KontoNr.Leave,
        tb_Gehaltsgruppe.Leave, tb_Kind1_Nachname.Leave, tb_Kind1_Vorname.Leave, tb_Kind2_Nachname.Leave, tb_Kind2_Vorname.Leave, tb_Kind3_Nachname.Leave,
        tb_Kind3_Vorname.Leave, tb_Kind4_Nachname.Leave, tb_Kind4_Vorname.Leave, tb_Kind5_Nachname.Leave, tb_Kind5_Vorname.Leave, tb_Kind6_Nachname.Leave,
        tb_Kind6_Vorname.Leave, tb_Ort.Leave, tb_Ort_Kind1.Leave, tb_Ort_Kind2.Leave, tb_Ort_Kind3.Leave, tb_Ort_Kind4.Leave,
        tb_Ort_Kind5.Leave, tb_Ort_Kind6.Leave, tb_PLZ_Kind1.Leave, tb_PLZ_Kind2.Leave, tb_PLZ_Kind3.Leave, tb_PLZ_Kind4.Leave,
        tb_PLZ_Kind5.Leave, tb_PLZ_Kind6.Leave, tb_Telefon_Kind1.Leave, tb_Telefon_Kind2.Leave, tb_Telefon_Kind3.Leave, tb_Telefon_Kind4.Leave,
        tb_Telefon_Kind5.Leave, tb_Telefon_Kind6.Leave, tb_Versicherungsnummer.Leave, tb_Weg_Kind1.Leave, tb_Weg_Kind2.Leave, tb_Weg_Kind3.Leave,
        tb_Weg_Kind4.Leave, tb_Weg_Kind5.Leave, tb_Weg_Kind6.Leave, tb_Antragsteller_Dienststelle_Hausruf.Leave, tb_Ehegatte_telefon.Leave
        ' Fields that have their own Leave handler (amounts, percentages, IBAN, BIC, the
        ' applicant's address) are not in this list. Those handlers reset the colour themselves.
        CType(sender, Control).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Die Privatadresse des Antragstellers gilt sofort: die Knöpfe "Adresse wie Antragsteller"
    ''' übernehmen sie aus Kundendaten.
    ''' </summary>
    Private Sub Antragsteller_Adresse_Leave(sender As Object, e As EventArgs) Handles tb_Antragsteller_PLZ.Leave, tb_Antragsteller_Ort.Leave, tb_Antragsteller_Weg.Leave, tb_Antragsteller_Telefon.Leave
        ' Any of the four fields writes all four values, so Kundendaten always holds the complete
        ' address.
        CType(sender, Control).BackColor = Color.White
        With Kundendaten
            .Antragsteller_PLZ = tb_Antragsteller_PLZ.Text
            .Antragsteller_Ort = tb_Antragsteller_Ort.Text
            .Antragsteller_Weg = tb_Antragsteller_Weg.Text
            .Antragsteller_Telefon = tb_Antragsteller_Telefon.Text
        End With
    End Sub

    ''' <summary>
    ''' Beträge werden ohne Euro-Zeichen bearbeitet (wie tb_Summe in frm_Kosten).
    ''' </summary>
    Private Sub Betrag_Enter(sender As Object, e As EventArgs) Handles tb_Beihilfe_Festbetrag_Abzug.Enter, tb_Beihilfe_Selbstbehalt.Enter, tb_Beihilfe_hohe_Aufwendungen.Enter
        With CType(sender, TextBox)
            ' Only the digits are left for editing, and SelectAll lets typing replace the whole
            ' value.
            .Text = ClassProgs.func_ohneEZeichenundTausender(.Text)
            .BackColor = Color.Yellow
            .SelectAll()
        End With
    End Sub

    Private Sub Betrag_Leave(sender As Object, e As EventArgs) Handles tb_Beihilfe_Festbetrag_Abzug.Leave, tb_Beihilfe_Selbstbehalt.Leave, tb_Beihilfe_hohe_Aufwendungen.Leave
        With CType(sender, TextBox)
            .BackColor = Color.White
            ' Non-numeric input becomes 0, shown as currency, so the field always holds a
            ' formatted amount.
            .Text = funcBetrag(.Text).ToString("C")
        End With
    End Sub

    ''' <summary>
    ''' Erstattungssätze in Prozent; ohne Zahl 0 (wie frm_Prognose).
    ''' </summary>
    Private Sub Prozent_Leave(sender As Object, e As EventArgs) Handles tb_Antragsteller_Erstattung_Beihilfe.Leave, tb_Antragsteller_Erstattung_Vers.Leave, tb_Ehegatte_Erstattung_Beihilfe.Leave, tb_Ehegatte_Erstattung_Vers.Leave, tb_Kind1_Erstattung_Beihilfe.Leave, tb_Kind1_Erstattung_Vers.Leave,
        tb_Kind2_Erstattung_Beihilfe.Leave, tb_Kind2_Erstattung_Vers.Leave, tb_Kind3_Erstattung_Beihilfe.Leave, tb_Kind3_Erstattung_Vers.Leave, tb_Kind4_Erstattung_Beihilfe.Leave, tb_Kind4_Erstattung_Vers.Leave,
        tb_Kind5_Erstattung_Beihilfe.Leave, tb_Kind5_Erstattung_Vers.Leave, tb_Kind6_Erstattung_Beihilfe.Leave, tb_Kind6_Erstattung_Vers.Leave
        With CType(sender, TextBox)
            .BackColor = Color.White
            ' Any numeric text is kept as typed, with no range check. Only non-numbers are
            ' replaced by "0".
            If Not IsNumeric(.Text) Then .Text = "0"
        End With
    End Sub

    Private Sub IBAN_Leave(sender As Object, e As EventArgs) Handles tb_Beihilfe_IBAN.Leave, tb_Beitragskonto_IBAN.Leave, tb_Erstattungskonto_IBAN.Leave
        With CType(sender, TextBox)
            .BackColor = Color.White
            .Text = UCase(.Text)
            ' An empty IBAN stays empty and is not passed to funcIBAN_drucken.
            If .Text <> "" Then .Text = ClassProgs.funcIBAN_drucken(.Text)
        End With
    End Sub

    Private Sub BIC_Leave(sender As Object, e As EventArgs) Handles tb_Beihilfe_BIC.Leave, tb_Beitragskonto_BIC.Leave, tb_Erstattungskonto_BIC.Leave
        With CType(sender, TextBox)
            .BackColor = Color.White
            If .Text <> "" Then
                ' Eine BIC hat 8 oder 11 Stellen (wie frm_Adressen).
                If Len(.Text) = 8 Or Len(.Text) = 11 Then
                    ' The length also counts spaces. Example: "abcdefgh" becomes "ABCDEFGH".
                    .Text = UCase(.Text)
                Else
                    MsgBox("Falsche Länge der BIC." & lf2 & "Die BIC ist entweder 8 oder 11 Stellen lang.", MsgBoxStyle.Information, strPA)
                    ' A BIC of the wrong length is cleared after the message, so it does not
                    ' remain in the field.
                    .Text = ""
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Eine E-Mail-Adresse muss gültig oder leer sein, sonst bleibt der Cursor im Feld (wie frm_Adressen).
    ''' </summary>
    Private Sub Mail_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tb_Antragsteller_Mail.Validating, tb_Antragsteller_Dienst_Mail.Validating
        With CType(sender, TextBox)
            ' Whitespace only counts as empty and is accepted.
            If Trim(.Text) <> "" AndAlso ClassProgs.funcIsValidEmail(.Text) = False Then
                MsgBox("keine gültige E-Mail Adresse", MsgBoxStyle.Critical, strPI)
                e.Cancel = True
            End If
        End With
    End Sub

#End Region

#Region "Info, E-Mail und Hilfe"

    Private Sub grp_Info_Click(sender As Object, e As EventArgs) Handles grp_Info.Click, lbl_Info.Click
        ' A click on either the group or its label closes the info box.
        grp_Info.Visible = False
    End Sub

    ''' <summary>
    ''' Öffnet das E-Mail-Programm mit einer Nachricht an den Hersteller (wie frm_Fehler).
    ''' </summary>
    Private Sub btn_EMail_Click(sender As Object, e As EventArgs) Handles btn_EMail.Click
        ' "No" is the default button, so pressing Enter does not open the mail program.
        If MsgBox("Es wird Ihr Standard E-Mail Programm aufgerufen." & lf2 & "E-Mail jetzt schreiben?",
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, strPA) = MsgBoxResult.No Then
            Return
        End If
        ' "%0D%0A" is a URL-encoded line break in the mailto body.
        Dim strText As String = ProgVariablen.Kurzname & "    Version: " & strVersion & "%0D%0A"
        strText &= "von " & Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname & "%0D%0A"
        strText &= "Telefon: " & Kundendaten.Antragsteller_Telefon & "%0D%0A"
        ' The subject and the body are passed as mailto query parameters.
        System.Diagnostics.Process.Start("mailto:" & ProgVariablen.EMailAdresse & "?subject=Frage zum Programm " & ProgVariablen.Kurzname & " &Body=" & strText)
    End Sub

    Private Sub cmd_Hilfe_Click(sender As Object, e As EventArgs) Handles cmd_Hilfe.Click
        ' Each help button passes its own topic to Hilfe_anzeigen.
        Hilfe_anzeigen("Versicherung")
    End Sub

    Private Sub lbl_Hilfe_PKV_Click(sender As Object, e As EventArgs) Handles lbl_Hilfe_PKV.Click
        Hilfe_anzeigen("PKV")
    End Sub

    Private Sub btn_Hilfe_Beihilfe_Click(sender As Object, e As EventArgs) Handles btn_Hilfe_Beihilfe.Click
        Hilfe_anzeigen("Beihilfe")
    End Sub

    Private Sub btn_Hilfe_Beihilfebereich_Click(sender As Object, e As EventArgs) Handles btn_Hilfe_Beihilfebereich.Click
        Hilfe_anzeigen("Beihilfebereich")
    End Sub

#End Region

End Class
