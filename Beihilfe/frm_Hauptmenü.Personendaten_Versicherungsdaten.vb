Partial Public Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

#Region "Personendaten"

    ''' <summary>
    ''' Öffnet die Personendaten. MouseDown (Hauptmenü_Reset) hat die anderen Gruppen schon
    ''' ausgeblendet; die Felder zeigen den Stand in Kundendaten.
    ''' </summary>
    Private Sub btn_Grunddaten_Personen_MouseUp(sender As Object, e As MouseEventArgs) Handles btn_Grunddaten_Personen.MouseUp
        ' The green color marks the open group, and btn_schließen_Persdaten_Click sets the button
        ' back to Gainsboro when the group is closed, so the two handlers must stay paired.
        btn_Grunddaten_Personen.BackColor = Color.LightGreen
        ' The fields are refilled from Kundendaten and DatenVersicherung each time the group
        ' opens, so edits that were typed earlier but never taken over by the close button are
        ' replaced by the stored values.
        Personendaten_setzen()
        With grp_Personendaten
            ' The groups on the main menu lie on top of each other, so BringToFront is needed;
            ' otherwise a group that is still visible could cover the Personendaten.
            .BringToFront()
            .Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Schreibt alle Felder in Kundendaten und speichert. Kind_löschen leert nur die Felder und
    ''' ruft diesen Knopf auf, damit das Gelöschte gespeichert wird.
    ''' </summary>
    Private Sub btn_schließen_Persdaten_Click(sender As Object, e As EventArgs) Handles btn_schließen_Persdaten.Click
        ' The controls must be copied into Kundendaten before Kundendaten_Speichern runs; in the
        ' other order the file would receive the values from before the edit.
        Personendaten_übernehmen()
        ' Kundendaten_Speichern writes only what Personendaten_übernehmen has just put into
        ' Kundendaten, and the chk_Ehegatte_andere_Versicherung click has already stored the PKV
        ' code.
        ClassProgs.Kundendaten_Speichern()
        ' Die PKV-Knöpfe und Kind_löschen leeren Versicherer in DatenVersicherung.
        ClassProgs.DatenVersicherung_speichern()
        ' Hiding the group after saving leaves the controls filled; the next opening refills them
        ' through Personendaten_setzen.
        grp_Personendaten.Visible = False
        ' The button is reset to Gainsboro here, matching the green set by
        ' btn_Grunddaten_Personen_MouseUp.
        btn_Grunddaten_Personen.BackColor = Color.Gainsboro
    End Sub

    ''' <summary>
    ''' Ein leeres Datum (noch nie gespeichert) liegt vor dem kleinsten Wert des DateTimePicker;
    ''' es wird als heute angezeigt.
    ''' </summary>
    Private Function funcGeburtstag(dtGeburt As Date) As Date
        ' In Visual Basic, Nothing for a Date is Date.MinValue (1 January of year 1), so the
        ' comparison detects a date that was never set. When the group is closed,
        ' Personendaten_übernehmen writes the picker value back, so a birthday that was never set
        ' is stored as the day the group was closed.
        If dtGeburt = Nothing Then Return Today
        ' Any other date, including one far in the past, is returned unchanged and shown as
        ' stored.
        Return dtGeburt
    End Function

    ''' <summary>
    ''' Fills every control from Kundendaten, and each insurer label from DatenVersicherung.
    ''' Personendaten_übernehmen is its reverse, so a new field needs a line in both methods, with
    ''' the same control on both sides.
    ''' </summary>
    Private Sub Personendaten_setzen()
        ' Everything inside the With block reads from the shared Kundendaten object; the insurer
        ' names are the only values taken from another object, DatenVersicherung.
        With Kundendaten
            tb_Antragsteller_Anrede.Text = .Antragsteller_Anrede
            tb_Antragsteller_Nachname.Text = .Antragsteller_Name
            tb_Antragsteller_Vorname.Text = .Antragsteller_Vorname
            ' The birthday goes through funcGeburtstag, because assigning Date.MinValue directly
            ' to a DateTimePicker would fall below the picker's smallest allowed value.
            dtp_Antragsteller_Geburtstag.Value = funcGeburtstag(.Antragesteller_dtGeburt)
            tb_Antragsteller_PK.Text = .Antragsteller_PK
            tb_Antragsteller_Steuernummer.Text = .Antragsteller_Steuernummer
            tb_Antragsteller_PK_Behörde.Text = .Antragsteller_PK_Behörde
            tb_Antragsteller_PK_Beihilfe.Text = .Antragsteller_PK_Beihilfe
            tb_Antragsteller_Versorgungsempfänger_seit.Text = .Antragsteller_Versorgungsempfänger_seit
            ' The control tb_Gehaltsgruppe holds the field Antragsteller_Besoldungsgruppe; the
            ' names differ, so search for both when changing it.
            tb_Gehaltsgruppe.Text = .Antragsteller_Besoldungsgruppe
            tb_Antragsteller_PLZ.Text = .Antragsteller_PLZ
            tb_Antragsteller_Ort.Text = .Antragsteller_Ort
            tb_Antragsteller_Weg.Text = .Antragsteller_Weg
            tb_Antragsteller_Telefon.Text = .Antragsteller_Telefon
            tb_Antragsteller_Mail.Text = .Antragsteller_EMail
            tb_Antragsteller_Dienststelle.Text = .Antragsteller_Dienststelle
            tb_Antragsteller_Dienststelle_Nr.Text = .Antragsteller_Dienststelle_Nr
            tb_Antragsteller_Dienst_PLZ.Text = .Antragsteller_Dienststelle_PLZ
            tb_Antragsteller_Dienst_Ort.Text = .Antragsteller_Dienststelle_Ort
            tb_Antragsteller_Dienst_Weg.Text = .Antragsteller_Dienststelle_Weg
            tb_Antragsteller_Dienst_Telefon.Text = .Antragsteller_Dienststelle_Telefon
            tb_Antragsteller_Dienst_Mail.Text = .Antragsteller_Dienststelle_EMail
            tb_Antragsteller_Dienststelle_BwWahl.Text = .Antragsteller_Dienststelle_BwWahl
            tb_Antragsteller_Dienststelle_Hausruf.Text = .Antragsteller_Dienststelle_Hausruf
            ' The refund percentages are stored as numbers and converted to text by assignment.
            ' Personendaten_übernehmen turns them back with Val, so 50 is shown as "50" and read
            ' back as 50.
            tb_Antragsteller_Erstattung_Beihilfe.Text = .Antragsteller_Erst_Prozent_Beihilfe
            tb_Antragsteller_Erstattung_Vers.Text = .Antragsteller_Erst_Prozent_Vers

            tb_Ehegatte_Anrede.Text = .Ehegatte_Anrede
            tb_Ehegatte_NachName.Text = .Ehegatte_Name
            tb_Ehegatte_Vorname.Text = .Ehegatte_Vorname
            ' Like the applicant's birthday, an unset spouse birthday is shown as today.
            dtp_Ehegatte_Geburtstag.Value = funcGeburtstag(.Ehegatte_dtGeburt)
            tb_Ehegatte_PK.Text = .Ehegatte_PK
            tb_Ehegatte_PLZ.Text = .Ehegatte_PLZ
            tb_Ehegatte_Ort.Text = .Ehegatte_Ort
            tb_Ehegatte_Weg.Text = .Ehegatte_Weg
            tb_Ehegatte_telefon.Text = .Ehegatte_Telefon
            ' Setting Checked from code does not raise the Click event, so
            ' chk_Ehegatte_andere_Versicherung_Click and its save do not run when the form is
            ' filled.
            chk_Ehegatte_BH_berechtigt.Checked = .Ehegatte_BH_Berechtigt
            ' Any non-zero Ehegatte_PKV checks the box. The click handler writes only 0 or 2, so
            ' in practice the box shows whether the spouse has an own PKV.
            chk_Ehegatte_andere_Versicherung.Checked = .Ehegatte_PKV <> 0
            ' The insurer name comes from DatenVersicherung, which
            ' btn_Speichern_Versicherung_Click fills for person 7. It stays empty until spouse
            ' insurance data has been saved.
            lbl_Vers_Ehegatte.Text = DatenVersicherung.Ehegatte_VersicherungName
            tb_Ehegatte_Erstattung_Beihilfe.Text = .Ehegatte_Erst_Prozent_Beihilfe
            tb_Ehegatte_Erstattung_Vers.Text = .Ehegatte_Erst_Prozent_Vers
            ' Witwe wins over Lebenspartner, and verheiratet is the fallback when neither flag is
            ' set. Ehegatte_verheiratet itself is not read here, although Personendaten_übernehmen
            ' stores it.
            If .Ehegatte_Witwe Then
                rdb_Witwe.Checked = True
            ElseIf .Ehegatte_Lebenspartner Then
                rdb_Lebenspartner.Checked = True
            Else
                rdb_verheiratet.Checked = True
            End If


            ' Children 1 to 6 follow the same pattern: name, birthday, Beihilfe flag, percentages,
            ' address and a three-way PKV choice, with the insurer label read from
            ' DatenVersicherung.
            tb_Kind1_Nachname.Text = .Kind1_Nachname
            tb_Kind1_Vorname.Text = .Kind1_Vorname
            dtp_Kind1_Geburtstag.Value = funcGeburtstag(.Kind1_dtGeburt)
            chk_Kind1_Beihilfeberechtigt.Checked = .Kind1_BH_Berechtigt
            tb_Kind1_Erstattung_Beihilfe.Text = .Kind1_Erst_Prozent_Beihilfe
            tb_Kind1_Erstattung_Vers.Text = .Kind1_Erst_Prozent_Vers
            tb_PLZ_Kind1.Text = .Kind1_PLZ
            tb_Ort_Kind1.Text = .Kind1_Ort
            tb_Weg_Kind1.Text = .Kind1_Weg
            tb_Telefon_Kind1.Text = .Kind1_Telefon
            ' KindN_PKV selects one of three radio buttons: 0 means insured with the applicant, 1
            ' with the spouse and 2 with an own PKV. A value outside 0 to 2 makes all three
            ' comparisons False, so no radio button is checked.
            rdb_Kind1_PKV_Antragsteller.Checked = .Kind1_PKV = 0
            rdb_Kind1_PKV_Ehegatte.Checked = .Kind1_PKV = 1
            rdb_Kind1_eigene_PKV.Checked = .Kind1_PKV = 2
            ' The label shows the child's own insurer, saved under byPKVfür 1 for this child. It
            ' is set even when Kind1_PKV is not 2.
            lbl_Vers_Kind1.Text = DatenVersicherung.Kind1_VersicherungName

            tb_Kind2_Nachname.Text = .Kind2_Nachname
            tb_Kind2_Vorname.Text = .Kind2_Vorname
            dtp_Kind2_Geburtstag.Value = funcGeburtstag(.Kind2_dtGeburt)
            chk_Kind2_Beihilfeberechtigt.Checked = .Kind2_BH_Berechtigt
            tb_Kind2_Erstattung_Beihilfe.Text = .Kind2_Erst_Prozent_Beihilfe
            tb_Kind2_Erstattung_Vers.Text = .Kind2_Erst_Prozent_Vers
            tb_PLZ_Kind2.Text = .Kind2_PLZ
            tb_Ort_Kind2.Text = .Kind2_Ort
            tb_Weg_Kind2.Text = .Kind2_Weg
            tb_Telefon_Kind2.Text = .Kind2_Telefon
            rdb_Kind2_PKV_Antragsteller.Checked = .Kind2_PKV = 0
            rdb_Kind2_PKV_Ehegatte.Checked = .Kind2_PKV = 1
            rdb_Kind2_eigene_PKV.Checked = .Kind2_PKV = 2
            ' For each child N, the label text comes from
            ' DatenVersicherung.KindN_VersicherungName, matching byPKVfür N in the
            ' Versicherungsdaten.
            lbl_Vers_Kind2.Text = DatenVersicherung.Kind2_VersicherungName

            tb_Kind3_Nachname.Text = .Kind3_Nachname
            tb_Kind3_Vorname.Text = .Kind3_Vorname
            dtp_Kind3_Geburtstag.Value = funcGeburtstag(.Kind3_dtGeburt)
            chk_Kind3_Beihilfeberechtigt.Checked = .Kind3_BH_Berechtigt
            tb_Kind3_Erstattung_Beihilfe.Text = .Kind3_Erst_Prozent_Beihilfe
            tb_Kind3_Erstattung_Vers.Text = .Kind3_Erst_Prozent_Vers
            tb_PLZ_Kind3.Text = .Kind3_PLZ
            tb_Ort_Kind3.Text = .Kind3_Ort
            tb_Weg_Kind3.Text = .Kind3_Weg
            tb_Telefon_Kind3.Text = .Kind3_Telefon
            rdb_Kind3_PKV_Antragsteller.Checked = .Kind3_PKV = 0
            rdb_Kind3_PKV_Ehegatte.Checked = .Kind3_PKV = 1
            rdb_Kind3_eigene_PKV.Checked = .Kind3_PKV = 2
            lbl_Vers_Kind3.Text = DatenVersicherung.Kind3_VersicherungName

            tb_Kind4_Nachname.Text = .Kind4_Nachname
            tb_Kind4_Vorname.Text = .Kind4_Vorname
            dtp_Kind4_Geburtstag.Value = funcGeburtstag(.Kind4_dtGeburt)
            chk_Kind4_Beihilfeberechtigt.Checked = .Kind4_BH_Berechtigt
            tb_Kind4_Erstattung_Beihilfe.Text = .Kind4_Erst_Prozent_Beihilfe
            tb_Kind4_Erstattung_Vers.Text = .Kind4_Erst_Prozent_Vers
            tb_PLZ_Kind4.Text = .Kind4_PLZ
            tb_Ort_Kind4.Text = .Kind4_Ort
            tb_Weg_Kind4.Text = .Kind4_Weg
            tb_Telefon_Kind4.Text = .Kind4_Telefon
            rdb_Kind4_PKV_Antragsteller.Checked = .Kind4_PKV = 0
            rdb_Kind4_PKV_Ehegatte.Checked = .Kind4_PKV = 1
            rdb_Kind4_eigene_PKV.Checked = .Kind4_PKV = 2
            lbl_Vers_Kind4.Text = DatenVersicherung.Kind4_VersicherungName

            tb_Kind5_Nachname.Text = .Kind5_Nachname
            tb_Kind5_Vorname.Text = .Kind5_Vorname
            dtp_Kind5_Geburtstag.Value = funcGeburtstag(.Kind5_dtGeburt)
            chk_Kind5_Beihilfeberechtigt.Checked = .Kind5_BH_Berechtigt
            tb_Kind5_Erstattung_Beihilfe.Text = .Kind5_Erst_Prozent_Beihilfe
            tb_Kind5_Erstattung_Vers.Text = .Kind5_Erst_Prozent_Vers
            tb_PLZ_Kind5.Text = .Kind5_PLZ
            tb_Ort_Kind5.Text = .Kind5_Ort
            tb_Weg_Kind5.Text = .Kind5_Weg
            tb_Telefon_Kind5.Text = .Kind5_Telefon
            rdb_Kind5_PKV_Antragsteller.Checked = .Kind5_PKV = 0
            rdb_Kind5_PKV_Ehegatte.Checked = .Kind5_PKV = 1
            rdb_Kind5_eigene_PKV.Checked = .Kind5_PKV = 2
            lbl_Vers_Kind5.Text = DatenVersicherung.Kind5_VersicherungName

            tb_Kind6_Nachname.Text = .Kind6_Nachname
            tb_Kind6_Vorname.Text = .Kind6_Vorname
            dtp_Kind6_Geburtstag.Value = funcGeburtstag(.Kind6_dtGeburt)
            chk_Kind6_Beihilfeberechtigt.Checked = .Kind6_BH_Berechtigt
            tb_Kind6_Erstattung_Beihilfe.Text = .Kind6_Erst_Prozent_Beihilfe
            tb_Kind6_Erstattung_Vers.Text = .Kind6_Erst_Prozent_Vers
            tb_PLZ_Kind6.Text = .Kind6_PLZ
            tb_Ort_Kind6.Text = .Kind6_Ort
            tb_Weg_Kind6.Text = .Kind6_Weg
            tb_Telefon_Kind6.Text = .Kind6_Telefon
            rdb_Kind6_PKV_Antragsteller.Checked = .Kind6_PKV = 0
            rdb_Kind6_PKV_Ehegatte.Checked = .Kind6_PKV = 1
            rdb_Kind6_eigene_PKV.Checked = .Kind6_PKV = 2
            ' Kind 6 is the last of six fixed slots. There is no loop or list, so a seventh child
            ' would need new controls and new fields throughout this file.
            lbl_Vers_Kind6.Text = DatenVersicherung.Kind6_VersicherungName
        End With
        ' Die Adresse des 1. Kindes ist wie die der anderen Kinder einzugeben.
        grp_Adresse_Kind1.Visible = True
    End Sub

    ''' <summary>
    ''' Die Art der Versicherung (KindN_PKV, Ehegatte_PKV) setzen die Klicks auf die Knöpfe selbst.
    ''' Ohne Nachname trägt ein Kind den Namen des Antragstellers (Label38: "nur wenn vom
    ''' Antragsteller abweicht").
    ''' </summary>
    Private Sub Personendaten_übernehmen()
        ' Copies the controls back into Kundendaten in the same grouping as Personendaten_setzen.
        ' It only changes the object in memory; writing to disk is left to the caller,
        ' btn_schließen_Persdaten_Click.
        With Kundendaten
            .Antragsteller_Anrede = tb_Antragsteller_Anrede.Text
            .Antragsteller_Name = tb_Antragsteller_Nachname.Text
            .Antragsteller_Vorname = tb_Antragsteller_Vorname.Text
            ' DateTimePicker.Value can carry a time of day, so .Date cuts it to midnight. The
            ' stored value then holds only the date.
            .Antragesteller_dtGeburt = dtp_Antragsteller_Geburtstag.Value.Date
            .Antragsteller_PK = tb_Antragsteller_PK.Text
            .Antragsteller_Steuernummer = tb_Antragsteller_Steuernummer.Text
            .Antragsteller_PK_Behörde = tb_Antragsteller_PK_Behörde.Text
            .Antragsteller_PK_Beihilfe = tb_Antragsteller_PK_Beihilfe.Text
            .Antragsteller_Versorgungsempfänger_seit = tb_Antragsteller_Versorgungsempfänger_seit.Text
            .Antragsteller_Besoldungsgruppe = tb_Gehaltsgruppe.Text
            .Antragsteller_PLZ = tb_Antragsteller_PLZ.Text
            .Antragsteller_Ort = tb_Antragsteller_Ort.Text
            .Antragsteller_Weg = tb_Antragsteller_Weg.Text
            .Antragsteller_Telefon = tb_Antragsteller_Telefon.Text
            .Antragsteller_EMail = tb_Antragsteller_Mail.Text
            .Antragsteller_Dienststelle = tb_Antragsteller_Dienststelle.Text
            .Antragsteller_Dienststelle_Nr = tb_Antragsteller_Dienststelle_Nr.Text
            .Antragsteller_Dienststelle_PLZ = tb_Antragsteller_Dienst_PLZ.Text
            .Antragsteller_Dienststelle_Ort = tb_Antragsteller_Dienst_Ort.Text
            .Antragsteller_Dienststelle_Weg = tb_Antragsteller_Dienst_Weg.Text
            .Antragsteller_Dienststelle_Telefon = tb_Antragsteller_Dienst_Telefon.Text
            .Antragsteller_Dienststelle_EMail = tb_Antragsteller_Dienst_Mail.Text
            .Antragsteller_Dienststelle_BwWahl = tb_Antragsteller_Dienststelle_BwWahl.Text
            .Antragsteller_Dienststelle_Hausruf = tb_Antragsteller_Dienststelle_Hausruf.Text
            ' Val reads leading digits with a period as the decimal point and stops at the first
            ' character it cannot use: "50" gives 50, "50 %" gives 50, and an empty or non-numeric
            ' field gives 0.
            .Antragsteller_Erst_Prozent_Beihilfe = Val(tb_Antragsteller_Erstattung_Beihilfe.Text)
            .Antragsteller_Erst_Prozent_Vers = Val(tb_Antragsteller_Erstattung_Vers.Text)

            .Ehegatte_Anrede = tb_Ehegatte_Anrede.Text
            .Ehegatte_Name = tb_Ehegatte_NachName.Text
            .Ehegatte_Vorname = tb_Ehegatte_Vorname.Text
            ' The same .Date cut as for the applicant. An unset birthday that was shown as today
            ' is saved as today.
            .Ehegatte_dtGeburt = dtp_Ehegatte_Geburtstag.Value.Date
            .Ehegatte_PK = tb_Ehegatte_PK.Text
            .Ehegatte_PLZ = tb_Ehegatte_PLZ.Text
            .Ehegatte_Ort = tb_Ehegatte_Ort.Text
            .Ehegatte_Weg = tb_Ehegatte_Weg.Text
            .Ehegatte_Telefon = tb_Ehegatte_telefon.Text
            .Ehegatte_BH_Berechtigt = chk_Ehegatte_BH_berechtigt.Checked
            .Ehegatte_Erst_Prozent_Beihilfe = Val(tb_Ehegatte_Erstattung_Beihilfe.Text)
            .Ehegatte_Erst_Prozent_Vers = Val(tb_Ehegatte_Erstattung_Vers.Text)
            ' All three relationship flags are stored separately from the radio buttons. Only
            ' Witwe and Lebenspartner are read back in Personendaten_setzen.
            .Ehegatte_verheiratet = rdb_verheiratet.Checked
            .Ehegatte_Lebenspartner = rdb_Lebenspartner.Checked
            .Ehegatte_Witwe = rdb_Witwe.Checked


            ' The surname and first name are stored first, so the surname default below checks the
            ' values just typed in.
            .Kind1_Nachname = tb_Kind1_Nachname.Text
            .Kind1_Vorname = tb_Kind1_Vorname.Text
            ' The applicant's surname is filled in only when a first name exists and the surname
            ' is empty. An unused slot with both fields empty stays empty. Example: Vorname "Anna"
            ' with an empty Nachname is stored with Antragsteller_Name. Because Antragsteller_Name
            ' was already updated above, a renamed applicant's new surname is used.
            If .Kind1_Nachname = "" And .Kind1_Vorname <> "" Then .Kind1_Nachname = .Antragsteller_Name
            ' The child's birthday is cut to the date in the same way as the adults' birthdays.
            .Kind1_dtGeburt = dtp_Kind1_Geburtstag.Value.Date
            .Kind1_BH_Berechtigt = chk_Kind1_Beihilfeberechtigt.Checked
            .Kind1_Erst_Prozent_Beihilfe = Val(tb_Kind1_Erstattung_Beihilfe.Text)
            .Kind1_Erst_Prozent_Vers = Val(tb_Kind1_Erstattung_Vers.Text)
            ' The child's address fields are stored even when empty. The Kind1 address group is
            ' made visible in Personendaten_setzen so that these controls can be edited like those
            ' of the other children.
            .Kind1_PLZ = tb_PLZ_Kind1.Text
            .Kind1_Ort = tb_Ort_Kind1.Text
            .Kind1_Weg = tb_Weg_Kind1.Text
            .Kind1_Telefon = tb_Telefon_Kind1.Text

            .Kind2_Nachname = tb_Kind2_Nachname.Text
            .Kind2_Vorname = tb_Kind2_Vorname.Text
            ' The same surname default applies to each further child. Only the applicant's surname
            ' is used, never the spouse's.
            If .Kind2_Nachname = "" And .Kind2_Vorname <> "" Then .Kind2_Nachname = .Antragsteller_Name
            .Kind2_dtGeburt = dtp_Kind2_Geburtstag.Value.Date
            .Kind2_BH_Berechtigt = chk_Kind2_Beihilfeberechtigt.Checked
            .Kind2_Erst_Prozent_Beihilfe = Val(tb_Kind2_Erstattung_Beihilfe.Text)
            .Kind2_Erst_Prozent_Vers = Val(tb_Kind2_Erstattung_Vers.Text)
            .Kind2_PLZ = tb_PLZ_Kind2.Text
            .Kind2_Ort = tb_Ort_Kind2.Text
            .Kind2_Weg = tb_Weg_Kind2.Text
            .Kind2_Telefon = tb_Telefon_Kind2.Text

            .Kind3_Nachname = tb_Kind3_Nachname.Text
            .Kind3_Vorname = tb_Kind3_Vorname.Text
            If .Kind3_Nachname = "" And .Kind3_Vorname <> "" Then .Kind3_Nachname = .Antragsteller_Name
            .Kind3_dtGeburt = dtp_Kind3_Geburtstag.Value.Date
            .Kind3_BH_Berechtigt = chk_Kind3_Beihilfeberechtigt.Checked
            .Kind3_Erst_Prozent_Beihilfe = Val(tb_Kind3_Erstattung_Beihilfe.Text)
            .Kind3_Erst_Prozent_Vers = Val(tb_Kind3_Erstattung_Vers.Text)
            .Kind3_PLZ = tb_PLZ_Kind3.Text
            .Kind3_Ort = tb_Ort_Kind3.Text
            .Kind3_Weg = tb_Weg_Kind3.Text
            .Kind3_Telefon = tb_Telefon_Kind3.Text

            .Kind4_Nachname = tb_Kind4_Nachname.Text
            .Kind4_Vorname = tb_Kind4_Vorname.Text
            If .Kind4_Nachname = "" And .Kind4_Vorname <> "" Then .Kind4_Nachname = .Antragsteller_Name
            .Kind4_dtGeburt = dtp_Kind4_Geburtstag.Value.Date
            .Kind4_BH_Berechtigt = chk_Kind4_Beihilfeberechtigt.Checked
            .Kind4_Erst_Prozent_Beihilfe = Val(tb_Kind4_Erstattung_Beihilfe.Text)
            .Kind4_Erst_Prozent_Vers = Val(tb_Kind4_Erstattung_Vers.Text)
            .Kind4_PLZ = tb_PLZ_Kind4.Text
            .Kind4_Ort = tb_Ort_Kind4.Text
            .Kind4_Weg = tb_Weg_Kind4.Text
            .Kind4_Telefon = tb_Telefon_Kind4.Text

            .Kind5_Nachname = tb_Kind5_Nachname.Text
            .Kind5_Vorname = tb_Kind5_Vorname.Text
            If .Kind5_Nachname = "" And .Kind5_Vorname <> "" Then .Kind5_Nachname = .Antragsteller_Name
            .Kind5_dtGeburt = dtp_Kind5_Geburtstag.Value.Date
            .Kind5_BH_Berechtigt = chk_Kind5_Beihilfeberechtigt.Checked
            .Kind5_Erst_Prozent_Beihilfe = Val(tb_Kind5_Erstattung_Beihilfe.Text)
            .Kind5_Erst_Prozent_Vers = Val(tb_Kind5_Erstattung_Vers.Text)
            .Kind5_PLZ = tb_PLZ_Kind5.Text
            .Kind5_Ort = tb_Ort_Kind5.Text
            .Kind5_Weg = tb_Weg_Kind5.Text
            .Kind5_Telefon = tb_Telefon_Kind5.Text

            .Kind6_Nachname = tb_Kind6_Nachname.Text
            .Kind6_Vorname = tb_Kind6_Vorname.Text
            If .Kind6_Nachname = "" And .Kind6_Vorname <> "" Then .Kind6_Nachname = .Antragsteller_Name
            .Kind6_dtGeburt = dtp_Kind6_Geburtstag.Value.Date
            .Kind6_BH_Berechtigt = chk_Kind6_Beihilfeberechtigt.Checked
            .Kind6_Erst_Prozent_Beihilfe = Val(tb_Kind6_Erstattung_Beihilfe.Text)
            .Kind6_Erst_Prozent_Vers = Val(tb_Kind6_Erstattung_Vers.Text)
            .Kind6_PLZ = tb_PLZ_Kind6.Text
            .Kind6_Ort = tb_Ort_Kind6.Text
            .Kind6_Weg = tb_Weg_Kind6.Text
            ' Kind6 closes the copy. The PKV radio buttons of the children are not read here, as
            ' the summary above notes.
            .Kind6_Telefon = tb_Telefon_Kind6.Text
        End With
    End Sub

    ''' <summary>
    ''' Übernimmt die Adresse des Antragstellers in die Felder des Ehegatten (wie die Knöpfe der
    ''' Kinder, frm_Hauptmenü.Kinder_PKV_und_löschen.vb).
    ''' </summary>
    Private Sub btn_gleicheAdresse_MouseUp(sender As Object, e As MouseEventArgs) Handles btn_gleicheAdresse.MouseUp
        ' The address is read from Kundendaten, not from the applicant's text boxes, so unsaved
        ' edits to the applicant's address are not copied until the Personendaten have been closed
        ' once.
        With Kundendaten
            tb_Ehegatte_PLZ.Text = .Antragsteller_PLZ
            tb_Ehegatte_Ort.Text = .Antragsteller_Ort
            tb_Ehegatte_Weg.Text = .Antragsteller_Weg
            ' The telephone number is copied as well. The spouse's e-mail and PK are left
            ' unchanged.
            tb_Ehegatte_telefon.Text = .Antragsteller_Telefon
        End With
    End Sub

    ''' <summary>
    ''' Wie die PKV-Knöpfe der Kinder (frm_Hauptmenü.Kinder_PKV_und_löschen.vb): Ehegatte_PKV ist 0 beim Antragsteller
    ''' versichert und 2 mit eigener PKV; der Ehegatte ist Person 7 der Versicherungsdaten.
    ''' </summary>
    Private Sub chk_Ehegatte_andere_Versicherung_Click(sender As Object, e As EventArgs) Handles chk_Ehegatte_andere_Versicherung.Click
        ' byPKVfür is set to 7 first. btn_Versicherung.PerformClick below selects the
        ' Versicherungsnehmer and resets byPKVfür to 0, and checking rdb_VersDaten_Ehegatte then
        ' sets it back to 7 through rdb_VersDaten_CheckedChanged.
        byPKVfür = 7
        With Kundendaten
            ' By the time a CheckBox raises Click, its Checked state has already toggled, so this
            ' branch runs when the user has just ticked the box.
            If chk_Ehegatte_andere_Versicherung.Checked Then
                ' Ehegatte_PKV must be 2 before PerformClick, because btn_Versicherung_Click shows
                ' rdb_VersDaten_Ehegatte only when Ehegatte_PKV is non-zero.
                .Ehegatte_PKV = 2
                ' The Versicherungsdaten open only when the spouse has no insurer name yet. An
                ' existing insurer is kept and only the code changes.
                If DatenVersicherung.Ehegatte_VersicherungName = "" Then
                    Konto_textfelder_mit_VN_füllen()
                    ' PerformClick runs btn_Versicherung_Click, which opens grp_Versicherung above
                    ' the Personendaten with the Versicherungsnehmer selected.
                    btn_Versicherung.PerformClick()
                    ' Checking the spouse radio button raises CheckedChanged, which loads the
                    ' spouse's (empty) insurance fields for entry.
                    rdb_VersDaten_Ehegatte.Checked = True
                End If
            Else
                ' Unticking clears the insurer name only in memory. DatenVersicherung reaches disk
                ' when btn_schließen_Persdaten_Click calls DatenVersicherung_speichern. The
                ' spouse's other insurance and account fields are kept.
                .Ehegatte_PKV = 0
                DatenVersicherung.Ehegatte_VersicherungName = ""
                lbl_Vers_Ehegatte.Text = ""
            End If
        End With

        ' Only Kundendaten is saved, without Personendaten_übernehmen, so the file gets the new
        ' PKV code together with the Kundendaten values as they were before the open edits.
        ClassProgs.Kundendaten_Speichern()
    End Sub

#End Region

#Region "Versicherungsdaten"

    ''' <summary>
    ''' Öffnet die Versicherungsdaten mit dem Versicherungsnehmer. Die Knöpfe für Ehegatte und
    ''' Kinder erscheinen nur bei eigener PKV.
    ''' </summary>
    Private Sub btn_Versicherung_Click(sender As Object, e As EventArgs) Handles btn_Versicherung.Click
        ' The green color marks the open group, and btn_Versicherung_schließen_Click resets it to
        ' Gainsboro.
        btn_Versicherung.BackColor = Color.LightGreen
        ClassProgs.CBOs_Füllen()
        ' lbl_nur_PKV follows the setting Einstellungen.flag_nur_PKV each time the group opens.
        lbl_nur_PKV.Visible = Einstellungen.flag_nur_PKV
        With Kundendaten
            ' The spouse's radio button appears for any non-zero code, but a child's only for code
            ' 2 (own PKV). Children insured through the applicant or spouse (0 or 1) have no own
            ' Versicherungsdaten here.
            rdb_VersDaten_Ehegatte.Visible = .Ehegatte_PKV <> 0
            rdb_VersDaten_Kind1.Visible = .Kind1_PKV = 2
            rdb_VersDaten_Kind2.Visible = .Kind2_PKV = 2
            rdb_VersDaten_Kind3.Visible = .Kind3_PKV = 2
            rdb_VersDaten_Kind4.Visible = .Kind4_PKV = 2
            rdb_VersDaten_Kind5.Visible = .Kind5_PKV = 2
            rdb_VersDaten_Kind6.Visible = .Kind6_PKV = 2
        End With
        With grp_Versicherung
            ' BringToFront keeps the group above grp_Personendaten, which can still be visible
            ' when this handler is reached through chk_Ehegatte_andere_Versicherung_Click.
            .BringToFront()
            .Visible = True
        End With
        ' Setting Checked to True on a radio button that is already checked raises no
        ' CheckedChanged. In that case the handler is called directly, so the fields are reloaded
        ' for the Versicherungsnehmer either way.
        If rdb_VersDaten_VN.Checked Then
            rdb_VersDaten_CheckedChanged(rdb_VersDaten_VN, e)
        Else
            ' This assignment raises CheckedChanged, which sets byPKVfür to 0 and fills the
            ' fields.
            rdb_VersDaten_VN.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Closing only hides the group and does not save. Unsaved edits stay in the text boxes, and
    ''' the Tomato color of the save button still shows them on the next opening until the fields
    ''' are reloaded.
    ''' </summary>
    Private Sub btn_Versicherung_schließen_Click(sender As Object, e As EventArgs) Handles btn_Versicherung_schließen.Click
        grp_Versicherung.Visible = False
        btn_Versicherung.BackColor = Color.Gainsboro
    End Sub

    ''' <summary>
    ''' byPKVfür: 0 Versicherungsnehmer, 1 bis 6 Kind, 7 Ehegatte (wie frm_Rechnungen).
    ''' </summary>
    Private Sub rdb_VersDaten_CheckedChanged(sender As Object, e As EventArgs) Handles rdb_VersDaten_VN.CheckedChanged, rdb_VersDaten_Ehegatte.CheckedChanged,
        rdb_VersDaten_Kind1.CheckedChanged, rdb_VersDaten_Kind2.CheckedChanged, rdb_VersDaten_Kind3.CheckedChanged, rdb_VersDaten_Kind4.CheckedChanged, rdb_VersDaten_Kind5.CheckedChanged, rdb_VersDaten_Kind6.CheckedChanged
        ' Switching radio buttons raises CheckedChanged on both the button losing and the button
        ' gaining the check. Only the gaining one gets past this line, so the fields load once per
        ' switch.
        If Not CType(sender, RadioButton).Checked Then Exit Sub

        ' byPKVfür is derived from whichever radio button is checked, with the same numbering as
        ' the summary above. If none is checked, it keeps its previous value.
        If rdb_VersDaten_VN.Checked Then byPKVfür = 0
        If rdb_VersDaten_Ehegatte.Checked Then byPKVfür = 7
        If rdb_VersDaten_Kind1.Checked Then byPKVfür = 1
        If rdb_VersDaten_Kind2.Checked Then byPKVfür = 2
        If rdb_VersDaten_Kind3.Checked Then byPKVfür = 3
        If rdb_VersDaten_Kind4.Checked Then byPKVfür = 4
        If rdb_VersDaten_Kind5.Checked Then byPKVfür = 5
        If rdb_VersDaten_Kind6.Checked Then byPKVfür = 6

        ' Each case passes one person's 15 values in the same order as
        ' btn_Speichern_Versicherung_Click passes them to Versicherung_übernehmen. The display and
        ' save paths must stay aligned person by person.
        Select Case byPKVfür
            Case 0
                ' The insurer, number and contact come from DatenVersicherung, and both accounts
                ' (premium and refund) come from Kontodaten; the two objects are saved to separate
                ' files.
                Versicherung_anzeigen(DatenVersicherung.VersicherungName, DatenVersicherung.Versicherungsnummer, DatenVersicherung.Versicherungort, DatenVersicherung.VersicherungWeg, DatenVersicherung.VersicherungTelefon, DatenVersicherung.VersicherungFax, DatenVersicherung.VersicherungEMail,
                                      Kontodaten.BankBeitragskontoVers, Kontodaten.IBANBeitragskontoVers, Kontodaten.BICBeitragskontoVers, Kontodaten.KontoinhaberBeitragskontoVers, Kontodaten.BankErstattungVers, Kontodaten.IBANErstattungVers, Kontodaten.BICErstattungVers, Kontodaten.KontoinhaberErstattungVers)
            Case 7
                ' The spouse uses the Ehegatte_ fields of both objects (person 7), not the
                ' applicant's.
                Versicherung_anzeigen(DatenVersicherung.Ehegatte_VersicherungName, DatenVersicherung.Ehegatte_Versicherungsnummer, DatenVersicherung.Ehegatte_Versicherungort, DatenVersicherung.Ehegatte_VersicherungWeg, DatenVersicherung.Ehegatte_VersicherungTelefon, DatenVersicherung.Ehegatte_VersicherungFax, DatenVersicherung.Ehegatte_VersicherungEMail,
                                      Kontodaten.Ehegatte_BankBeitragskontoVers, Kontodaten.Ehegatte_IBANBeitragskontoVers, Kontodaten.Ehegatte_BICBeitragskontoVers, Kontodaten.Ehegatte_KontoinhaberBeitragskontoVers, Kontodaten.Ehegatte_BankErstattungVers, Kontodaten.Ehegatte_IBANErstattungVers, Kontodaten.Ehegatte_BICErstattungVers, Kontodaten.Ehegatte_KontoinhaberErstattungVers)
            Case 1
                Versicherung_anzeigen(DatenVersicherung.Kind1_VersicherungName, DatenVersicherung.Kind1_Versicherungsnummer, DatenVersicherung.Kind1_Versicherungort, DatenVersicherung.Kind1_VersicherungWeg, DatenVersicherung.Kind1_VersicherungTelefon, DatenVersicherung.Kind1_VersicherungFax, DatenVersicherung.Kind1_VersicherungEMail,
                                      Kontodaten.Kind1_BankBeitragskontoVers, Kontodaten.Kind1_IBANBeitragskontoVers, Kontodaten.Kind1_BICBeitragskontoVers, Kontodaten.Kind1_KontoinhaberBeitragskontoVers, Kontodaten.Kind1_BankErstattungVers, Kontodaten.Kind1_IBANErstattungVers, Kontodaten.Kind1_BICErstattungVers, Kontodaten.Kind1_KontoinhaberErstattungVers)
            Case 2
                Versicherung_anzeigen(DatenVersicherung.Kind2_VersicherungName, DatenVersicherung.Kind2_Versicherungsnummer, DatenVersicherung.Kind2_Versicherungort, DatenVersicherung.Kind2_VersicherungWeg, DatenVersicherung.Kind2_VersicherungTelefon, DatenVersicherung.Kind2_VersicherungFax, DatenVersicherung.Kind2_VersicherungEMail,
                                      Kontodaten.Kind2_BankBeitragskontoVers, Kontodaten.Kind2_IBANBeitragskontoVers, Kontodaten.Kind2_BICBeitragskontoVers, Kontodaten.Kind2_KontoinhaberBeitragskontoVers, Kontodaten.Kind2_BankErstattungVers, Kontodaten.Kind2_IBANErstattungVers, Kontodaten.Kind2_BICErstattungVers, Kontodaten.Kind2_KontoinhaberErstattungVers)
            Case 3
                Versicherung_anzeigen(DatenVersicherung.Kind3_VersicherungName, DatenVersicherung.Kind3_Versicherungsnummer, DatenVersicherung.Kind3_Versicherungort, DatenVersicherung.Kind3_VersicherungWeg, DatenVersicherung.Kind3_VersicherungTelefon, DatenVersicherung.Kind3_VersicherungFax, DatenVersicherung.Kind3_VersicherungEMail,
                                      Kontodaten.Kind3_BankBeitragskontoVers, Kontodaten.Kind3_IBANBeitragskontoVers, Kontodaten.Kind3_BICBeitragskontoVers, Kontodaten.Kind3_KontoinhaberBeitragskontoVers, Kontodaten.Kind3_BankErstattungVers, Kontodaten.Kind3_IBANErstattungVers, Kontodaten.Kind3_BICErstattungVers, Kontodaten.Kind3_KontoinhaberErstattungVers)
            Case 4
                Versicherung_anzeigen(DatenVersicherung.Kind4_VersicherungName, DatenVersicherung.Kind4_Versicherungsnummer, DatenVersicherung.Kind4_Versicherungort, DatenVersicherung.Kind4_VersicherungWeg, DatenVersicherung.Kind4_VersicherungTelefon, DatenVersicherung.Kind4_VersicherungFax, DatenVersicherung.Kind4_VersicherungEMail,
                                      Kontodaten.Kind4_BankBeitragskontoVers, Kontodaten.Kind4_IBANBeitragskontoVers, Kontodaten.Kind4_BICBeitragskontoVers, Kontodaten.Kind4_KontoinhaberBeitragskontoVers, Kontodaten.Kind4_BankErstattungVers, Kontodaten.Kind4_IBANErstattungVers, Kontodaten.Kind4_BICErstattungVers, Kontodaten.Kind4_KontoinhaberErstattungVers)
            Case 5
                Versicherung_anzeigen(DatenVersicherung.Kind5_VersicherungName, DatenVersicherung.Kind5_Versicherungsnummer, DatenVersicherung.Kind5_Versicherungort, DatenVersicherung.Kind5_VersicherungWeg, DatenVersicherung.Kind5_VersicherungTelefon, DatenVersicherung.Kind5_VersicherungFax, DatenVersicherung.Kind5_VersicherungEMail,
                                      Kontodaten.Kind5_BankBeitragskontoVers, Kontodaten.Kind5_IBANBeitragskontoVers, Kontodaten.Kind5_BICBeitragskontoVers, Kontodaten.Kind5_KontoinhaberBeitragskontoVers, Kontodaten.Kind5_BankErstattungVers, Kontodaten.Kind5_IBANErstattungVers, Kontodaten.Kind5_BICErstattungVers, Kontodaten.Kind5_KontoinhaberErstattungVers)
            Case 6
                Versicherung_anzeigen(DatenVersicherung.Kind6_VersicherungName, DatenVersicherung.Kind6_Versicherungsnummer, DatenVersicherung.Kind6_Versicherungort, DatenVersicherung.Kind6_VersicherungWeg, DatenVersicherung.Kind6_VersicherungTelefon, DatenVersicherung.Kind6_VersicherungFax, DatenVersicherung.Kind6_VersicherungEMail,
                                      Kontodaten.Kind6_BankBeitragskontoVers, Kontodaten.Kind6_IBANBeitragskontoVers, Kontodaten.Kind6_BICBeitragskontoVers, Kontodaten.Kind6_KontoinhaberBeitragskontoVers, Kontodaten.Kind6_BankErstattungVers, Kontodaten.Kind6_IBANErstattungVers, Kontodaten.Kind6_BICErstattungVers, Kontodaten.Kind6_KontoinhaberErstattungVers)
        End Select
        ' Filling the text boxes raises their TextChanged events, which turn the save button
        ' Tomato. Resetting to Silver after loading marks the freshly loaded data as unchanged, so
        ' this must stay after the Select.
        btn_Speichern_Versicherung.BackColor = Color.Silver
    End Sub

    ''' <summary>
    ''' The 15 parameters are copied into the shared text boxes in a fixed order that must match
    ''' Versicherung_übernehmen. The BLZ and KontoNr boxes are not part of it and keep their content
    ''' when another person is selected.
    ''' </summary>
    Private Sub Versicherung_anzeigen(Name As String, Nummer As String, Ort As String, Weg As String, Telefon As String, Fax As String, EMail As String,
                                      Bank As String, IBAN As String, BIC As String, Inhaber As String,
                                      Bank_Erstattung As String, IBAN_Erstattung As String, BIC_Erstattung As String, Inhaber_Erstattung As String)
        ' Setting the combo box text can select a matching list item and raise
        ' SelectedIndexChanged, which turns the save button Tomato. rdb_VersDaten_CheckedChanged
        ' resets it afterwards.
        cbo_Versicherung.Text = Name
        ' The link label always shows the same name as the combo box;
        ' cbo_Versicherung_SelectedIndexChanged keeps it in step after a new selection.
        LinkLabel_PKV.Text = Name
        tb_Versicherungsnummer.Text = Nummer
        tb_Ort.Text = Ort
        tb_Weg.Text = Weg
        tb_Telefon.Text = Telefon
        tb_Fax.Text = Fax
        tb_Mail.Text = EMail
        tb_Beitragskonto_Bank.Text = Bank
        tb_Beitragskonto_IBAN.Text = IBAN
        tb_Beitragskonto_BIC.Text = BIC
        tb_Beitragskonto_Kontoinhaber.Text = Inhaber
        tb_Erstattungskonto_Bank.Text = Bank_Erstattung
        tb_Erstattungskonto_IBAN.Text = IBAN_Erstattung
        tb_Erstattungskonto_BIC.Text = BIC_Erstattung
        tb_Erstattungskonto_Inhaber.Text = Inhaber_Erstattung
    End Sub

    ''' <summary>
    ''' Every parameter is ByRef, so each argument, a member of DatenVersicherung or Kontodaten,
    ''' receives the text box value. Visual Basic writes back even for properties passed ByRef, by
    ''' copying in and out.
    ''' </summary>
    Private Sub Versicherung_übernehmen(ByRef Name As String, ByRef Nummer As String, ByRef Ort As String, ByRef Weg As String, ByRef Telefon As String, ByRef Fax As String, ByRef EMail As String,
                                        ByRef Bank As String, ByRef IBAN As String, ByRef BIC As String, ByRef Inhaber As String,
                                        ByRef Bank_Erstattung As String, ByRef IBAN_Erstattung As String, ByRef BIC_Erstattung As String, ByRef Inhaber_Erstattung As String)
        ' The combo box Text is used, so a name that was typed and is not in the list is saved as
        ' well.
        Name = cbo_Versicherung.Text
        Nummer = tb_Versicherungsnummer.Text
        Ort = tb_Ort.Text
        Weg = tb_Weg.Text
        Telefon = tb_Telefon.Text
        Fax = tb_Fax.Text
        EMail = tb_Mail.Text
        Bank = tb_Beitragskonto_Bank.Text
        IBAN = tb_Beitragskonto_IBAN.Text
        BIC = tb_Beitragskonto_BIC.Text
        Inhaber = tb_Beitragskonto_Kontoinhaber.Text
        Bank_Erstattung = tb_Erstattungskonto_Bank.Text
        IBAN_Erstattung = tb_Erstattungskonto_IBAN.Text
        BIC_Erstattung = tb_Erstattungskonto_BIC.Text
        Inhaber_Erstattung = tb_Erstattungskonto_Inhaber.Text
    End Sub

    ''' <summary>
    ''' Speichert die Daten der gewählten Person nach DatenVersicherung.txt und Kontodaten.dat;
    ''' der Versicherer erscheint dann auch bei der Person in den Personendaten.
    ''' </summary>
    Private Sub btn_Speichern_Versicherung_Click(sender As Object, e As EventArgs) Handles btn_Speichern_Versicherung.Click
        ' byPKVfür decides whose fields are overwritten. It holds the last radio selection, so the
        ' fields on screen and the target person match as long as they were loaded through
        ' rdb_VersDaten_CheckedChanged.
        Select Case byPKVfür
            Case 0
                ' Case 0 updates no label, because the Versicherungsnehmer has no insurer label in
                ' the Personendaten.
                Versicherung_übernehmen(DatenVersicherung.VersicherungName, DatenVersicherung.Versicherungsnummer, DatenVersicherung.Versicherungort, DatenVersicherung.VersicherungWeg, DatenVersicherung.VersicherungTelefon, DatenVersicherung.VersicherungFax, DatenVersicherung.VersicherungEMail,
                                        Kontodaten.BankBeitragskontoVers, Kontodaten.IBANBeitragskontoVers, Kontodaten.BICBeitragskontoVers, Kontodaten.KontoinhaberBeitragskontoVers, Kontodaten.BankErstattungVers, Kontodaten.IBANErstattungVers, Kontodaten.BICErstattungVers, Kontodaten.KontoinhaberErstattungVers)
            Case 7
                Versicherung_übernehmen(DatenVersicherung.Ehegatte_VersicherungName, DatenVersicherung.Ehegatte_Versicherungsnummer, DatenVersicherung.Ehegatte_Versicherungort, DatenVersicherung.Ehegatte_VersicherungWeg, DatenVersicherung.Ehegatte_VersicherungTelefon, DatenVersicherung.Ehegatte_VersicherungFax, DatenVersicherung.Ehegatte_VersicherungEMail,
                                        Kontodaten.Ehegatte_BankBeitragskontoVers, Kontodaten.Ehegatte_IBANBeitragskontoVers, Kontodaten.Ehegatte_BICBeitragskontoVers, Kontodaten.Ehegatte_KontoinhaberBeitragskontoVers, Kontodaten.Ehegatte_BankErstattungVers, Kontodaten.Ehegatte_IBANErstattungVers, Kontodaten.Ehegatte_BICErstattungVers, Kontodaten.Ehegatte_KontoinhaberErstattungVers)
                ' The label is updated at once, so the Personendaten show the new insurer without
                ' being reloaded.
                lbl_Vers_Ehegatte.Text = cbo_Versicherung.Text
            Case 1
                Versicherung_übernehmen(DatenVersicherung.Kind1_VersicherungName, DatenVersicherung.Kind1_Versicherungsnummer, DatenVersicherung.Kind1_Versicherungort, DatenVersicherung.Kind1_VersicherungWeg, DatenVersicherung.Kind1_VersicherungTelefon, DatenVersicherung.Kind1_VersicherungFax, DatenVersicherung.Kind1_VersicherungEMail,
                                        Kontodaten.Kind1_BankBeitragskontoVers, Kontodaten.Kind1_IBANBeitragskontoVers, Kontodaten.Kind1_BICBeitragskontoVers, Kontodaten.Kind1_KontoinhaberBeitragskontoVers, Kontodaten.Kind1_BankErstattungVers, Kontodaten.Kind1_IBANErstattungVers, Kontodaten.Kind1_BICErstattungVers, Kontodaten.Kind1_KontoinhaberErstattungVers)
                lbl_Vers_Kind1.Text = cbo_Versicherung.Text
            Case 2
                Versicherung_übernehmen(DatenVersicherung.Kind2_VersicherungName, DatenVersicherung.Kind2_Versicherungsnummer, DatenVersicherung.Kind2_Versicherungort, DatenVersicherung.Kind2_VersicherungWeg, DatenVersicherung.Kind2_VersicherungTelefon, DatenVersicherung.Kind2_VersicherungFax, DatenVersicherung.Kind2_VersicherungEMail,
                                        Kontodaten.Kind2_BankBeitragskontoVers, Kontodaten.Kind2_IBANBeitragskontoVers, Kontodaten.Kind2_BICBeitragskontoVers, Kontodaten.Kind2_KontoinhaberBeitragskontoVers, Kontodaten.Kind2_BankErstattungVers, Kontodaten.Kind2_IBANErstattungVers, Kontodaten.Kind2_BICErstattungVers, Kontodaten.Kind2_KontoinhaberErstattungVers)
                lbl_Vers_Kind2.Text = cbo_Versicherung.Text
            Case 3
                Versicherung_übernehmen(DatenVersicherung.Kind3_VersicherungName, DatenVersicherung.Kind3_Versicherungsnummer, DatenVersicherung.Kind3_Versicherungort, DatenVersicherung.Kind3_VersicherungWeg, DatenVersicherung.Kind3_VersicherungTelefon, DatenVersicherung.Kind3_VersicherungFax, DatenVersicherung.Kind3_VersicherungEMail,
                                        Kontodaten.Kind3_BankBeitragskontoVers, Kontodaten.Kind3_IBANBeitragskontoVers, Kontodaten.Kind3_BICBeitragskontoVers, Kontodaten.Kind3_KontoinhaberBeitragskontoVers, Kontodaten.Kind3_BankErstattungVers, Kontodaten.Kind3_IBANErstattungVers, Kontodaten.Kind3_BICErstattungVers, Kontodaten.Kind3_KontoinhaberErstattungVers)
                lbl_Vers_Kind3.Text = cbo_Versicherung.Text
            Case 4
                Versicherung_übernehmen(DatenVersicherung.Kind4_VersicherungName, DatenVersicherung.Kind4_Versicherungsnummer, DatenVersicherung.Kind4_Versicherungort, DatenVersicherung.Kind4_VersicherungWeg, DatenVersicherung.Kind4_VersicherungTelefon, DatenVersicherung.Kind4_VersicherungFax, DatenVersicherung.Kind4_VersicherungEMail,
                                        Kontodaten.Kind4_BankBeitragskontoVers, Kontodaten.Kind4_IBANBeitragskontoVers, Kontodaten.Kind4_BICBeitragskontoVers, Kontodaten.Kind4_KontoinhaberBeitragskontoVers, Kontodaten.Kind4_BankErstattungVers, Kontodaten.Kind4_IBANErstattungVers, Kontodaten.Kind4_BICErstattungVers, Kontodaten.Kind4_KontoinhaberErstattungVers)
                lbl_Vers_Kind4.Text = cbo_Versicherung.Text
            Case 5
                Versicherung_übernehmen(DatenVersicherung.Kind5_VersicherungName, DatenVersicherung.Kind5_Versicherungsnummer, DatenVersicherung.Kind5_Versicherungort, DatenVersicherung.Kind5_VersicherungWeg, DatenVersicherung.Kind5_VersicherungTelefon, DatenVersicherung.Kind5_VersicherungFax, DatenVersicherung.Kind5_VersicherungEMail,
                                        Kontodaten.Kind5_BankBeitragskontoVers, Kontodaten.Kind5_IBANBeitragskontoVers, Kontodaten.Kind5_BICBeitragskontoVers, Kontodaten.Kind5_KontoinhaberBeitragskontoVers, Kontodaten.Kind5_BankErstattungVers, Kontodaten.Kind5_IBANErstattungVers, Kontodaten.Kind5_BICErstattungVers, Kontodaten.Kind5_KontoinhaberErstattungVers)
                lbl_Vers_Kind5.Text = cbo_Versicherung.Text
            Case 6
                Versicherung_übernehmen(DatenVersicherung.Kind6_VersicherungName, DatenVersicherung.Kind6_Versicherungsnummer, DatenVersicherung.Kind6_Versicherungort, DatenVersicherung.Kind6_VersicherungWeg, DatenVersicherung.Kind6_VersicherungTelefon, DatenVersicherung.Kind6_VersicherungFax, DatenVersicherung.Kind6_VersicherungEMail,
                                        Kontodaten.Kind6_BankBeitragskontoVers, Kontodaten.Kind6_IBANBeitragskontoVers, Kontodaten.Kind6_BICBeitragskontoVers, Kontodaten.Kind6_KontoinhaberBeitragskontoVers, Kontodaten.Kind6_BankErstattungVers, Kontodaten.Kind6_IBANErstattungVers, Kontodaten.Kind6_BICErstattungVers, Kontodaten.Kind6_KontoinhaberErstattungVers)
                lbl_Vers_Kind6.Text = cbo_Versicherung.Text
        End Select
        ' Both files are written on every save, whichever of the two objects changed.
        ClassProgs.DatenVersicherung_speichern()
        ClassProgs.Kontodaten_speichern()
        ' Silver marks the current fields as saved, undoing the Tomato set by the change handlers.
        btn_Speichern_Versicherung.BackColor = Color.Silver
    End Sub

    ''' <summary>
    ''' Choosing another insurer updates the link label and marks the data as unsaved with Tomato.
    ''' </summary>
    Private Sub cbo_Versicherung_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_Versicherung.SelectedIndexChanged
        LinkLabel_PKV.Text = cbo_Versicherung.Text
        btn_Speichern_Versicherung.BackColor = Color.Tomato
    End Sub

    ''' <summary>
    ''' Any edit in the insurance or account fields marks the data as unsaved. This includes the BLZ
    ''' and KontoNr boxes, which the display and save methods do not use.
    ''' </summary>
    Private Sub Versicherung_TextChanged(sender As Object, e As EventArgs) Handles tb_Versicherungsnummer.TextChanged, tb_Ort.TextChanged, tb_Weg.TextChanged, tb_Telefon.TextChanged, tb_Fax.TextChanged, tb_Mail.TextChanged,
        tb_Beitragskonto_Bank.TextChanged, tb_Beitragskonto_IBAN.TextChanged, tb_Beitragskonto_BIC.TextChanged, tb_Beitragskonto_Kontoinhaber.TextChanged, tb_Beitragskonto_BLZ.TextChanged, tb_Beitragskonto_KontoNr.TextChanged,
        tb_Erstattungskonto_Bank.TextChanged, tb_Erstattungskonto_IBAN.TextChanged, tb_Erstattungskonto_BIC.TextChanged, tb_Erstattungskonto_Inhaber.TextChanged, tb_Erstattungskonto_BLZ.TextChanged, tb_Erstattungskonto_KontoNr.TextChanged
        ' Tomato stays until btn_Speichern_Versicherung_Click or the next load through
        ' rdb_VersDaten_CheckedChanged sets Silver.
        btn_Speichern_Versicherung.BackColor = Color.Tomato
    End Sub

    ''' <summary>
    ''' Umkehrung von btn_Beitrag_nach_Erstattung (frm_Hauptmenü.Links_Prognose_Kosten_Update.vb).
    ''' </summary>
    Private Sub btn_Erstattung_nach_Beitrag_Click(sender As Object, e As EventArgs) Handles btn_Erstattung_nach_Beitrag.Click
        ' DefaultButton2 makes No the default, so pressing Enter leaves the fields unchanged. With
        ' YesNo the only other answer is Yes, which copies.
        If MsgBox("Erstattungskonto auch als Beitragskonto setzen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, strPA) <> MsgBoxResult.No Then
            ' All six refund fields, BLZ and KontoNr included, are copied into the premium fields.
            ' This only changes the text boxes and turns the save button Tomato;
            ' btn_Speichern_Versicherung must still be pressed.
            tb_Beitragskonto_BLZ.Text = tb_Erstattungskonto_BLZ.Text
            tb_Beitragskonto_Bank.Text = tb_Erstattungskonto_Bank.Text
            tb_Beitragskonto_KontoNr.Text = tb_Erstattungskonto_KontoNr.Text
            tb_Beitragskonto_IBAN.Text = tb_Erstattungskonto_IBAN.Text
            tb_Beitragskonto_BIC.Text = tb_Erstattungskonto_BIC.Text
            tb_Beitragskonto_Kontoinhaber.Text = tb_Erstattungskonto_Inhaber.Text
        End If
    End Sub

    ''' <summary>
    ''' Das Erstattungskonto der Versicherung wird auch Erstattungskonto der Beihilfe (Gegenstück
    ''' zu Button2 in den Beihilfedaten).
    ''' </summary>
    Private Sub btn_ErstattungskontoVers_Beihilfekonto(sender As Object, e As EventArgs) Handles Button3.Click
        ' Unlike the copy between text boxes, this writes straight into Kundendaten and saves at
        ' once. The text boxes' current content is used, including edits not yet saved to the
        ' insurance data.
        If MsgBox("Gleiches Konto als Erstattungskonto für die Beihilfe setzen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, strPA) <> MsgBoxResult.No Then
            With Kundendaten
                ' Bank, IBAN, BIC and account holder are taken over. BLZ and KontoNr have no
                ' counterpart here.
                .Beihilfe_Bank = tb_Erstattungskonto_Bank.Text
                .Beihilfe_IBAN = tb_Erstattungskonto_IBAN.Text
                .Beihilfe_BIC = tb_Erstattungskonto_BIC.Text
                .Beihilfe_Kontoinhaber = tb_Erstattungskonto_Inhaber.Text
            End With
            ClassProgs.Kundendaten_Speichern()
        End If
    End Sub

    ''' <summary>
    ''' This is the same as the previous handler, but it takes the premium account text boxes as the
    ''' source for the Beihilfe refund account.
    ''' </summary>
    Private Sub btn_BeitragskontoVers_Beihilfekonto(sender As Object, e As EventArgs) Handles Button4.Click
        If MsgBox("Gleiches Konto als Erstattungskonto für die Beihilfe setzen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, strPA) <> MsgBoxResult.No Then
            With Kundendaten
                .Beihilfe_Bank = tb_Beitragskonto_Bank.Text
                .Beihilfe_IBAN = tb_Beitragskonto_IBAN.Text
                .Beihilfe_BIC = tb_Beitragskonto_BIC.Text
                .Beihilfe_Kontoinhaber = tb_Beitragskonto_Kontoinhaber.Text
            End With
            ' Kundendaten is saved at once, independent of the insurance data's save button.
            ClassProgs.Kundendaten_Speichern()
        End If
    End Sub

#End Region

End Class
