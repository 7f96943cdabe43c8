' Prints the selected claim positions, either for an aid office or for a private insurer, and then
' records them as submitted. Druck_einleiten picks the branch from flag_Einreichungen_Beihilfe.
' The aid branch dispatches on Kundendaten.Beihilfebereich to office-specific routines. The
' insurer branch collects the persons from the grid, attaches the PrintPage handler for the
' insurer's form to the shared PrintDocument PD, and either shows a preview or prints directly.
' Only a direct print goes on to Vers_eingereicht_setzen, which stamps the invoices in Rechnungen
' and writes the claim summary in Antrag to a text file named after the form date;
' Beihilfe_eingereicht_setzen does the same for the aid side.
Imports System.IO
Imports bytRng = Beihilfe.Strukturen.Rang
Imports ClassPrinting
Imports Google.Apis.Calendar.v3.Data
Imports System.Drawing.Printing


Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form


#Region "Einreichungen drucken"


#Region "DebekaAnschreiben"
    ''' <summary>
    ''' Optionally prints the Debeka cover letter. After a confirmation it stamps every invoice
    ''' listed in DaGr_Einreichungen as submitted to the insurer, then saves a claim record named
    ''' after the form date and the covered person.
    ''' </summary>
    Private Sub Vers_eingereicht_setzen()

        ' The cover letter prints only when the Debeka entry panel is visible and its checkbox is
        ' ticked. It prints before the confirmation, so it comes out even if the user then answers
        ' No.
        If grp_Eintragungen_Formular_Debeka.Visible = True And chk_Einreichung_Debeka_Anschreiben_drucken.Checked = True Then
            ' Clears PD first so handlers left from the main print job do not also run for this
            ' letter.
            Druckhandler_löschen()
            ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Antrag_Debeka_Anschreiben_01092016.jpg")
            AddHandler PD.PrintPage, AddressOf Formular_Debeka_Anschreiben_drucken
            PD.Print()
        End If

        'Pretexte auf eingereicht bei Versicherung setzen
        If MsgBox("Können die Positionen als ""bei der Versicherung eingereicht"" gesetzt werden?",
                        vbQuestion + vbYesNo + vbDefaultButton2, strPA) = vbNo Then
            ' No leaves every invoice and the claim untouched and saves nothing.
            Exit Sub
        End If

        ' An empty entry or Cancel stores an empty ID on each invoice.
        Dim strID As String = InputBox("Wenn vorhanden die ID-Nr eingeben", "ID Nr bei App-Einreichung", "", 600, 180)

        For i = 0 To DaGr_Einreichungen.RowCount - 1
            ' Column 0 of each grid row holds the key of the invoice in Rechnungen, and every
            ' listed invoice gets the same date and ID.
            DS = DaGr_Einreichungen.Item(0, i).Value
            With Rechnungen(DS)
                ' Stored as the picker's short date string, so its format follows the current
                ' culture.
                .dtVers_beantragt_am = dtp_Formular.Value.ToShortDateString
                .flag_Vers_einreichen = False
                .ID_Nr_Vers = strID
            End With
        Next
        ' The invoices are saved here, before the claim file is written, so they already carry the
        ' submission stamp if writing the claim fails.
        ClassProgs.Rechnungen_speichern()
        'Grid neu laden
        GridRechnungen_Reset()

        ' Resets the claim for a fresh insurer submission: the received date goes to the zero time
        ' literal, the received and eligible amounts, duration and percentage go to 0, and the aid
        ' flag is cleared.
        With Antrag
            .dtEingereicht = dtp_Formular.Value.ToShortDateString
            .dtErhalten = #12:00:00 AM#
            .flag_Beihilfe_eingereicht = False
            .dblErhalten = 0
            .dblSummeBeihilfefähig = 0
            .intDauer = 0
            .Prozent = 0
            ' The label text is converted implicitly to the numeric field, so it must hold a
            ' number the current culture can parse.
            .dblSummebeantragt = lbl_Summe.Text
            ' Rounded to cents, e.g. 123.456 becomes 123.46; the aid variant stores this value
            ' unrounded.
            .dblSumme_erwartet = Math.Round(dblSumme_erwartet, 2)
            Dim strAntragsname As String = ""
            With Kundendaten
                ' byPKVfür picks the prefix: 0 gives plain "Vers. ", 1 to 6 give the numbered
                ' child and 7 the spouse; e.g. 2 gives "Vers. (2.Kind) " followed by the date.
                Select Case byPKVfür
                    Case 0
                        strAntragsname = "Vers. " & dtp_Formular.Value.ToShortDateString
                    Case 1
                        strAntragsname = "Vers. (1.Kind) " & dtp_Formular.Value.ToShortDateString
                    Case 2
                        strAntragsname = "Vers. (2.Kind) " & dtp_Formular.Value.ToShortDateString
                    Case 3
                        strAntragsname = "Vers. (3.Kind) " & dtp_Formular.Value.ToShortDateString
                    Case 4
                        strAntragsname = "Vers. (4.Kind) " & dtp_Formular.Value.ToShortDateString
                    Case 5
                        strAntragsname = "Vers. (5.Kind) " & dtp_Formular.Value.ToShortDateString
                    Case 6
                        strAntragsname = "Vers. (6.Kind) " & dtp_Formular.Value.ToShortDateString

                    Case 7
                        strAntragsname = "Vers. (Ehegatte) " & dtp_Formular.Value.ToShortDateString
                End Select
            End With

            ' The name with ".txt" is looked up in PfadEinreichungen, so a second claim for the
            ' same person on the same date raises the overwrite question.
            If File.Exists(ProgVariablen.PfadEinreichungen & strAntragsname & ".txt") Then
                Beep()
                ' Yes keeps the name and overwrites the file. No appends "-" and a number from 1 to
                ' 49 that no saved claim of that day has yet, e.g. "-17".
                If MsgBox("An diesem Tag wurde bereits ein Antrag:" & lf2 & strAntragsname & lf2 & "gestellt und gespeichert." & lf2 & """JA"" überschreiben" & lf2 & """NEIN"" neuen Antrag speichern.", vbQuestion + vbYesNo + vbDefaultButton2, "Antrag speichern") = MsgBoxResult.No Then
                    Dim rnd As New Random
                    Dim strBasisname As String = strAntragsname
                    Do
                        ' A new random number is drawn on each pass until the name is free, and
                        ' the same number can come up again.
                        strAntragsname = strBasisname & "-" & rnd.Next(1, 50)
                    Loop While File.Exists(ProgVariablen.PfadEinreichungen & strAntragsname & ".txt")
                End If
            End If

            ClassProgs.Antrag_speichern(strAntragsname & ".txt")

        End With
        ' Closes the submissions view through the close button's own Click logic once the claim is
        ' saved.
        btn_Einreichungen_Schließen.PerformClick()
    End Sub
    ''' <summary>
    ''' Stamps the listed invoices as submitted to the aid office and saves a claim named "Beihilfe
    ''' " plus the form date. Unlike the insurer variant, it prints nothing itself and sets
    ''' flag_Beihilfe_eingereicht.
    ''' </summary>
    Private Sub Beihilfe_eingereicht_setzen()

        'Pretexte auf eingereicht bei beihilfe setzn
        If MsgBox("Können die Positionen als ""bei der Beihilfe eingereicht"" gesetzt werden?",
                        vbQuestion + vbYesNo + vbDefaultButton2, strPA) = vbNo Then
            Exit Sub
        End If
        Dim strID As String = InputBox("Wenn vorhanden die ID-Nr eingeben", "ID Nr bei App-Einreichung", "", 600, 180)

        ' Antrag is filled before the loop because dblSummeBeihilfefähig is zeroed here and then
        ' summed per invoice below; reversing the order would lose the sum.
        With Antrag
            .dtEingereicht = dtp_Formular.Value.ToShortDateString
            .dtErhalten = #12:00:00 AM#
            .dblErhalten = 0
            .dblSummeBeihilfefähig = 0
            .intDauer = 0
            .Prozent = 0
            .dblSummebeantragt = lbl_Summe.Text
            .dblSumme_erwartet = dblSumme_erwartet
            .flag_Beihilfe_eingereicht = True
        End With

        ' Every grid row's invoice, keyed by column 0, gets the aid date and ID, and its aid flag
        ' is cleared.
        For i = 0 To DaGr_Einreichungen.RowCount - 1
            DS = DaGr_Einreichungen.Item(0, i).Value
            With Rechnungen(DS)
                .dtBeihilfe_beantragt_am = dtp_Formular.Value.ToShortDateString
                .ID_Nr_Beihilfe = strID

                .flag_Beihilfe_einreichen = False
                ' Adds each invoice's reimbursable amount, e.g. rows with 40.00 and 60.50 give
                ' 100.50.
                Antrag.dblSummeBeihilfefähig += .dblBeihilfe_erstattungsfähig
            End With
        Next
        ' Same naming rule as the insurer claim. On No, a random suffix from "-1" to "-49" is
        ' appended until the name is unused; on Yes the existing file name is reused.
        If File.Exists(ProgVariablen.PfadEinreichungen & "Beihilfe " & dtp_Formular.Value.ToShortDateString & ".txt") Then
            Beep()
            Dim strName As String = "Beihilfe " & dtp_Formular.Value.ToShortDateString
            If MsgBox("An diesem Tag wurde bereits ein Antrag:" & lf2 & strName & lf2 & "gestellt und gespeichert." & lf2 & """JA"" überschreiben" & lf2 & """NEIN"" neuen Antrag speichern.", vbQuestion + vbYesNo + vbDefaultButton2, "Antrag speichern") = MsgBoxResult.No Then
                Dim rnd As New Random
                Dim strBasisname As String = strName
                Do
                    strName = strBasisname & "-" & rnd.Next(1, 50)
                Loop While File.Exists(ProgVariablen.PfadEinreichungen & strName & ".txt")
            End If
            ' Saves under the possibly suffixed name chosen above.
            ClassProgs.Antrag_speichern(strName & ".txt")
        Else
            ' No claim of that name exists yet, so the plain date name is used.
            ClassProgs.Antrag_speichern("Beihilfe " & dtp_Formular.Value.ToShortDateString & ".txt")
        End If
        ' Unlike Vers_eingereicht_setzen, the claim is written before the invoices are saved.
        ClassProgs.Rechnungen_speichern()

        'Grid neu laden
        GridRechnungen_Reset()

        btn_Einreichungen_Schließen.PerformClick()
    End Sub

    ''' <summary>
    ''' Entry point for printing a submission. It resets flag_FormularFehler and chooses the aid or
    ''' insurer path from flag_Einreichungen_Beihilfe.
    ''' </summary>
    Private Sub Druck_einleiten()
        ' Clears PD so no PrintPage handler from an earlier job runs with the new one.
        Druckhandler_löschen()

        flag_FormularFehler = False

        If flag_Einreichungen_Beihilfe = True Then
            Druck_einleiten_Beihilfe()
        Else
            Druck_einleiten_Versicherung()
        End If


    End Sub
    ''' <summary>
    ''' Routes to the form routine for the customer's aid office code. Any code without its own
    ''' routine prints a generic sums sheet and swaps the two hint labels.
    ''' </summary>
    Private Sub Druck_einleiten_Beihilfe()

        flag_Beihilfe = True 'für die var bias_ges
        ' Label state for the office-specific forms; Case Else reverses it.
        lbl_Summen_nicht_ausfüllen.Visible = True
        lbl_Summen_nur_drucken.Visible = False
        Select Case Kundendaten.Beihilfebereich
            Case 0 'Baden-Württemberg
                Druck_einleiten_Bw() 'siehe modul BesondereVorlagen
            Case 4 'Berlin
                Druck_einleiten_Berlin() 'siehe modul BesondereVorlagen
            Case 5 'BADV
                Druck_einleiten_BADV() 'siehe modul BesondereVorlagen
            ' Codes 6 and 32 share one routine.
            Case 6, 32 'Schleswig-Holstein Beamte VAK
                Druck_einleiten_SH_VAK_Beamte()
            Case 7 'Mecklenb. Vorpommern
                Druck_einleiten_MVP() 'siehe modul BesondereVorlagen
            Case 9 'Sachsen-Anhalt
                Druck_einleiten_SA() 'siehe modul BesondereVorlagen
            Case 10 'Bahn
                Druck_einleiten_BNA() 'siehe modul BesondereVorlagen
            Case 12 'RP
                Druck_einleiten_RBK() 'siehe modul BesondereVorlagen
            Case 13 'Bayern
                Druck_einleiten_Bayern() 'siehe modul BesondereVorlagen
            Case 15 'RVK
                Druck_einleiten_RVK() 'siehe modul BesondereVorlagen
            Case 19 'Schleswig-Holstein
                Druck_einleiten_SH() 'siehe modul BesondereVorlagen
            Case 20 'Zoll
                Druck_einleiten_Zoll() 'siehe modul BesondereVorlagen
            Case 21 'KVBW
                Druck_einleiten_KVBW() 'siehe modul BesondereVorlagen
            Case 22 'Brandenburg
                Druck_einleiten_Brandenburg() 'siehe modul BesondereVorlagen
            Case 23 'Thüringen
                Druck_einleiten_TH() 'siehe modul BesondereVorlagen
            Case 24 'DRB
                Druck_einleiten_DRV_Bund() 'siehe modul BesondereVorlagen
            Case 25 'Bundespolizei
                Druck_einleiten_BP() 'siehe modul BesondereVorlagen
            Case 26 'Saarland
                Druck_einleiten_SL() 'siehe modul BesondereVorlagen
            Case 27 'Mark. Kranken und Pflegekasse
                Druck_einleiten_MäKr() 'siehe modul BesondereVorlagen
            Case 28 'Bremen
                Druck_einleiten_Bremen_Performa() 'siehe modul BesondereVorlagen
            Case 29 'BaWü
                Druck_einleiten_BaWü() 'siehe modul BesondereVorlagen
            Case 31 'NVK
                Druck_einleiten_NVK() 'siehe modul BesondereVorlagen
            Case 35 'Bayern Beamtenkasse
                Druck_einleiten_Bayern_Beamtenkasse()
            Case 36 'MünchenKV
                Druck_einleiten_München()
            Case 38 'Sachsen
                Druck_einleiten_Sachsen()
            Case 39 'BAV
                Druck_einleiten_BAV() 'siehe modul BesondereVorlagen
            Case 40 'Erlangen
                Druck_einleiten_Erlangen() 'siehe modul BesondereVorlagen
            Case 41 'Consal
                Druck_einleiten_Consal() 'siehe modul BesondereVorlagen
            Case 42 'DRV Nord
                Druck_einleiten_DRV_Nord() 'siehe modul BesondereVorlagen
            Case 43 'VRK
                Druck_einleiten_VRK() 'siehe modul BesondereVorlagen
            Case 44 'Bundesbank
                Druck_einleiten_Bundesbank() 'siehe modul BesondereVorlagen

            ' Any code not listed above, e.g. 1 or 3, ends here.
            Case Else
                Summen_Beleg_drucken_einleiten()
                lbl_Summen_nicht_ausfüllen.Visible = False
                lbl_Summen_nur_drucken.Visible = True
        End Select

    End Sub
    ''' <summary>
    ''' Prepares and prints the insurer claim, either as the ordered table or as a form chosen from
    ''' strVersicherung and Formularname after collecting up to eight persons from the grid. Only a
    ''' direct print goes on to stamp the invoices.
    ''' </summary>
    Private Sub Druck_einleiten_Versicherung()
        flag_Beihilfe = False 'für die var bias_ges
        ' With the ordered table, the method ends after handing off, so the person list and
        ' insurer forms below are not prepared.
        If flag_Tabelle_geordnet = True Then
            AddHandler PD.PrintPage, AddressOf Druck_Tabelle_Einreichungen_nach_Ordnung
            Druck_einleiten_Tabelle_Einreichungen()
            Exit Sub
        End If
        Druckhandler_löschen()

        ' strName slots 1 to 8 hold the persons for the print handlers; clearing them removes
        ' names from an earlier run.
        For i = 1 To 8
            strName(i) = ""
        Next i

        ' maxPers counts the persons found and is the last filled slot of strName. The order is
        ' applicant, spouse, then children 1 to 6, each at most once because every loop stops at
        ' its first match; e.g. rows for the spouse and child 2 give strName(1) "Ehegatte",
        ' strName(2) that row's cell text and maxPers 2.
        maxPers = 0
        With DaGr_Einreichungen
            For i = 0 To .Rows.Count - 1
                ' Column 4 holds the person text. Applicant and spouse must match the whole cell
                ' exactly, while children match "Nachname, Vorname" anywhere in the cell.
                If DaGr_Einreichungen.Item(4, i).Value.ToString = "Antragsteller" Then
                    maxPers = maxPers + 1
                    strName(maxPers) = "Antragsteller"
                    Exit For
                End If
            Next
            For i = 0 To .Rows.Count - 1
                If DaGr_Einreichungen.Item(4, i).Value.ToString = "Ehegatte" Then
                    maxPers = maxPers + 1
                    strName(maxPers) = "Ehegatte"
                    Exit For
                End If
            Next

        End With
        With Kundendaten
            For i = 0 To DaGr_Einreichungen.Rows.Count - 1
                ' A child with an empty first name is skipped, so an unused child entry is never
                ' counted.
                If .Kind1_Vorname <> "" Then
                    If DaGr_Einreichungen.Item(4, i).Value.ToString.Contains(.Kind1_Nachname & ", " & .Kind1_Vorname) = True Then
                        maxPers = maxPers + 1
                        ' Stores the whole cell value, not just the child's name.
                        strName(maxPers) = DaGr_Einreichungen.Item(4, i).Value
                        Exit For
                    End If
                End If
            Next
            For i = 0 To DaGr_Einreichungen.Rows.Count - 1
                If .Kind2_Vorname <> "" Then
                    If DaGr_Einreichungen.Item(4, i).Value.ToString.Contains(.Kind2_Nachname & ", " & .Kind2_Vorname) = True Then
                        maxPers = maxPers + 1
                        strName(maxPers) = DaGr_Einreichungen.Item(4, i).Value
                        Exit For
                    End If
                End If
            Next
            For i = 0 To DaGr_Einreichungen.Rows.Count - 1
                If .Kind3_Vorname <> "" Then
                    If DaGr_Einreichungen.Item(4, i).Value.ToString.Contains(.Kind3_Nachname & ", " & .Kind3_Vorname) = True Then
                        maxPers = maxPers + 1
                        strName(maxPers) = DaGr_Einreichungen.Item(4, i).Value
                        Exit For
                    End If
                End If
            Next
            For i = 0 To DaGr_Einreichungen.Rows.Count - 1
                If .Kind4_Vorname <> "" Then
                    If DaGr_Einreichungen.Item(4, i).Value.ToString.Contains(.Kind4_Nachname & ", " & .Kind4_Vorname) = True Then
                        maxPers = maxPers + 1
                        strName(maxPers) = DaGr_Einreichungen.Item(4, i).Value.ToString
                        Exit For
                    End If
                End If
            Next
            For i = 0 To DaGr_Einreichungen.Rows.Count - 1
                If .Kind5_Vorname <> "" Then
                    If DaGr_Einreichungen.Item(4, i).Value.ToString.Contains(.Kind5_Nachname & ", " & .Kind5_Vorname) = True Then
                        maxPers = maxPers + 1
                        strName(maxPers) = DaGr_Einreichungen.Item(4, i).Value
                        Exit For
                    End If
                End If
            Next
            For i = 0 To DaGr_Einreichungen.Rows.Count - 1
                If .Kind6_Vorname <> "" Then
                    If DaGr_Einreichungen.Item(4, i).Value.ToString.Contains(.Kind6_Nachname & ", " & .Kind6_Vorname) = True Then
                        maxPers = maxPers + 1
                        strName(maxPers) = DaGr_Einreichungen.Item(4, i).Value
                        Exit For
                    End If
                End If
            Next
        End With

        ' The insurer name settles special cases first. Three insurers force the sums cover
        ' letter, and Hallesche PKV and PBeaK print the sums sheet here and leave the method.
        Select Case strVersicherung
            Case "Barmer Ersatzkasse", "SDK", "Continentale"
                Formularname = "Anschreiben mit Belegsummen"
            Case "Hallesche PKV", "PBeaK"
                'beide Formulare
                Druckhandler_löschen()
                ' The sums sheet is the only handler attached for these two insurers.
                AddHandler PD.PrintPage, AddressOf Summen_Beleg_drucken

                ' In preview mode, printing happens only if the dialog returns OK, and the
                ' invoices are not stamped on this path.
                If flag_Druckvorschau = True Then
                    If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                    PrintPreviewDialog1 = New PrintPreviewDialog
                    With PrintPreviewDialog1
                        If flag_Druckvorschau = True Then
                            ' Hiding the preview's print button keeps the preview from printing
                            ' directly.
                            pr.Druckknopf(PrintPreviewDialog1, False) ' Print - Button disablen !!!
                        End If
                        .Size = New Size(PrintviewWidth, printviewHeight)
                        .Text = PD.DocumentName
                        ' The preview window keeps at least 375 by 250 pixels even if
                        ' PrintviewWidth or printviewHeight is smaller.
                        .MinimumSize = New System.Drawing.Size(375, 250)
                        .Document = PD
                        If .ShowDialog = DialogResult.OK Then
                            PD.Print()
                        End If

                    End With
                Else
                    ' Each of the AnzahlAusdrucke passes prints the whole document. With 0 or less
                    ' nothing prints, but the invoices are still stamped after confirmation.
                    For j = 1 To Einstellungen.AnzahlAusdrucke
                        PD.Print()
                        PD.Dispose()
                    Next


                    RemoveHandler PD.PrintPage, AddressOf Summen_Beleg_drucken
                    Vers_eingereicht_setzen()

                End If
                Exit Sub
        End Select

        ' Formularname picks the PrintPage handler, and most cases first check the form's
        ' background image in PfadFormulare. An unknown name falls to a free-form letter, and
        ' Formularname is rewritten to match.
        Select Case Formularname
            Case "Anschreiben mit Belegsummen"
                AddHandler PD.PrintPage, AddressOf Drucken_Anschreiben_Belegsummen


            ' Both AXA page images are checked, but only the first-page handler is attached.
            Case "AXA"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "AXA_S1.jpg")
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "AXA_S2.jpg")
                AddHandler PD.PrintPage, AddressOf Drucken_AXA_S1_drucken

            Case "Allianz"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Antrag_Allianz.jpg")
                AddHandler PD.PrintPage, AddressOf Formular_Allianz_drucken
            Case "Barmenia"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Antrag_Barmenia_4664.jpg")
                AddHandler PD.PrintPage, AddressOf Drucken_Barmenia_drucken
            Case "Union Krankenversicherung"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "UKV.jpg")
                AddHandler PD.PrintPage, AddressOf Formular_UKV_drucken
            Case "Bayerische Beamtenkrankenkasse"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Antrag_BayernBKK.jpg")
                AddHandler PD.PrintPage, AddressOf Formular_BayernBKK_drucken
            Case "DBV Krankenversicherung"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Antrag_DBV.jpg")
                AddHandler PD.PrintPage, AddressOf Drucken_DBV_Winterthur_drucken
            Case "Debeka"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Antrag_Debeka_01092016.jpg")
                AddHandler PD.PrintPage, AddressOf Drucken_Debeka_drucken
            Case "HUK"
                AddHandler PD.PrintPage, AddressOf Drucken_HUK_drucken
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "HUK_KP21001.jpg")
            Case "Deutscher Ring"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Antrag_Deutscher_Ring.bmp")
                AddHandler PD.PrintPage, AddressOf Drucken_Deutscher_Ring_drucken
            Case "Nürnberger"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Antrag_Nürnberger_201605.jpg")

                AddHandler PD.PrintPage, AddressOf Drucken_Nürnberger_drucken
            Case "DKV"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Antrag_DKV_3151.jpg")
                AddHandler PD.PrintPage, AddressOf Drucken_DKV
            Case "Landeskrankenhilfe"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "LKH.jpg")
                AddHandler PD.PrintPage, AddressOf Formular_LKH_drucken
            Case "Central"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Central_XY042.jpg")
                AddHandler PD.PrintPage, AddressOf Drucken_Central_drucken
            Case "uniVersa"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "universa_0114.jpg")
                AddHandler PD.PrintPage, AddressOf Drucken_universa_drucken
            Case "Signal-Iduna"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Antrag_Signal-Iduna.jpg")
                AddHandler PD.PrintPage, AddressOf Drucken_Signal_Iduna
            Case "Münchner-Verein"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Antrag_Münchner_Verein.jpg")
                AddHandler PD.PrintPage, AddressOf Antrag_Münchner_drucken
            Case "KV der Bundesbahnbeamten"
                AddHandler PD.PrintPage, AddressOf Drucken_KVB
            Case "Generali"
                AddHandler PD.PrintPage, AddressOf Summen_Beleg_drucken
            Case "Inter Krankenversicherung"
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Inter_Antrag.jpg")
                ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Inter_Summenzusammenstellung.jpg")

                ' Both Inter images are checked, but only the summary handler is attached.
                AddHandler PD.PrintPage, AddressOf Drucken_inter_Summenzusammenstellung_drucken
            Case "Hallesche PKV"
                AddHandler PD.PrintPage, AddressOf Summen_Beleg_drucken
            Case Else
                'Anschreiben als formloser Antrag
                AddHandler PD.PrintPage, AddressOf Anscheiben_drucken
                Formularname = "formloser Antrag"
        End Select

        With PD
            ' The document name is also used as the preview window's title below.
            .DocumentName = Formularname
            ' Prints on the printer currently chosen in the main menu's printer box, in portrait.
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False
        End With

        ' Same preview rule as above: printing happens only on OK, and nothing is recorded as
        ' submitted.
        If flag_Druckvorschau = True Then
            If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
            PrintPreviewDialog1 = New PrintPreviewDialog
            With PrintPreviewDialog1
                If flag_Druckvorschau = True Then
                    pr.Druckknopf(PrintPreviewDialog1, False) ' Print - Button disablen !!!
                End If
                .Size = New Size(PrintviewWidth, printviewHeight)
                .Text = PD.DocumentName
                .MinimumSize = New System.Drawing.Size(375, 250)
                .Document = PD
                If .ShowDialog = DialogResult.OK Then
                    PD.Print()
                End If

            End With
        Else
            ' Prints AnzahlAusdrucke copies of the whole document.
            For j = 1 To Einstellungen.AnzahlAusdrucke
                PD.Print()
                PD.Dispose()
            Next


            Druckhandler_löschen()
            ' Vers_eingereicht_setzen can print the Debeka letter and asks before stamping. The
            ' invoices are saved and the grid reset afterwards even when the user answers No
            ' there.
            Vers_eingereicht_setzen()
            ClassProgs.Rechnungen_speichern()

            'Grid neu laden
            GridRechnungen_Reset()
        End If

    End Sub

#End Region

#End Region

End Class
