Imports System.ComponentModel

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

#Region "Beihilfestellen: Anträge als .pdf, Druckvorschau der Summen"

    ''' <summary>
    ''' Each button in this region passes only a file name, with no folder, to PDF_anzeigen, and the
    ''' file name alone decides which form is opened. Renaming a PDF on disk means changing the
    ''' string in its handler.
    ''' </summary>
    Private Sub btn_Antrag_Erlangen_Click(sender As Object, e As EventArgs) Handles btn_Antrag_Erlangen.Click
        PDF_anzeigen("Erlangen_Beihilfeantrag.pdf")
    End Sub

    ''' <summary>
    ''' The handler name spells the state differently from the file. Only the quoted file name
    ''' matters for what is opened.
    ''' </summary>
    Private Sub btn_Antrag_Sachen_Langfassung_Click(sender As Object, e As EventArgs) Handles btn_Antrag_Sachen_Langfassung.Click
        PDF_anzeigen("Sachsen_Antrag_lang.pdf")
    End Sub

    Private Sub btn_Sachsen_Antrag_kurz_Click(sender As Object, e As EventArgs) Handles btn_Sachsen_Antrag_kurz.Click
        PDF_anzeigen("Sachsen_Antrag_kurz.pdf")
    End Sub

    Private Sub btn_Sachsen_Pflege_Click(sender As Object, e As EventArgs) Handles btn_Sachsen_Pflege.Click
        PDF_anzeigen("Sachsen_Anlage_Pflege.pdf")
    End Sub

    ''' <summary>
    ''' The short and long variants are separate PDF files, and each has its own button.
    ''' </summary>
    Private Sub btn_BAV_kurz_Click(sender As Object, e As EventArgs) Handles btn_BAV_kurz.Click
        PDF_anzeigen("BAV_Kurzantrag.pdf")
    End Sub

    Private Sub btn_BAV_lang_Click(sender As Object, e As EventArgs) Handles btn_BAV_lang.Click
        PDF_anzeigen("BAV_Antrag_lang.pdf")
    End Sub

    ''' <summary>
    ''' This button opens the main application. The three extra forms of this office open from the
    ''' check boxes below, not from buttons.
    ''' </summary>
    Private Sub btn_BaWü_Antrag_Click(sender As Object, e As EventArgs) Handles btn_BaWü_Antrag.Click
        PDF_anzeigen("BaWü_Beihilfeantrag.pdf")
    End Sub

    ' Die drei Kästchen mit dem Formularbild brauchen ein eigenes Formular; angekreuzt wird es
    ' angezeigt. Das Kreuz selbst druckt Beihilfe_BaWü_drucken.
    Private Sub chk_BaWÜ_KTG_CheckedChanged(sender As Object, e As EventArgs) Handles chk_BaWÜ_KTG.CheckedChanged
        ' The PDF opens only when the box becomes checked, and unchecking does nothing.
        ' CheckedChanged also fires when code sets Checked, so ticking the box from code opens the
        ' PDF as well.
        If chk_BaWÜ_KTG.Checked Then PDF_anzeigen("BaWü_Antrag_Krankenhaustagegeld.pdf")
    End Sub

    ''' <summary>
    ''' This follows the same pattern as chk_BaWÜ_KTG: the PDF appears once for each change to
    ''' checked, not on every click.
    ''' </summary>
    Private Sub chk_BaWÜ_häuslichePflege_CheckedChanged(sender As Object, e As EventArgs) Handles chk_BaWÜ_häuslichePflege.CheckedChanged
        If chk_BaWÜ_häuslichePflege.Checked Then PDF_anzeigen("BaWü_Antrag_Pauschalzuschlag_häusliche_Pflege.pdf")
    End Sub

    ''' <summary>
    ''' Nothing here resets the box after the PDF is shown, so the tick stays in place for later
    ''' printing.
    ''' </summary>
    Private Sub chk_BaWÜ_Wohngruppe_CheckedChanged(sender As Object, e As EventArgs) Handles chk_BaWÜ_Wohngruppe.CheckedChanged
        If chk_BaWÜ_Wohngruppe.Checked Then PDF_anzeigen("BaWü_Antrag_Pauschalzuschlag_Wohngruppe.pdf")
    End Sub

    Private Sub btn_BayKK_Antrag_Click(sender As Object, e As EventArgs) Handles btn_BayKK_Antrag.Click
        PDF_anzeigen("BayBKK_Beihilfeantrag.pdf")
    End Sub

    ''' <summary>
    ''' Care applications get their own file beside the general application, here and for several
    ''' offices below.
    ''' </summary>
    Private Sub btn_BayKK_Antrag_Pflege_Click(sender As Object, e As EventArgs) Handles btn_BayKK_Antrag_Pflege.Click
        PDF_anzeigen("BayBKK_Beihilfeantrag_Pflege.pdf")
    End Sub

    Private Sub btn_Bayern_Antrag_Click(sender As Object, e As EventArgs) Handles btn_Bayern_Antrag.Click
        PDF_anzeigen("Bayern_Beihilfeantrag.pdf")
    End Sub

    Private Sub btn_Bayern_Abschlag_Click(sender As Object, e As EventArgs) Handles btn_Bayern_Abschlag.Click
        PDF_anzeigen("Bayern_Abschlag.pdf")
    End Sub

    Private Sub btn_Bayern_Pflege_Click(sender As Object, e As EventArgs) Handles btn_Bayern_Pflege.Click
        PDF_anzeigen("Bayern_Beihilfeantrag_Pflege.pdf")
    End Sub

    Private Sub btn_Bayern_Unfall_Click(sender As Object, e As EventArgs) Handles btn_Bayern_Unfall.Click
        PDF_anzeigen("Bayern_Unfall.pdf")
    End Sub

    Private Sub btn_Bayern_Vollmacht_Click(sender As Object, e As EventArgs) Handles btn_Bayern_Vollmacht.Click
        PDF_anzeigen("Bayern_Vollmacht.pdf")
    End Sub

    Private Sub btn_Bayern_chronisch_Click(sender As Object, e As EventArgs) Handles btn_Bayern_chronisch.Click
        PDF_anzeigen("Bayern_chronische_Krankheit.pdf")
    End Sub

    Private Sub btn_Beihilfeantrag_MV_Click(sender As Object, e As EventArgs) Handles btn_Beihilfeantrag_MV.Click
        PDF_anzeigen("MV_Beihilfeantrag.pdf")
    End Sub

    Private Sub btn_MV_Pflege_Click(sender As Object, e As EventArgs) Handles btn_MV_Pflege.Click
        PDF_anzeigen("MV_Pflegeantrag.pdf")
    End Sub

    Private Sub btn_Bremen_Performa_Antrag_Click(sender As Object, e As EventArgs) Handles btn_Bremen_Performa_Antrag.Click
        PDF_anzeigen("Bremen_Performa_Beihilfeantrag.pdf")
    End Sub

    Private Sub btn_Bremen_Bürger_Antrag_Click(sender As Object, e As EventArgs) Handles btn_Bremen_Bürger_Antrag.Click
        PDF_anzeigen("Bremen_Bürgerschaft_Beihilfeantrag.pdf")
    End Sub

    Private Sub btn_Bremen_Magistrat_Antrag_Click(sender As Object, e As EventArgs) Handles btn_Bremen_Magistrat_Antrag.Click
        PDF_anzeigen("Bremen_Magistrat_Beihilfeantrag.pdf")
    End Sub

    Private Sub btn_Bremen_Radio_Click(sender As Object, e As EventArgs) Handles btn_Bremen_Radio.Click
        PDF_anzeigen("Bremen_Radio_Bremen_Beihilfeantrag.pdf")
    End Sub

    Private Sub btn_Bremen_Pflege_Click(sender As Object, e As EventArgs) Handles btn_Bremen_Pflege.Click
        PDF_anzeigen("Bremen_Beihilfeantrag_Pflege.pdf")
    End Sub

    ''' <summary>
    ''' The KVW buttons each open a separate file. The Kinder file is an attachment rather than an
    ''' application.
    ''' </summary>
    Private Sub btn_KVW_Kurzantrag_Click(sender As Object, e As EventArgs) Handles btn_KVW_Kurzantrag.Click
        PDF_anzeigen("KVW_Kurzantrag.pdf")
    End Sub

    Private Sub btn_KVW_Antrag_lang_Click(sender As Object, e As EventArgs) Handles btn_KVW_Antrag_lang.Click
        PDF_anzeigen("KVW_Antrag_lang.pdf")
    End Sub

    Private Sub btn_KVW_Antrag_Pflege_Click(sender As Object, e As EventArgs) Handles btn_KVW_Antrag_Pflege.Click
        PDF_anzeigen("KVW_Antrag_Pflege.pdf")
    End Sub

    Private Sub btn_KVW_Anlage_Kinder_Click(sender As Object, e As EventArgs) Handles btn_KVW_Anlage_Kinder.Click
        PDF_anzeigen("KVW_Anlage_Kinder.pdf")
    End Sub

    Private Sub btn_NKVK_Kurzantrag_Click(sender As Object, e As EventArgs) Handles btn_NKVK_Kurzantrag.Click
        PDF_anzeigen("NKVK_Antrag.pdf")
    End Sub

    ''' <summary>
    ''' The full-application button opens the Stammblatt file, while the short one opens the file
    ''' named only Antrag.
    ''' </summary>
    Private Sub btn_NKVK_Vollantrag_Click(sender As Object, e As EventArgs) Handles btn_NKVK_Vollantrag.Click
        PDF_anzeigen("NKVK_Stammblatt.pdf")
    End Sub

    Private Sub btn_SH_Kurzantrag_Click(sender As Object, e As EventArgs) Handles btn_SH_Kurzantrag.Click
        PDF_anzeigen("SH_Beihilfeantrag_allgemein.pdf")
    End Sub

    ''' <summary>
    ''' Despite "lang" in the handler name, this handler opens the care application file of the same
    ''' office.
    ''' </summary>
    Private Sub btn_SH_Beihilfeantrag_lang_Click(sender As Object, e As EventArgs) Handles btn_SH_Beihilfeantrag_lang.Click
        PDF_anzeigen("SH_Beihilfeantrag_Pflege.pdf")
    End Sub

    Private Sub btn_SH_Beihilfeantrag_Beiblatt_Click(sender As Object, e As EventArgs) Handles btn_SH_Beihilfeantrag_Beiblatt.Click
        PDF_anzeigen("SH_Beiblatt_pers_Daten.pdf")
    End Sub

    ''' <summary>
    ''' The handler name mentions pages one to three, but only the short application file is opened.
    ''' </summary>
    Private Sub btn_VRK_Antrag_S1_S3_Click(sender As Object, e As EventArgs) Handles btn_VRK_Antrag_S1_S3.Click
        PDF_anzeigen("VRK_Kurzantrag.pdf")
    End Sub

    ' Wie btn_NRW_Kurzantrag: nur die Vorschau; Drucken und Einreichen über "Drucken" mit der hier
    ' gewählten Form.
    Private Sub btn_NVK_kurz_Click(sender As Object, e As EventArgs) Handles btn_NVK_kurz.Click
        ' Both flags are form fields, not parameters, so they must be set before
        ' Druck_einleiten_NVK runs. The user prints later from the preview.
        flag_Antrag_kurz = True
        flag_Druckvorschau = True
        Druck_einleiten_NVK()
    End Sub

    ''' <summary>
    ''' flag_Antrag_kurz has to be reset explicitly here. Otherwise an earlier click on btn_NVK_kurz
    ''' would leave it True for this call.
    ''' </summary>
    Private Sub btn_NVK_Antrag_Click(sender As Object, e As EventArgs) Handles btn_NVK_Antrag.Click
        flag_Antrag_kurz = False
        flag_Druckvorschau = True
        Druck_einleiten_NVK()
    End Sub

    ''' <summary>
    ''' Summen für den Pflegeantrag der Stadt München in der Vorschau, aus der gedruckt wird: Seite 1
    ''' Antragsteller und Ehegatte, Seite 2 die Kinder.
    ''' </summary>
    Private Sub btn_Antrag_München_Pflege_Click(sender As Object, e As EventArgs) Handles btn_Antrag_München_Pflege.Click
        ' Both sheets are prepared as previews, and printing starts from those preview windows.
        flag_Druckvorschau = True
        ' Page two repeats the same three steps. It clears with Druckhandler_löschen, checks the
        ' form image with CheckFormular_vorhanden, then starts the sheet with its own drawing
        ' routine.
        Druckhandler_löschen()
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "München_ZusammenstellungSummen_Pflege_S1.jpg")
        ' Both pages pass the same title and the same two Boolean arguments; only the drawing
        ' routine and the form image differ.
        Druck_einleiten_ein_Blatt(AddressOf Beihilfe_München_Pflege_drucken_S1, "Zusammenfassung Summen München Pflege", False, True)
        ' Page two lists only children. With no entries in listPosKinder the method ends after
        ' page one, and with one or more child positions a second preview follows.
        If listPosKinder.Count = 0 Then Exit Sub
        Druckhandler_löschen()
        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "München_ZusammenstellungSummen_Pflege_S2.jpg")
        Druck_einleiten_ein_Blatt(AddressOf Beihilfe_München_Pflege_drucken_S2, "Zusammenfassung Summen München Pflege", False, True)
    End Sub

    ''' <summary>
    ''' Clicking the info label opens the help entry for the key "PBeaK". The key string has to
    ''' match the help topic.
    ''' </summary>
    Private Sub lbl_PBeak_info_Click(sender As Object, e As EventArgs) Handles lbl_PBeak_info.Click
        Hilfe_anzeigen("PBeaK")
    End Sub

#End Region

#Region "Links der Beihilfestellen und Versicherungen"

    ''' <summary>
    ''' LinkVisited is set before Process.Start, so the label switches to its visited colour even
    ''' when opening the address fails. Passing a web address relies on the shell to choose the
    ''' default browser.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        LinkLabel1.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.erlangen.de")
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        LinkLabel2.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.formswebfiller.de")
    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        LinkLabel4.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.lbesa-mv.de")
    End Sub

    Private Sub LinkLabel10_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        LinkLabel10.LinkVisited = True
        ' Unlike the other link labels in this region, this one opens a local PDF through
        ' PDF_anzeigen rather than a web page.
        PDF_anzeigen("MV_Abschlag.pdf")
    End Sub

    Private Sub LinkLabel8_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        LinkLabel8.LinkVisited = True
        System.Diagnostics.Process.Start("https://lbv.landbw.de/beihilfe")
    End Sub

    Private Sub LinkLabel24_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel24.LinkClicked
        LinkLabel24.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.schleswig-holstein.de/dlzp")
    End Sub

    Private Sub LinkLabel_BAA_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_BAA.LinkClicked
        LinkLabel_BAA.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.arbeitsagentur.de")
    End Sub

    Private Sub LinkLabel_Beihilfe_BY_BKK_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_Beihilfe_BY_BKK.LinkClicked
        LinkLabel_Beihilfe_BY_BKK.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.vkb.de")
    End Sub

    Private Sub LinkLabel_KVW_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_KVW.LinkClicked
        LinkLabel_KVW.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.kvw-muenster.de")
    End Sub

    Private Sub LinkLabel_NVK_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_NVK.LinkClicked
        LinkLabel_NVK.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.nvk.de")
    End Sub

    Private Sub LinkLabel_Sachsen_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_Sachsen.LinkClicked
        LinkLabel_Sachsen.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.lsf.sachsen.de")
    End Sub

    Private Sub LinkLabel_PKV_Generali_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_PKV_Generali.LinkClicked
        LinkLabel_PKV_Generali.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.generali.de")
    End Sub

#End Region

#Region "Eintragungen für die Formulare der Versicherungen"

    ''' <summary>
    ''' Both insurer buttons in this region open an address sheet PDF, not a claim form.
    ''' </summary>
    Private Sub btn_Continentale_Anschreiben_Click(sender As Object, e As EventArgs) Handles btn_Continentale_Anschreiben.Click
        PDF_anzeigen("Continentale_Adressblatt.pdf")
    End Sub

    Private Sub btn_Generali_Antrag_Click(sender As Object, e As EventArgs) Handles btn_Generali_Antrag.Click
        PDF_anzeigen("Generali_Adressblatt.pdf")
    End Sub

    ' Die Unterpunkte (Konto, Unfallart) gelten nur mit dem Kästchen darüber.
    Private Sub chk_Einreichung_Central_Konto_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Einreichung_Central_Konto.CheckedChanged
        ' Enabling or disabling the group box switches all of its child controls at once. Values
        ' already entered stay in the fields when the box is unchecked.
        grp_Central_Konto.Enabled = chk_Einreichung_Central_Konto.Checked
    End Sub

    Private Sub chk_Einreichung_Central_Unfall_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Einreichung_Central_Unfall.CheckedChanged
        ' The accident details follow the same rule as the account group above.
        grp_Central_Unfall.Enabled = chk_Einreichung_Central_Unfall.Checked
    End Sub

    Private Sub chk_Unfall_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Unfall.CheckedChanged
        ' Hiding chk_Fremdverschulden does not clear its Checked state, so a tick set earlier
        ' survives unchecking chk_Unfall.
        chk_Fremdverschulden.Visible = chk_Unfall.Checked
    End Sub

    ''' <summary>Wie tb_Einreichung_Central_KTG_bis_Validating.</summary>
    Private Sub tb_Einreichung_Central_KTG_von_Validating(sender As Object, e As CancelEventArgs) Handles tb_Einreichung_Central_KTG_von.Validating
        ' An empty or blank field is accepted, so the date is optional. Trim is used only for this
        ' emptiness test.
        If Trim(tb_Einreichung_Central_KTG_von.Text) = "" Then Exit Sub
        ' The text must be exactly ten characters and also pass IsDate, which parses by the
        ' current culture. A date typed without leading zeros may pass IsDate but fails the length
        ' test, and spaces around the text count toward the ten characters.
        If tb_Einreichung_Central_KTG_von.Text.Length <> 10 Or Not IsDate(tb_Einreichung_Central_KTG_von.Text) Then
            MsgBox("Kein gültiges Datum", vbExclamation, strPI)
            ' Setting Cancel keeps the focus in the field until the text is valid or cleared.
            e.Cancel = True
        End If
    End Sub

    ' Eingabefelder der Formulare: gelb beim Bearbeiten (wie tb_Suchen), danach weiß (wie
    ' tb_Signal_IBAN).
    Private Sub Formularfeld_Enter(sender As Object, e As EventArgs) Handles tb_Signal_IBAN.Enter, tb_Signal_Rechnungsgeber.Enter,
        tb_Einreichung_Central_KTG_von.Enter, tb_Einreichung_Central_KTG_bis.Enter,
        tb_Beihilfe_BY_Beamtenkasse_vom.Enter, tb_Beihilfe_BY_Beamtenkasse_bis.Enter, tb_Beihilfe_BY_Beamtenkasse_Land.Enter,
        tb_Beihilfe_BY_Beamtenkasse_Person.Enter, tb_Beihilfe_BY_Beamtenkasse_Verwandtverhältnis.Enter,
        tb_Beihilfe_BY_Beamtenkasse_Pflegeperson.Enter, tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Weg.Enter,
        tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Ort.Enter, tb_Beihilfe_BY_Beamtenkasse_Monate_Pflege.Enter,
        tb_Beihilfe_BY_Pflegeunterbrechung_vom.Enter, tb_Beihilfe_BY_Pflegeunterbrechung_bis.Enter
        ' The cast assumes every control in the Handles list is a TextBox. Adding another control
        ' type to the list would throw InvalidCastException here.
        CType(sender, TextBox).BackColor = Color.Yellow
    End Sub

    Private Sub Formularfeld_Leave(sender As Object, e As EventArgs) Handles tb_Signal_Rechnungsgeber.Leave,
        tb_Einreichung_Central_KTG_von.Leave, tb_Einreichung_Central_KTG_bis.Leave,
        tb_Beihilfe_BY_Beamtenkasse_vom.Leave, tb_Beihilfe_BY_Beamtenkasse_bis.Leave, tb_Beihilfe_BY_Beamtenkasse_Land.Leave,
        tb_Beihilfe_BY_Beamtenkasse_Person.Leave, tb_Beihilfe_BY_Beamtenkasse_Verwandtverhältnis.Leave,
        tb_Beihilfe_BY_Beamtenkasse_Pflegeperson.Leave, tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Weg.Leave,
        tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Ort.Leave, tb_Beihilfe_BY_Beamtenkasse_Monate_Pflege.Leave,
        tb_Beihilfe_BY_Pflegeunterbrechung_vom.Leave, tb_Beihilfe_BY_Pflegeunterbrechung_bis.Leave
        ' This uses the same cast as Formularfeld_Enter, so the same TextBox-only rule applies to
        ' this Handles list.
        CType(sender, TextBox).BackColor = Color.White
    End Sub

#End Region

End Class
