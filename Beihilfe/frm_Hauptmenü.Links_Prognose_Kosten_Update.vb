Imports System.Text

Partial Public Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All three flags are cleared first. Then only the first checked button, in the order
    ''' verheiratet, Lebenspartner, Witwe, sets its flag. Example: clicking Witwe leaves verheiratet
    ''' and Lebenspartner False and sets Witwe True; with no button checked, all three stay False.
    ''' </summary>
    Private Sub rdb_verheiratet_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdb_verheiratet.MouseUp, rdb_Witwe.MouseUp, rdb_Lebenspartner.MouseUp

        Kundendaten.Ehegatte_verheiratet = False
        Kundendaten.Ehegatte_Lebenspartner = False
        Kundendaten.Ehegatte_Witwe = False
        If rdb_verheiratet.Checked = True Then
            Kundendaten.Ehegatte_verheiratet = True
        ElseIf rdb_Lebenspartner.Checked = True Then
            Kundendaten.Ehegatte_Lebenspartner = True
        ElseIf rdb_Witwe.Checked = True Then
            Kundendaten.Ehegatte_Witwe = True
        End If

    End Sub
    ''' <summary>
    ''' Land goes into the notice text. Website is opened only when the user answers Yes, and
    ''' Button2 makes No the default.
    ''' </summary>
    Private Sub Antrag_Online(ByVal Land As String, ByVal Website As String)
        Dim strInfo As String

        ' Chr(34) puts double quotes around the form names in the notice.
        strInfo = "Für " & Land & " wird z. Zt. nur der" & vbLf & vbLf & Chr(34) & _
            "Kurzantrag auf Zahlung einer Beihilfe" & Chr(34) & vbLf & vbLf & "bzw. die " & Chr(34) & "Zusammenaufstellung der Aufwendungen" & Chr(34) & vbLf & vbLf & "direkt ausgedruckt." & vbLf & vbLf & _
            "Dies in der Funktion " & Chr(34) & "Rechnungen/Einreichungen" & Chr(34) & vbLf & vbLf & _
            "Für den großen Beihilfeantrag nutzen Sie bitte die Online Funktion zum Ausfüllen, ausdrucken und speichern Ihres Antrages." & vbLf & vbLf & _
            "Website für den " & Chr(34) & "großen" & Chr(34) & " Beihilfeantrag anzeigen?"
        If MessageBox.Show(strInfo, strPI, MessageBoxButtons.YesNo, _
                                      MessageBoxIcon.Information, _
                                      MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            System.Diagnostics.Process.Start(Website)
        End If


    End Sub
    ''' <summary>
    ''' This builds the program information text and toggles grp_Info: one click shows it, the next
    ''' click hides it. The text is rebuilt on every click, including the click that hides the
    ''' panel.
    ''' </summary>
    Private Sub lbl_Info_Lizenz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Info_Lizenz.Click

        Dim strText As String
        Dim strLeerzeile As String


        ' The phone, fax, mobile and e-mail lines come from My.Settings.
        strText = "(C) Softwareerstellung/EDV-Dienstleistungen" & vbLf & "Erika Mustermann" & vbLf & _
                    "12345 Musterstadt, Musterweg 1" & vbLf & vbLf & _
        "Tel.: " & My.Settings.TelefonNr & vbLf & _
        "Fax: " & My.Settings.FaxNummer & vbLf & _
        "Handy: " & My.Settings.Handy & vbLf & _
        "E-Mail: " & My.Settings.Email & vbLf & _
        ProgVariablen.WebSiteGewerbe & vbLf & _
        "----------------------------------" & _
        vbLf & "Programmstatus: " & vbLf
        strLeerzeile = vbLf

        ' The status lines work like this. A full version with a non-empty Name_JL prints an end
        ' date. A full version without one prints "unlimited". Otherwise the text says demo, plus
        ' an order note when BestellungGedruckt is set.
        If flag_Vollversion = True Then
            If ProgVariablen.Name_JL <> "" Then
                ' When Ablaufdatum equals the date compared here, the line shows 31.12. followed
                ' by strLizenzJahr. Any other Ablaufdatum is shown as stored.
                If Einstellungen.Ablaufdatum = CDate("01.01.9999") Then
                    strText = strText & strLeerzeile & "Vollversion gültig bis: 31.12." & strLizenzJahr
                Else
                    strText = strText & strLeerzeile & "Vollversion gültig bis: " & Einstellungen.Ablaufdatum
                End If
            Else
                strText = strText & vbLf & "Vollversion unbegrenzt gültig"
            End If
        Else
            ' The order note appears only for the demo version.
            strText = strText & vbLf & "Demoversion"
            If Einstellungen.BestellungGedruckt = True Then
                strText &= vbLf & "(Bestellung versandt, warten auf Freischaltung)"
            End If

        End If
        ' dtInstallation is printed in the short date format of the current culture.
        strText = strText & lf2 & "installiert seit: " & dtInstallation.ToShortDateString
        With grp_Info
            .Location = New System.Drawing.Point(835, 4)
            .Size = New System.Drawing.Size(400, 400)
            If .Visible = True Then .Visible = False Else .Visible = True
        End With

        With lbl_Info
            .Location = New System.Drawing.Point(9, 10)
            .Size = New System.Drawing.Size(355, 240)
            .Text = strText
        End With


    End Sub
    Private Sub lbl_Art_Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Art_Hilfe.Click
        ' This opens topic 53 directly, without the beep that Hilfe_anzeigen adds.
        Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "53")
    End Sub

    ''' <summary>
    ''' frm_Prognose is prepared in three steps: the deduction note, then the patient buttons, then
    ''' showing the form and starting the evaluation by a simulated click.
    ''' </summary>
    Private Sub btn_Prognose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Prognose.Click

        Me.Enabled = False
        With frm_Prognose

            ' Each later matching If overwrites the note, so the last true flag wins. The order of
            ' priority is Kostendämpfung, then nachgelagert, then vorgelagert, then the 10 %
            ' Eigenbehalt text, then this default. Example: flag_Beihilfe_kein_Abzug False
            ' together with flag_Kostendämpfung_Beihilfe True shows the Kostendämpfung text.
            .lbl_Info_Prognose_Beihilfe.Text = "Es werden keine Abzüge vorgenommen."

            If Kundendaten.flag_Beihilfe_kein_Abzug = False Then _
                .lbl_Info_Prognose_Beihilfe.Text = "In der Spalte Abzug wird bei Medikamenten der gesetzl. Eigenbehalt von 10%" & vbLf & _
                                                  "mindestens 5 €, max. 10 € eingetragen." & vbLf & _
                                                   "Ob dies tatsächlich abgezogen wird hängt von verschiedenen Faktoren ab" & vbLf & _
                                                   "und kann nicht als regelmäßig betrachtet werden."

            ' ToString("C") formats the fixed amount as currency of the current culture, for
            ' example 5 as 5,00 € under a German culture.
            If Kundendaten.flag_Festbetrag_Abschlag_Beihilfe_vorgelagert = True Then _
                .lbl_Info_Prognose_Beihilfe.Text = "Es wird ein Festbetrag von " & Kundendaten.dblFestbetrag_Abschlag_Beihilfe.ToString("C") & " von der Summe jeder Verordnung abgezogen."
            If Kundendaten.flag_Festbetrag_Abschlag_Beihilfe_nachgelagert = True Then _
                .lbl_Info_Prognose_Beihilfe.Text = "Es wird ein Festbetrag von " & Kundendaten.dblFestbetrag_Abschlag_Beihilfe.ToString("C") & " von der Erstattung jeder Verordnung abgezogen."

            If Kundendaten.flag_Kostendämpfung_Beihilfe = True Then _
                .lbl_Info_Prognose_Beihilfe.Text = "Es werden Abzüge nach einem Kostendämpfungsgesetz vorgenommen."

            'Checkbuttons auf unsichtbar stellen, dann je nach Vorhandensein eines Patienten sichtbar machen.
            .rdb_Ehegatte.Visible = False
            .rdb_Kind1.Visible = False
            .rdb_Kind2.Visible = False
            .rdb_Kind3.Visible = False
            .rdb_Kind4.Visible = False
            .rdb_Kind5.Visible = False
            .rdb_Kind6.Visible = False
            .rdb_BRE_Ehegatte.Visible = False
            .rdb_BRE_Kind1.Visible = False
            .rdb_BRE_Kind2.Visible = False
            .rdb_BRE_Kind3.Visible = False
            .rdb_BRE_Kind4.Visible = False
            .rdb_BRE_Kind5.Visible = False
            .rdb_BRE_Kind6.Visible = False

            ' A person counts as present when their first name is not empty. The spouse buttons
            ' keep their designed text; only the children's buttons take the child's first name.
            If Kundendaten.Ehegatte_Vorname <> "" Then
                .rdb_Ehegatte.Visible = True
                .rdb_BRE_Ehegatte.Visible = True
            End If
            ' A non-empty Kind1_Vorname makes both Kind1 buttons visible, with that name as their
            ' caption. An empty Kind2_Vorname keeps both Kind2 buttons hidden.
            If Kundendaten.Kind1_Vorname <> "" Then
                .rdb_Kind1.Visible = True
                .rdb_Kind1.Text = Kundendaten.Kind1_Vorname
                .rdb_BRE_Kind1.Visible = True
                .rdb_BRE_Kind1.Text = Kundendaten.Kind1_Vorname
            End If
            If Kundendaten.Kind2_Vorname <> "" Then
                .rdb_Kind2.Visible = True
                .rdb_Kind2.Text = Kundendaten.Kind2_Vorname
                .rdb_BRE_Kind2.Visible = True
                .rdb_BRE_Kind2.Text = Kundendaten.Kind2_Vorname
            End If
            If Kundendaten.Kind3_Vorname <> "" Then
                .rdb_Kind3.Visible = True
                .rdb_Kind3.Text = Kundendaten.Kind3_Vorname
                .rdb_BRE_Kind3.Visible = True
                .rdb_BRE_Kind3.Text = Kundendaten.Kind3_Vorname
            End If
            If Kundendaten.Kind4_Vorname <> "" Then
                .rdb_Kind4.Visible = True
                .rdb_Kind4.Text = Kundendaten.Kind4_Vorname
                .rdb_BRE_Kind4.Visible = True
                .rdb_BRE_Kind4.Text = Kundendaten.Kind4_Vorname
            End If
            If Kundendaten.Kind5_Vorname <> "" Then
                .rdb_Kind5.Visible = True
                .rdb_Kind5.Text = Kundendaten.Kind5_Vorname
                .rdb_BRE_Kind5.Visible = True
                .rdb_BRE_Kind5.Text = Kundendaten.Kind5_Vorname
            End If
            If Kundendaten.Kind6_Vorname <> "" Then
                .rdb_Kind6.Visible = True
                .rdb_Kind6.Text = Kundendaten.Kind6_Vorname
                .rdb_BRE_Kind6.Visible = True
                .rdb_BRE_Kind6.Text = Kundendaten.Kind6_Vorname
            End If


            ' rdb_alle is selected and archive data are left out before the form appears. Show
            ' comes before PerformClick because PerformClick does nothing on a button that cannot
            ' be selected, such as one on a hidden form.
            .rdb_alle.Checked = True
            .flag_Grafik_mit_Archiv = False
            .BringToFront()
            .Show()
            .btn_Auswertung_Beihilfe.PerformClick()

        End With

    End Sub


    ''' <summary>
    ''' The button's color doubles as the panel state: LightGreen means grp_Links is open. A click
    ''' on a green button closes the panel and sets Orange; any other color opens it.
    ''' </summary>
    Private Sub btn_Links_Beihilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Links_Beihilfe.Click
        Dim btn As Button

        btn = btn_Links_Beihilfe
        With btn
            If btn.BackColor = Color.LightGreen Then
                grp_Links.Visible = False
                .BackColor = Color.Orange
            Else
                .BackColor = Color.LightGreen
                grp_Links.Visible = True
            End If
        End With

    End Sub


    ''' <summary>
    ''' Releasing the mouse inside the panel closes it and resets the button to Orange, the same
    ''' state the toggle's close branch leaves.
    ''' </summary>
    Private Sub grp_Links_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grp_Links.MouseUp
        grp_Links.Visible = False
        btn_Links_Beihilfe.BackColor = Color.Orange
    End Sub

    ''' <summary>
    ''' Each link handler marks its label as visited, which switches it to the visited link color.
    ''' It then hands the address to Process.Start, which opens it with the program registered for
    ''' web addresses.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        LinkLabel1.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.hamburg.de/personalamt/beihilfe-zpd-hamburg/")

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        LinkLabel2.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.bva.bund.de/DE/Services/Bundesbedienstete/Gesundheit-Vorsorge/Beihilfe/beihilfe_node.html")

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        LinkLabel3.LinkVisited = True
        ' Unlike the other links, this address comes from ProgVariablen.WebSiteBeihilfe rather
        ' than a fixed string.
        System.Diagnostics.Process.Start(ProgVariablen.WebSiteBeihilfe)

    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        LinkLabel4.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.nlbv.niedersachsen.de/portal/live.php?navigation_id=17795&_psmand=111")

    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        LinkLabel5.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.lbv.nrw.de/vordrucke/a_vordrucke.php#Beih")

    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        LinkLabel6.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.berlin.de/landesverwaltungsamt/beihilfe/")

    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        LinkLabel7.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.lucom.com/service/downloads/index.html")

    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        LinkLabel8.LinkVisited = True
        System.Diagnostics.Process.Start("https://lbv.landbw.de/startseite")

    End Sub

    Private Sub LinkLabel9_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        LinkLabel9.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.vak-sh.de/vak-sh/beihilfekasse/")

    End Sub

    Private Sub LinkLabel10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        LinkLabel10.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.laf-mv.de/bezuege/Beihilfe/Formulare/Antrag-auf-Beihilfe/")

    End Sub

    Private Sub LinkLabel11_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel11.LinkClicked
        LinkLabel11.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.bva.bund.de/DE/Organisation/Abteilungen/Abteilung_VII/020_Beihilfe/beihilfe_node.html")

    End Sub

    Private Sub LinkLabel12_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel12.LinkClicked
        LinkLabel12.LinkVisited = True
        System.Diagnostics.Process.Start("http://info-beihilfe.de/beihilfestelle-sachsen-anhalt/")

    End Sub

    Private Sub LinkLabel13_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel13.LinkClicked
        LinkLabel13.LinkVisited = True
        System.Diagnostics.Process.Start("http://ssc.bundesnetzagentur.de/cln_1422/DE/Leistungen/Beihilfe/Formulare/formulare_node.htm")

    End Sub

    Private Sub LinkLabel14_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel14.LinkClicked
        LinkLabel14.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.rbk-direkt.de/Dienstleistungdetail.aspx?dlid=641")

    End Sub

    Private Sub LinkLabel15_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel15.LinkClicked
        LinkLabel15.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.lff.bayern.de/formularcenter/beihilfe/")

    End Sub

    Private Sub LinkLabel16_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel16.LinkClicked
        LinkLabel16.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.lsf.sachsen.de/5330.html#article8758")

    End Sub

    Private Sub LinkLabel17_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel17.LinkClicked
        LinkLabel17.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.lff-rlp.de/fachliche-themen/beihilfe/index.html")

    End Sub

    Private Sub LinkLabel18_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel18.LinkClicked
        LinkLabel18.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.versorgungskassen.de/startseite.html")

    End Sub

    Private Sub LinkLabel19_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel19.LinkClicked
        LinkLabel19.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.kvk-kassel.de/de/arbeitnehmer-beamte-leistungsempfaenger/kvk-beihilfeservice")

    End Sub

    Private Sub LinkLabel20_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel20.LinkClicked
        LinkLabel20.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.ppa-duew.de/beihilfe/beihilfenberechnung/informationen-hinweise/")

    End Sub

    Private Sub LinkLabel21_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel21.LinkClicked
        LinkLabel21.LinkVisited = True
        System.Diagnostics.Process.Start("https://rp-kassel.hessen.de/irj/RPKS_Internet?cid=949a1537e99e1e894ba4295657343b63")

    End Sub

    Private Sub LinkLabel22_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel22.LinkClicked
        LinkLabel22.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.beihilferatgeber.de/")

    End Sub

    Private Sub LinkLabel23_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel23.LinkClicked
        LinkLabel23.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.beihilfedienste.de/")

    End Sub

    Private Sub LinkLabel24_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel24.LinkClicked
        LinkLabel24.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.schleswig-holstein.de/DE/Landesregierung/DLZP/Service/service_node.html")

    End Sub

    Private Sub LinkLabel25_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel25.LinkClicked
        LinkLabel25.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.kvbw.de/pb/,Lde/257641.html")

    End Sub

    Private Sub LinkLabel26_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel26.LinkClicked
        LinkLabel26.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.thueringen.de/th5/lfd/bezuege/beihilfe/index.aspx")

    End Sub

    Private Sub LinkLabel27_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel27.LinkClicked
        LinkLabel27.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.bundespolizei.de/Web/DE/05Die-Bundespolizei/13Heilfuersorge/Heilfuersorge_node.html;jsessionid=B488F69216A9C81186D06855E4E9A6A2.2_cid334")

    End Sub

    Private Sub LinkLabel28_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel28.LinkClicked
        LinkLabel28.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.deutsche-rentenversicherung.de/BadenWuerttemberg/de/Inhalt/6_Wir_ueber_uns/Unternehmen/Unternehmensprofil/Fuer_unsere_Mitarbeiter/Beihilfeantrag.html")

    End Sub

    Private Sub LinkLabel29_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel29.LinkClicked
        LinkLabel29.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.saarland.de/50549.htm")

    End Sub

    Private Sub LinkLabel30_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel30.LinkClicked
        LinkLabel30.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.maerkischer-kreis.de/buergerinfo/infoseiten/soziales/beihilfe.php")

    End Sub

    Private Sub LinkLabel31_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel31.LinkClicked
        LinkLabel31.LinkVisited = True
        System.Diagnostics.Process.Start("http://performanord.org/sixcms/detail.php?gsid=bremen220.c.3590.de")

    End Sub

    Private Sub LinkLabel32_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel32.LinkClicked
        LinkLabel32.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.nvk.de/beihilfe/vordrucke-merkblaetter-sowie-wichtige-links/")

    End Sub

    Private Sub LinkLabel33_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel33.LinkClicked
        LinkLabel33.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.nkvk.de/index.php/beihilfe")

    End Sub

    Private Sub LinkLabel34_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel34.LinkClicked
        LinkLabel34.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.kvw-muenster.de/anspruchsberechtigte/beihilfen")

    End Sub

    '-------------------------------------------------------------------------

    Sub btn_Fahrtkosten_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Kosten.Click

        ' Green marks the pressed menu button. Hauptmenü_Reset set all menu buttons back to
        ' Gainsboro on MouseDown just before this runs.
        btn_Kosten.BackColor = Color.LightGreen
        Me.Enabled = False
        With frm_Kosten
            ' Spaltenbreiten einlesen, wenn die Datei existiert
            'diese wird beim Beenden programms in PfadDaten gesichert
            .DaGr_Kosten.Visible = False
            ' The grid stays hidden while the stored widths are applied. DoEvents processes
            ' pending messages first, so the change in visibility is handled.
            Application.DoEvents()
            Dim strFilename = ProgVariablen.PfadDaten & "DaGr_Kosten_Spalten.txt"
            Dim inBildschirm As System.IO.StreamReader = Nothing
            ' A missing file, a line that is not a number, or more lines than columns throws an
            ' exception. The beep is the only sign of this, and widths applied before the failing
            ' line stay in place.
            Try
                inBildschirm = My.Computer.FileSystem.OpenTextFileReader(strFilename, System.Text.Encoding.Default)
                Dim x As Integer
                Do Until inBildschirm.EndOfStream = True
                    .DaGr_Kosten.Columns(x).Width = inBildschirm.ReadLine
                    x += 1
                Loop
                inBildschirm.Close()
            Catch ex As Exception
                Beep()
                ' Exit Try leaves the Catch block; Finally still closes the reader.
                Exit Try
            Finally
                If inBildschirm IsNot Nothing Then inBildschirm.Close()
            End Try

            .Spalten_Kosten_setzen()

            .DaGr_Kosten.Visible = True

            Application.DoEvents()

            ' Steuer_Selbstbehalt is shown as currency in the current culture.
            .lbl_Summe_Selbstbehalt.Text = Kundendaten.Steuer_Selbstbehalt.ToString("C")


            ' Only with byNutzer 2 are the xBeihilfeberechtigter column and the chk_alle_anzeigen
            ' box shown; any other value hides both.
            If Einstellungen.byNutzer = 2 Then
                .DaGr_Kosten.Columns("xBeihilfeberechtigter").Visible = True
                .chk_alle_anzeigen.Visible = True
            Else
                .DaGr_Kosten.Columns("xBeihilfeberechtigter").Visible = False
                .chk_alle_anzeigen.Visible = False

            End If

            ' The payee list is rebuilt from addresses 0 to maxAdressen. Entries whose name is
            ' exactly "|" are left out, and with maxAdressen -1 the list stays empty.
            .cbo_Rechnungsgeber.Items.Clear()
            For x = 0 To maxAdressen
                If Start.Adresse(x).Name <> "|" Then
                    .cbo_Rechnungsgeber.Items.Add(Adresse(x).Name)
                End If
            Next

            'Combobox-Patient füllen

            .cbo_Patient.Items.Clear()
            ' The patient list always starts with "Antragsteller". "Ehegatte" is added as that
            ' fixed word and children as "Nachname, Vorname", each only when the first name is not
            ' empty.
            .cbo_Patient.Items.Add("Antragsteller")
            If Kundendaten.Ehegatte_Vorname <> "" Then .cbo_Patient.Items.Add("Ehegatte")
            If Kundendaten.Kind1_Vorname <> "" Then .cbo_Patient.Items.Add(Kundendaten.Kind1_Nachname & ", " & Kundendaten.Kind1_Vorname)

            If Kundendaten.Kind2_Vorname <> "" Then .cbo_Patient.Items.Add(Kundendaten.Kind2_Nachname & ", " & Kundendaten.Kind2_Vorname)
            If Kundendaten.Kind3_Vorname <> "" Then .cbo_Patient.Items.Add(Kundendaten.Kind3_Nachname & ", " & Kundendaten.Kind3_Vorname)
            If Kundendaten.Kind4_Vorname <> "" Then .cbo_Patient.Items.Add(Kundendaten.Kind4_Nachname & ", " & Kundendaten.Kind4_Vorname)
            If Kundendaten.Kind5_Vorname <> "" Then .cbo_Patient.Items.Add(Kundendaten.Kind5_Nachname & ", " & Kundendaten.Kind5_Vorname)
            If Kundendaten.Kind6_Vorname <> "" Then .cbo_Patient.Items.Add(Kundendaten.Kind6_Nachname & ", " & Kundendaten.Kind6_Vorname)

            ' The form is shown before DaGr_Kosten_füllen fills the grid.
            .BringToFront()
            .Show()

            .DaGr_Kosten_füllen()

        End With

    End Sub

    ''' <summary>
    ''' Button2 makes No the default; nothing happens unless the user answers Yes.
    ''' </summary>
    Private Sub btn_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Update.Click
        If MsgBox("Vor dem Update auf Version: " & strVersionInternet & " wird automatisch eine Datensicherung:" & lf2 &
                  Einstellungen.PfadSicherungen & "Datensicherung_Beihilfe_vor_Update-" & strVersionInternet & lf2 &
                  "angelegt." & lf2 &
                  "Die Aktualisierung wird dann heruntergeladen," & vbLf & "und die Update-Prozedur startet." & lf2 &
                  "Aktualisierung auf Version " & strVersionInternet & " durchführen?",
                  MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, strPA) = MsgBoxResult.Yes Then
            ' The button text is set, and DoEvents called, before each long step so the text
            ' repaints. The backup and the download both run on the UI thread inside this handler.
            btn_Update.Text = "Datensicherung" & vbLf & " wird erstellt"
            Application.DoEvents()
            ClassProgs.Datensicherunganlegen("_vor_Update-" & strVersionInternet)
            btn_Update.Text = "Aktualisierung" & vbLf & "download ...."
            Application.DoEvents()
            ' This download path differs from the one in Programmende, which puts the version into
            ' the file name. Both save to the same Update_Beihilfe.exe under PfadFirma.
            If ClassProgs.funcDownloadFile(ProgVariablen.WebSiteBeihilfe & "/Update-Beihilfe/Update_Beihilfe.exe",
                                           ProgVariablen.PfadFirma & "Update_Beihilfe.exe") = True Then
                ' End stops the process at once, without the form closing events, right after the
                ' installer is started.
                System.Diagnostics.Process.Start(ProgVariablen.PfadFirma & "Update_Beihilfe.exe")
                End
            Else
                ' If the download fails, no installer starts and the user is sent to frm_Ende
                ' instead.
                MsgBox("Es gibt ein Problem mit der Aktualisierung" & lf2 &
                       "Es wird die jetzt die " & Chr(34) & "ENDE-Funktion" & Chr(34) & " aufgerufen." & lf2 &
                       "Bitte erstellen Sie eine externe Datensicherung" & vbLf & "und beenden Sie dann das Programm",
                       MsgBoxStyle.Exclamation, strPI)
                ' Programmende reads this flag. When it is True, Programmende makes another backup
                ' and download attempt with the versioned file name.
                Flag_Internetaufrufen = True
                With frm_Ende
                    .BringToFront()
                    .Show()
                End With

            End If
        End If
    End Sub
    Private Sub Btn_BeihilfeKonto_Beitragskonto_Vers(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Any answer other than No confirms; with a Yes/No box that means Yes.
        If MsgBox("Gleiches Konto als Beitragskonto für die KV setzen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, strPA) <> MsgBoxResult.No Then
            With Kontodaten
                ' Only Kontodaten changes here, not the text boxes. These four policyholder
                ' contribution fields are the defaults Konto_mit_VN_füllen uses for persons whose
                ' contribution account is still empty.
                .BankBeitragskontoVers = tb_Beihilfe_Bank.Text
                .IBANBeitragskontoVers = tb_Beihilfe_IBAN.Text
                .BICBeitragskontoVers = tb_Beihilfe_BIC.Text
                .KontoinhaberBeitragskontoVers = tb_Beihilfe_Kontoinhaber.Text
            End With
        End If

    End Sub

    Private Sub Btn_gleichesKonto_Erstattung_Vers(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If MsgBox("Gleiches Konto als Erstattungskonto für die KV setzen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, strPA) <> MsgBoxResult.No Then
            With Kontodaten
                ' The same copy is made for the refund account. These fields supply the refund
                ' defaults in Konto_mit_VN_füllen.
                .BankErstattungVers = tb_Beihilfe_Bank.Text
                .IBANErstattungVers = tb_Beihilfe_IBAN.Text
                .BICErstattungVers = tb_Beihilfe_BIC.Text
                .KontoinhaberErstattungVers = tb_Beihilfe_Kontoinhaber.Text
            End With
        End If
    End Sub

    Private Sub btn_Beitrag_nach_Erstattung_Click(sender As Object, e As EventArgs) Handles btn_Beitrag_nach_Erstattung.Click
        If MsgBox("Beitragskonto auch als Erstattungskonto setzen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, strPA) <> MsgBoxResult.No Then
            With Kontodaten

                ' Only the text boxes are copied, BLZ and account number included; no Kontodaten
                ' field is assigned here.
                tb_Erstattungskonto_BLZ.Text = tb_Beitragskonto_BLZ.Text
                tb_Erstattungskonto_Bank.Text = tb_Beitragskonto_Bank.Text
                tb_Erstattungskonto_KontoNr.Text = tb_Beitragskonto_KontoNr.Text
                tb_Erstattungskonto_IBAN.Text = tb_Beitragskonto_IBAN.Text
                tb_Erstattungskonto_BIC.Text = tb_Beitragskonto_BIC.Text
                tb_Erstattungskonto_Inhaber.Text = tb_Beitragskonto_Kontoinhaber.Text
            End With
        End If

    End Sub
End Class
