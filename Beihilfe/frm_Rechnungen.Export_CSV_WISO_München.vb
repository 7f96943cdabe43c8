' Exports the invoice grid to files and drives the printing and form-opening actions of the
' invoice form. The CSV export walks the visible rows of DaGr_Rechnungen, looks up each row's
' record in Rechnungen through the hidden xnr column and writes one semicolon-separated line per
' invoice. The transfer-file routine takes only unpaid visible rows, joins each one to an Adresse
' entry by payee name to get bank data, and can afterwards stamp the exported invoices with a paid
' date. The print routines share the form-level PrintDocument PD: they clear old handlers, attach
' one PrintPage handler, configure PD, and then either show a fresh preview dialog or print
' directly.
Imports System.IO

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    Dim am As Integer


    Private Sub btn_alsCSV_speichern_Click(sender As Object, e As EventArgs) Handles btn_alsCSV_speichern.Click
        Dim strDateiname As String = ""
        Dim sw As StreamWriter = Nothing

        ' The button stays green while the export runs and goes back to PeachPuff on cancel or
        ' when the export completes.
        btn_alsCSV_speichern.BackColor = Color.LightGreen
        If MsgBox("Die angezeigte Tabelle in eine .csv Datei speichern?", vbQuestion + vbYesNo, strPA) = vbNo Then
            btn_alsCSV_speichern.BackColor = Color.PeachPuff
            Exit Sub
        End If

        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If FolderBrowserDialog1.SelectedPath = "" Then Exit Sub

        strDateiname = FolderBrowserDialog1.SelectedPath & "\Beihilfe Tabelle Rechnungen.csv"
        ' The file is overwritten (append is False) and written in the system's default ANSI code
        ' page, so umlauts in the header and data follow that code page.
        sw = My.Computer.FileSystem.OpenTextFileWriter(strDateiname, False, System.Text.Encoding.Default)

        Dim strBeihilfe_erstattungsfähig, strReSumme, strBeihilfe_Selbstbehalt, strVers_erstattungsfähig, strBeihilfe_beantragt_am, strVers_beantragt_am, strReDatum_fällig_am, strReBezahlt_am As String
        Dim strErstattung_von_anderer_Seite, strBeihilfe_einreichen, strVers_einreichen, strRechnung_in_Kosten, strMarkierter_Eintrag As String

        If DaGr_Rechnungen.RowCount = 0 Then
            Exit Sub
        End If

        ' The first line holds only the program version, so the column header is the second line
        ' and any reader has to skip one line.
        sw.WriteLine(strVersion & ";")
        sw.WriteLine("DS Nr;Re. Datum;Rechn. Nr.;Rechn. Geber;Rechn. Summe;fällig am;bezahlt am;Patient;Art Beihilfe;Beihilfe noch beantragen;beantragt am;ID Beihilfe;erstattet;%;Beihilfe Selbstbehalt;von anderer Seite;Art Vers.;Vers. noch beantragen;beantragt am;ID Vers.;erstattet;%;+/-;markiert;in Verw. Kosten;Bemerkung;Jahr;Patienten Nr.")

        Dim intDSÜbersprungen As Integer = 0
        ' intDSÜbersprungen counts every grid row the loop reaches, visible or not. That count
        ' drives both the demo limit and the final message.
        For Zeile = 0 To DaGr_Rechnungen.RowCount - 1
            intDSÜbersprungen += 1

            ' The counter is raised before this check, so without the full version the loop stops
            ' when it reaches the tenth grid row, before that row is written. At most rows one to
            ' nine, where visible, end up in the file.
            If flag_Vollversion = False And intDSÜbersprungen = 10 Then
                MessageBox.Show("Dies ist eine Demo-Version." & lf2 & "Die Funktion wird nach 10 exportierten Datensätze abgebrochen.", strPI, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                sw.Close()
                Exit Sub
            End If

            ' Only visible rows are exported, so whatever filter currently hides rows in the grid
            ' also limits the file. The xnr cell supplies the index into Rechnungen.
            If DaGr_Rechnungen.Rows(Zeile).Visible Then
                DS = DaGr_Rechnungen.Item("xnr", Zeile).Value
                With Rechnungen(DS)

                    ' An unset DateTime (year 1) is written as an empty field. The test compares
                    ' short-date text, so it only matches when the current culture formats dates
                    ' as dd.MM.yyyy.
                    If .dtRefälligam.ToShortDateString = "01.01.0001" Then
                        strReDatum_fällig_am = ""
                    Else
                        strReDatum_fällig_am = .dtRefälligam.ToShortDateString
                    End If

                    If .dtReBezahltam.ToShortDateString = "01.01.0001" Then
                        strReBezahlt_am = ""
                    Else
                        strReBezahlt_am = .dtReBezahltam.ToShortDateString
                    End If

                    If .dtBeihilfe_beantragt_am.ToShortDateString = "01.01.0001" Then
                        strBeihilfe_beantragt_am = ""
                    Else
                        strBeihilfe_beantragt_am = .dtBeihilfe_beantragt_am.ToShortDateString
                    End If

                    If .dtVers_beantragt_am.ToShortDateString = "01.01.0001" Then
                        strVers_beantragt_am = ""
                    Else
                        strVers_beantragt_am = .dtVers_beantragt_am.ToShortDateString
                    End If

                    strReSumme = ""
                    ' Amounts of zero or below become empty fields. Positive amounts use the
                    ' culture's currency format, for example 123.5 gives "123,50 €" under German
                    ' settings.
                    If .dblReSumme > 0 Then
                        strReSumme = .dblReSumme.ToString("C")
                    End If

                    strBeihilfe_erstattungsfähig = ""
                    If .dblBeihilfe_erst_Summe > 0 Then
                        strBeihilfe_erstattungsfähig = .dblBeihilfe_erst_Summe.ToString("C")
                    End If

                    strBeihilfe_Selbstbehalt = ""
                    If .dblBeihilfe_Selbstbehalt > 0 Then
                        strBeihilfe_Selbstbehalt = .dblBeihilfe_Selbstbehalt.ToString("C")
                    End If

                    strErstattung_von_anderer_Seite = ""
                    If .dblErstattung_von_anderer_Seite > 0 Then
                        strErstattung_von_anderer_Seite = .dblErstattung_von_anderer_Seite.ToString("C")
                    End If

                    strVers_erstattungsfähig = ""
                    If .dblVers_erst_Summe > 0 Then
                        strVers_erstattungsfähig = .dblVers_erst_Summe.ToString("C")
                    End If

                    strBeihilfe_einreichen = ""
                    ' Boolean flags are written as "Ja" when set and as an empty field otherwise,
                    ' never as "Nein".
                    If .flag_Beihilfe_einreichen = True Then
                        strBeihilfe_einreichen = "Ja"
                    End If

                    strVers_einreichen = ""
                    If .flag_Vers_einreichen = True Then
                        strVers_einreichen = "Ja"
                    End If

                    strRechnung_in_Kosten = ""
                    If .flag_inKosten = True Then
                        strRechnung_in_Kosten = "Ja"
                    End If

                    strMarkierter_Eintrag = ""
                    If .flag_Marker = True Then
                        strMarkierter_Eintrag = "Ja"
                    End If

                    ' Writes 28 fields in the same order as the 28 header columns. Unlike the
                    ' other amounts, dblDifferenz_Summe is always formatted, so zero and negative
                    ' differences appear as currency too. Text fields such as ReBemerkung are
                    ' written unquoted.
                    sw.WriteLine(DS &
                                                    ";" & .dtReDatum.ToShortDateString &
                                                    ";" & .ReNummer &
                                                    ";" & .ReGeber &
                                                    ";" & strReSumme &
                                                    ";" & strReDatum_fällig_am &
                                                    ";" & strReBezahlt_am &
                                                    ";" & .RePatient &
                                                    ";" & .ReTypBeihilfe &
                                                    ";" & strBeihilfe_einreichen &
                                                    ";" & strBeihilfe_beantragt_am &
                                                    ";" & .ID_Nr_Beihilfe &
                                                    ";" & strBeihilfe_erstattungsfähig &
                                                    ";" & .intProzentBeihilfe &
                                                    ";" & strBeihilfe_Selbstbehalt &
                                                    ";" & strErstattung_von_anderer_Seite &
                                                    ";" & .ReTypVers &
                                                    ";" & strVers_einreichen &
                                                    ";" & strVers_beantragt_am &
                                                    ";" & .ID_Nr_Vers &
                                                    " ; " & strVers_erstattungsfähig &
                                                    " ;" & .intProzentVers &
                                                    ";" & .dblDifferenz_Summe.ToString("C") &
                                                    ";" & strMarkierter_Eintrag &
                                                    ";" & strRechnung_in_Kosten &
                                                    ";" & .ReBemerkung &
                                                    ";" & .ReJahr &
                                                    ";" & .RePatNr)
                End With
            End If
        Next

        sw.Close()

        MsgBox(intDSÜbersprungen & " Rechnungen exportiert.", MsgBoxStyle.Information, strPI)
        btn_alsCSV_speichern.BackColor = Color.PeachPuff
    End Sub

    ''' <summary>
    ''' Builds a semicolon-separated SEPA transfer list for visible invoices whose paid date is
    ''' unset and whose payee has complete bank data. It then offers to set a paid date on exactly
    ''' the invoices it wrote.
    ''' </summary>
    Private Sub Überweisungsdatei_WISO_MeinGeld_erstellen()
        Dim strDateiname As String = ""
        Dim sw As StreamWriter = Nothing
        Dim strDatum As String = ""
        Dim strIBAN As String = ""
        Dim intZeilen_exportiert As Integer
        Dim intListeRen_ID As New List(Of Integer)

        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If FolderBrowserDialog1.SelectedPath = "" Then Exit Sub

        ' Colons in the current date-time text are replaced by dots, so a time part hh:mm:ss
        ' becomes hh.mm.ss and the file name has no colons.
        strDatum = Replace(DateTime.Now(), Chr(58), Chr(46))
        strDateiname = FolderBrowserDialog1.SelectedPath & "\Beihilfe SEPA-Datei offene Rechnungen WISO MeinGeld " & strDatum & ".csv"
        sw = My.Computer.FileSystem.OpenTextFileWriter(strDateiname, False, System.Text.Encoding.Default)

        If DaGr_Rechnungen.RowCount = 0 Then Exit Sub

        With sw
            .WriteLine("Empfängername;Kontonummer;Bankleitzahl;IBAN;BIC;Verwendungszweck;Betrag;Auftragsart;Textschlüssel;TSErgänzung;Kundenreferenz;GläubigerID;MandatsID;Mandatsdatum;Mandatstyp;Ausführungsdatum;Kommentar")
            intZeilen_exportiert = 0
            Dim StrGeber As String
            Dim intA5 As Integer

            For Zeile = 0 To DaGr_Rechnungen.RowCount - 1

                If DaGr_Rechnungen.Rows(Zeile).Visible Then
                    strDatum = DaGr_Rechnungen.Item("xbezahltam", Zeile).Value

                    ' A row counts as open only when the text of its xbezahltam cell contains
                    ' "00:00:00". Rows with a real paid date are skipped.
                    If CStr(DaGr_Rechnungen.Item("xbezahltam", Zeile).Value).Contains("00:00:00") Then

                        DS = DaGr_Rechnungen.Item("xnr", Zeile).Value
                        StrGeber = DaGr_Rechnungen.Item("xgeber", Zeile).Value.ToString

                        ' Searches Adresse from 0 to maxAdressen for the first entry whose Name
                        ' equals the payee text. intA5 starts at 5 and loses one point for each
                        ' missing item (account holder, IBAN, BIC, invoice number, zero amount).
                        ' For example, a missing BIC and a missing invoice number leave 3, and the
                        ' invoice is skipped.
                        For i As Integer = 0 To maxAdressen
                            intA5 = 5
                            If StrGeber = Adresse(i).Name Then
                                '   Bankdaten prüfen
                                If Adresse(i).Kontoinhaber = "" Then
                                    intA5 -= 1
                                End If
                                If Adresse(i).IBAN = "" Then
                                    intA5 -= 1
                                Else
                                    ' Spaces are stripped so the IBAN is written as one unbroken
                                    ' string.
                                    strIBAN = Replace(Adresse(i).IBAN, " ", "")
                                End If
                                If Adresse(i).BIC = "" Then
                                    intA5 -= 1
                                End If
                                If Rechnungen(DS).ReNummer = "" Then
                                    intA5 -= 1
                                End If
                                If Rechnungen(DS).dblReSumme = 0 Then
                                    intA5 -= 1
                                End If

                                ' An incomplete first match ends the address search, so the
                                ' invoice is left out instead of being tried against later entries
                                ' with the same name.
                                If intA5 <> 5 Then
                                    Exit For
                                End If

                                ' The record index is kept so that only invoices actually written
                                ' to the file can be marked paid later.
                                intListeRen_ID.Add(DS)
                                intZeilen_exportiert += 1

                                ' Writes 17 fields to match the header. Account number and bank
                                ' code stay empty, the invoice number goes into Verwendungszweck,
                                ' the amount uses N2 with culture grouping (for example 1234.5
                                ' gives "1.234,50" in German), the order type is SEPA-ÜB, and the
                                ' comment field is last.
                                .WriteLine(Adresse(i).Kontoinhaber & ";;;" & strIBAN & ";" & Adresse(i).BIC & ";" &
                                            Rechnungen(DS).ReNummer & ";" &
                                            Rechnungen(DS).dblReSumme.ToString("N2") & ";" &
                                            "SEPA-ÜB;" & ";" & ";" & ";;;;;;SEPA Überweisung")

                                Exit For
                            End If
                        Next

                    End If
                End If
            Next
            .Close()
        End With

        ' An empty answer or Cancel leaves every invoice unchanged. Non-empty input that IsDate
        ' rejects also changes nothing and shows no message.
        strDatum = InputBox("Diese Rechnungen auf bezahlt setzen?" & lf2 & "Bitte Datum eingeben." & lf2 &
                        "tt.mm.jjjj", intZeilen_exportiert & " Rechnung exportiert", "", 600, 180)

        If strDatum = "" Then
            MsgBox("Funktion abgeschlossen.", vbInformation, strPI)
        Else
            'Rechnung auf bezahlt setzen
            If IsDate(strDatum) Then
                For Each strID As Integer In intListeRen_ID
                    ' The entered text is converted implicitly to the Date field using the current
                    ' culture, and the same date goes to every collected invoice.
                    Rechnungen(strID).dtReBezahltam = strDatum
                Next

                MsgBox(intZeilen_exportiert & " Rechnungen auf bezahlt gesetzt." & lf2 &
                       "Funktion abgeschlossen.", vbInformation, strPI)
            End If
        End If

        ' The grid is refilled in every case, so any paid dates set above show up at once.
        Grid_Rechnungen_füllen()
    End Sub

    ''' <summary>
    ''' Switches to the address form: this form is hidden, the main menu and address form are shown,
    ''' the address grid is refilled, and the record DSAdresse is selected only when the grid has
    ''' rows.
    ''' </summary>
    Private Sub lbl_ReGeber_anzeigen_Click(sender As Object, e As EventArgs) Handles lbl_ReGeber_anzeigen.Click
        grp_Rechnungen.Visible = False
        Me.Hide()
        frm_Hauptmenü.Show()
        frm_Adressen.Show()
        frm_Adressen.GridAdressen_füllen()

        With frm_Adressen
            If frm_Adressen.DaGr_Adressen.RowCount > 0 Then
                .Datensatz_setzen(DSAdresse)
                .btn_Adresse_speichern.Enabled = True
            End If
            .grp_Adressen.Visible = True
            .btn_Löschen.Visible = True
        End With
    End Sub

#Region "PKV Start"


    Private Sub LinkLabel_PKV_Inter_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_PKV_Inter.LinkClicked
        LinkLabel_PKV_Inter.LinkVisited = True
        ' Marks the link as visited and hands the address to the shell, which opens it in the
        ' default browser.
        System.Diagnostics.Process.Start("https://www.inter.de/service/formulare-und-mitteilungen")
    End Sub

    Private Sub btn_Inter_Antrag_Click(sender As Object, e As EventArgs) Handles btn_Inter_Antrag.Click
        Call ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Inter_Antrag.jpg")

        ' Druckhandler_löschen runs before a new PrintPage handler is attached to the shared PD,
        ' as in every print routine here.
        Druckhandler_löschen()
        AddHandler PD.PrintPage, AddressOf Drucken_Inter_Antrag_drucken
        With PD
            .DocumentName = "Anschreiben Inter"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False
        End With

        ' Any earlier preview dialog is disposed and a new one is created, so each preview starts
        ' from the current PD settings and window size.
        If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
        PrintPreviewDialog1 = New PrintPreviewDialog
        With PrintPreviewDialog1
            .Size = New Size(PrintviewWidth, printviewHeight)
            .Text = PD.DocumentName
            .MinimumSize = New Size(375, 250)
            .Document = PD
            pr.Druckknopf(PrintPreviewDialog1, True)
            If .ShowDialog = DialogResult.OK Then
                PD.Print()
            End If
        End With
    End Sub

    Private Sub btn_HalleschePKV_Anschreiben_Click(sender As Object, e As EventArgs)
        PDF_anzeigen("Hallesche_PKV_Anschreiben.pdf")
    End Sub

    Private Sub tb_Signal_IBAN_leave(sender As Object, e As EventArgs) Handles tb_Signal_IBAN.Leave
        tb_Signal_IBAN.BackColor = Color.White
    End Sub

    Private Sub tb_Umschlag_PX_Leave(sender As Object, e As EventArgs) Handles tb_Umschlag_PX.Leave
        ' Non-numeric input is ignored and the previous setting stays. PX is stored when the box
        ' is left, while PY below is stored on every keystroke.
        If IsNumeric(tb_Umschlag_PX.Text) Then Einstellungen.intUmschlag_PX1 = tb_Umschlag_PX.Text
    End Sub

    Private Sub tb_Umschlag_PY_TextChanged(sender As Object, e As EventArgs) Handles tb_Umschlag_PY.TextChanged
        If IsNumeric(tb_Umschlag_PY.Text) Then Einstellungen.intUmschlag_PY1 = tb_Umschlag_PY.Text
    End Sub

    Private Sub btn_perApp_eingereicht_Click(sender As Object, e As EventArgs) Handles btn_perApp_eingereicht.Click
        ' flag_Einreichungen_Beihilfe picks which submission is recorded: the insurance path when
        ' it is False, the Beihilfe path otherwise.
        If flag_Einreichungen_Beihilfe = False Then
            Call Vers_eingereicht_setzen()
            Exit Sub
        End If

        Call Beihilfe_eingereicht_setzen()
    End Sub

    Private Sub btn_Bundesbank_Antrag_Click_1(sender As Object, e As EventArgs) Handles btn_Bundesbank_Antrag.Click
        PDF_anzeigen("Bundesbank_Antrag auf Gewährung von Beihilfe nach der Bundesbeihilfeverordnung_1224.pdf")
    End Sub

    Private Sub btn_PBeak_Antrag_Click(sender As Object, e As EventArgs) Handles btn_PBeak_Antrag.Click
        PDF_anzeigen("PBeak_Beihilfeantrag_2025.pdf")
    End Sub

    Private Sub LinkLabel_PBeak_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        LinkLabel_PBeak.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.beihilfedienste.de/service-center/formulare")
    End Sub

    Private Sub btn_PBeak_Erstantrag_Click(sender As Object, e As EventArgs)
        PDF_anzeigen("PBeak_Beihilfeantrag_Erstantrag_M041.pdf")
    End Sub

    Private Sub bnt_Antrag_PBeak_Click(sender As Object, e As EventArgs)
        PDF_anzeigen("PBeaK_PKV_L700.pdf")
    End Sub
    '   PKV-Daten
    Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        LinkLabel_PKV_Gothaer.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.pbeakk.de/formulare")
    End Sub

    Private Sub DaGr_Einreichungen_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DaGr_Einreichungen.CellContentClick

    End Sub


    ''' <summary>
    ''' PrintPage handler for the association's application form. It draws the scanned form and then
    ''' places applicant, bank and person data on top of it at fixed coordinates.
    ''' </summary>
    Private Sub Antrag_Münchner_drucken(sender As Object, e As Printing.PrintPageEventArgs)
        Dim G As System.Drawing.Graphics

        ' The form has four name slots, so with more than four persons the page is stopped before
        ' anything is drawn.
        If maxPers > 4 Then
            MsgBox("Für mehr als 4 Personen sollen Belege eingereicht werden." & lf2 &
                   "Der Antrag ist nur für 4 Namen ausgelegt." & lf2 &
                   "Bitte einige Belege deaktivieren und einen weiteren Antrag stellen.", vbExclamation + vbOKOnly, strPA)

            e.HasMorePages = False
            Exit Sub
        End If

        Dim P As New Pen(Color.Black, 0.1)
        G = e.Graphics
        With G
            ' All coordinates below are in the units set on G by pr.Millimeter.
            pr.Millimeter(G)
        End With

        ' The image is disposed right after drawing, which releases the file that Image.FromFile
        ' holds open. The rectangle starts at -2,-2 so the scan slightly overlaps the page edges.
        Dim objImage As Image = Image.FromFile(ProgVariablen.PfadFormulare + "Antrag_Münchner_Verein.jpg")
        Dim PrintRect As New Rectangle(-2, -2, 211, 295)
        G.DrawImage(objImage, PrintRect)
        objImage.Dispose()

        ClassProgs.DemoDruck(e, False, False)

        '   Antragsteller
        e.Graphics.DrawString(strAbsenderzeile, pr.Font8, pr.FColor, 18.0, 46.0)    '   Absender oben
        e.Graphics.DrawLine(P, 18, 50, 94, 50)

        e.Graphics.DrawString(strVersicherungsnummer, pr.Font10, pr.FColor, 128.0, 49)    'Beihilfe-ID-Nr.

        '   Bankdaten, immer nur eins möglich, an Beihilfe- oder an Beitragskonto
        If chk_Kontoänderung.Checked = False Then
            e.Graphics.DrawString(ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font10, pr.FColor, 138, 71.5)
            e.Graphics.DrawString(strKontoBIC_Erstattung, pr.Font10, pr.FColor, 138, 75.5)
            e.Graphics.DrawString(strKontoInhaber_Erstattung, pr.Font9, pr.FColor, 156, 87)
        Else        'Neue Bankverbindung
            e.Graphics.DrawString("neues Konto", pr.Font10, pr.FColor, 60, 110)
            e.Graphics.DrawString("IBAN:  " + ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font10, pr.FColor, 60, 115)
            e.Graphics.DrawString("  BIC:  " + strKontoBIC_Erstattung, pr.Font10, pr.FColor, 60, 120)
            e.Graphics.DrawString("Kontoinhaber:  " + strKontoInhaber_Erstattung, pr.Font10, pr.FColor, 60, 125)

            If chk_Beitragskonto.Checked = True Then
                e.Graphics.DrawString("X", pr.Font10, pr.FColor, 158, 139)
            Else
                e.Graphics.DrawString("X", pr.Font10, pr.FColor, 169, 139)
            End If
        End If

        ' The persons are placed side by side, 34 units apart: person 1 at x 50, 2 at 84, 3 at
        ' 118, 4 at 152. The birth date goes 4 units below the first name. strVorname and
        ' strGeboren are read right after Patientendaten_holen_für_PKV_Formular(i).
        PX = 50.0 : PY = 170            '   Antragsteller Vorname + Geburtsdatum
        For i As Integer = 1 To maxPers
            Call Patientendaten_holen_für_PKV_Formular(i)
            e.Graphics.DrawString(strVorname, pr.Font8, pr.FColor, PX, PY)
            e.Graphics.DrawString(strGeboren, pr.Font9, pr.FColor, PX, PY + 4)
            PX += 34
        Next

        e.HasMorePages = False
    End Sub


    Private Sub LinkLabel_PKV_HUK_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_PKV_HUK.LinkClicked
        LinkLabel_PKV_HUK.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.huk.de/gesundheit-vorsorge-vermoegen/krankenversicherung/beihilfeberechtigte.html")
    End Sub

    Private Sub LinkLabel_PKV_KVB_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_PKV_KVB.LinkClicked
        LinkLabel_PKV_KVB.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.kvb.bund.de/cae/servlet/path/common/LoginPages?view=renderLogin")
    End Sub

    Private Sub DaGr_Rechnungen_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DaGr_Rechnungen.CellContentClick

    End Sub

    Private Sub chk_Beihilfe_nicht_erstattungsfähig_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub LinkLabel_PKV_OttoNova_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_PKV_OttoNova.LinkClicked
        LinkLabel_PKV_OttoNova.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.ottonova.de/auth-app/auth/login")
    End Sub

    Private Sub LinkLabel_PKV_Gothaer_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_PKV_Gothaer.LinkClicked
        LinkLabel_PKV_Gothaer.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.gothaer.de/privatkunden/private-krankenversicherung/")
    End Sub

#End Region


#Region "Firmen und Vereine"

    Private Sub btn_AXA_Adressblatt_drucken_Click(sender As Object, e As EventArgs) Handles btn_AXA_Adressblatt_drucken.Click
        Druckhandler_löschen()
        AddHandler PD.PrintPage, AddressOf Drucken_AXA_S2_drucken
        ' Prints straight to the printer with PD's current settings, without a preview.
        PD.Print()
    End Sub

    Private Sub btn_Gothaer_Antrag_Click(sender As Object, e As EventArgs) Handles btn_Gothaer_Antrag.Click
        PDF_anzeigen("Antrag_Gothaer.pdf")
    End Sub

    Private Sub btn_Antrag_München_Click(sender As Object, e As EventArgs) Handles btn_Antrag_München_Beamte.Click
        PDF_anzeigen("München_Stadt_Beihilfeantrag.pdf")
    End Sub

    Private Sub btn_Antrag_München_Tarifbeschäftigte_Click(sender As Object, e As EventArgs) Handles btn_Antrag_München_Tarifbeschäftigte.Click
        PDF_anzeigen("München_Stadt_Beihilfeantrag_Tarifbeschäftigte.pdf")
    End Sub

    Private Sub LinkLabel_München_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel_München.LinkClicked
        LinkLabel_München.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.muenchen.de/rathaus/Stadtverwaltung/Personal-und-Organisationsreferat/Aufgaben/Mitarbeiterservice.html")
    End Sub


    ''' <summary>
    ''' Prints the summary form in up to two documents: page 1 for applicant and spouse positions
    ''' and page 2 for children's positions. On the direct-print path, submission is recorded only
    ''' after the last document has printed.
    ''' </summary>
    Private Sub Druck_einleiten_München()
        Dim zuviel As Boolean
        Dim strArt As String = ""
        Dim strMax As String = ""

        Druckhandler_löschen()
        ' The form has room for 18 positions per person. Applicant and spouse are checked in turn;
        ' when both exceed the limit, the spouse's values overwrite the message text.
        If listPosAntragsteller.Count > 18 Then
            zuviel = True
            strArt = "den Antragsteller"
            strMax = listPosAntragsteller.Count.ToString
        End If
        If listPosEhegatte.Count > 18 Then
            zuviel = True
            strArt = "den Ehegatten/in"
            strMax = listPosEhegatte.Count.ToString
        End If

        If zuviel = True Then
            MsgBox("Für " & strArt & " sind mehr als " & strMax & Chr(10) &
                                "Positionen aktiviert." & lf2 &
                                "Auf dem Vordruck sind nicht soviele Positionen vorgesehen." & lf2 &
                                "Bitte deaktivieren einige Positionen für diesen Antrag.", vbExclamation + vbOKOnly, strPI)
            ' The submissions view is closed through its own close button, so that button's click
            ' logic runs.
            btn_Einreichungen_Schließen.PerformClick()
            Exit Sub
        End If

        Call ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "München_ZusammenstellungSummen_S1.jpg")
        AddHandler PD.PrintPage, AddressOf Beihilfe_München_drucken_S1

        With PD
            .DocumentName = "Zusammenfassung Summen München"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False
        End With
        If flag_Druckvorschau = True Then
            If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
            PrintPreviewDialog1 = New PrintPreviewDialog
            With PrintPreviewDialog1
                If flag_Druckvorschau Then pr.Druckknopf(PrintPreviewDialog1, False)
                .Size = New Size(PrintviewWidth, printviewHeight)
                .Text = PD.DocumentName
                .MinimumSize = New Size(375, 250)
                .Document = PD
                If .ShowDialog = DialogResult.OK Then
                    PD.Print()
                End If
            End With
        Else
            ' Without preview, Einstellungen.AnzahlAusdrucke copies are sent straight to the
            ' printer. If there are no children's positions, submission is recorded here and the
            ' method ends.
            For i As Integer = 1 To Einstellungen.AnzahlAusdrucke
                PD.Print()
                PD.Dispose()
            Next

            If listPosKinder.Count = 0 Then
                Call Beihilfe_eingereicht_setzen()
                Exit Sub
            End If
        End If

        ' Handlers are cleared again so that page 2's handler replaces page 1's on the shared PD
        ' instead of both running.
        Druckhandler_löschen()
        If listPosKinder.Count > 0 Then
            strArt = "die Antragsteller"

            Call ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "München_ZusammenstellungSummen_S2.jpg")
            AddHandler PD.PrintPage, AddressOf Beihilfe_München_drucken_S2

            With PD
                .DocumentName = "Zusammenfassung Summen München"
                .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
                .DefaultPageSettings.Landscape = False
            End With
            If flag_Druckvorschau = True Then
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    If flag_Druckvorschau Then pr.Druckknopf(PrintPreviewDialog1, False)
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)
                    .Document = PD
                    If .ShowDialog = DialogResult.OK Then
                        PD.Print()
                    End If
                End With
            Else
                For i As Integer = 1 To Einstellungen.AnzahlAusdrucke
                    PD.Print()
                    PD.Dispose()
                Next

                ' Reached only on the direct-print path with children's positions, after page 2's
                ' copies have printed.
                Call Beihilfe_eingereicht_setzen()
            End If
        End If
    End Sub


#End Region

End Class
