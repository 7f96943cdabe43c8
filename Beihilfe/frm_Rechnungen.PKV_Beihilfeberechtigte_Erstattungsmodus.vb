' Event handlers of the invoice form: they check a date box, open bundled application PDFs or web
' pages, undo the submission date of the visible invoice rows, fill the shared applicant, insurer
' and account fields for a private-insurance submission, and switch a refund mode on and off. In
' refund mode a second grid lists invoices with an application date but no refund yet, most
' editing controls are locked, and a click on a row loads that invoice through Datensatz_setzen.
' The handlers work through shared form-level state such as DS, Rechnungen, flag_Erstattungsmodus,
' byPKVfür and the str/VN fields. Each PKV handler sets byPKVfür and all these fields before it
' calls Einreichung_setzen_PKV.
Option Explicit On

Imports System.IO
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Data.OleDb

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' An empty box passes without cancelling. Any other text must be exactly 10 characters long
    ''' and accepted by IsDate. A date typed without leading zeros is rejected on length alone, even
    ''' when IsDate would accept it. Setting e.Cancel to True keeps the focus in the box until the
    ''' user corrects it.
    ''' </summary>
    Private Sub tb_Einreichung_Central_KTG_bis_Validating(sender As Object, e As CancelEventArgs) Handles tb_Einreichung_Central_KTG_bis.Validating
        Dim fehler As Boolean

        ' Trim makes a box holding only spaces count as empty, so the user can leave the field
        ' blank.
        If Trim(tb_Einreichung_Central_KTG_bis.Text) = "" Then
            e.Cancel = False
            Exit Sub
        End If
        ' fehler starts as False, the Boolean default. Each check can only switch it on, so one
        ' failed check is enough for the message.
        If tb_Einreichung_Central_KTG_bis.Text.Length <> 10 Then fehler = True
        If Not IsDate(tb_Einreichung_Central_KTG_bis.Text) Then fehler = True

        If fehler Then
            MsgBox("Kein gültiges Datum", vbExclamation, strPI)
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Each time focus leaves the box, its text is replaced by whatever
    ''' ClassProgs.funcGroßbuchstaben returns for it.
    ''' </summary>
    Private Sub tb_Einreichung_BKK_verletztePerson_Leave(sender As Object, e As EventArgs) Handles tb_Einreichung_BKK_verletztePerson.Leave
        tb_Einreichung_BKK_verletztePerson.Text = ClassProgs.funcGroßbuchstaben(tb_Einreichung_BKK_verletztePerson.Text)
    End Sub


    ''' <summary>
    ''' Each PDF button passes a fixed file name to PDF_anzeigen. Renaming a bundled PDF means
    ''' changing the literal in its handler.
    ''' </summary>
    Private Sub btn_Brandenburg_Pflege_Click(sender As Object, e As EventArgs) Handles btn_Brandenburg_Pflege.Click
        PDF_anzeigen("Brandenburg_509-01_Antrag_-lang_Pflege_2024_Beihilfe.pdf")
    End Sub

    ''' <summary>
    ''' This button prints instead of opening a PDF. It clears flag_Summen_drucken and sets
    ''' flag_Druckvorschau before Druck_einleiten_Brandenburg runs. Both flags are shared and keep
    ''' these values afterwards.
    ''' </summary>
    Private Sub btn_Brandenburg_Antrag_kurz_Click(sender As Object, e As EventArgs) Handles btn_Brandenburg_Antrag_kurz.Click
        flag_Summen_drucken = False
        flag_Druckvorschau = True
        Druck_einleiten_Brandenburg()
    End Sub

    Private Sub btn_Brandenburg_Antrag_lang_Click(sender As Object, e As EventArgs) Handles btn_Brandenburg_Antrag_lang.Click
        PDF_anzeigen("Brandenburg_509-01_Antrag_lang_2024_Beihilfe.pdf")
    End Sub

    Private Sub btn_Brandenburg_Unfall_Click(sender As Object, e As EventArgs) Handles btn_Brandenburg_Unfall.Click
        PDF_anzeigen("Brandenburg_509-01_Antrag_Unfall_2024_Beihilfe.pdf")
    End Sub

    Private Sub btn_Brandenburg_weitere_Formulare_Click(sender As Object, e As EventArgs) Handles btn_Brandenburg_weitere_Formulare.Click
        ' The web address is handed to Process.Start, so the system's handler for the link opens
        ' it.
        System.Diagnostics.Process.Start("https://zbb.brandenburg.de/zbb/de/beihilfe/individuelle-beihilfe/?skip187899=3")
    End Sub

    Private Sub btn_TH_Formulare_Click(sender As Object, e As EventArgs) Handles btn_TH_Formulare.Click
        System.Diagnostics.Process.Start("https://thformular.thueringen.de/buerger/?r=Th%C3%BCringer+Beihilfeverordnung#forms")
    End Sub

    Private Sub btn_Antrag_TH_kurz_Click(sender As Object, e As EventArgs) Handles btn_Antrag_TH_kurz.Click
        PDF_anzeigen("Thüringen-Antrag-Beihilfekurz--04-20.pdf")
        ' flag_Antrag_kurz records which form variant was opened last: True for the short form,
        ' False for the long one. The advance-payment and care buttons leave it unchanged.
        flag_Antrag_kurz = True
    End Sub

    Private Sub btn_Antrag_TH_lang_Click(sender As Object, e As EventArgs) Handles btn_Antrag_TH_lang.Click
        PDF_anzeigen("Thüringen-Antrag-Beihilfe-04-20.pdf")
        flag_Antrag_kurz = False
    End Sub

    Private Sub btn_Antrag_TH_Abschlag_Click(sender As Object, e As EventArgs) Handles btn_Antrag_TH_Abschlag.Click
        PDF_anzeigen("Thüringen-Abschlag-Beihilfe-04-20.pdf")
    End Sub

    Private Sub btn_Antrag_TH_Vollmacht_Click(sender As Object, e As EventArgs) Handles btn_Antrag_TH_Pflege.Click
        PDF_anzeigen("Thüringen-Antrag-Beihilfe-Pflege-04-20.pdf")
    End Sub


#Region "Datumsantrag löschen"
    ''' <summary>
    ''' Cancel is the default button (vbDefaultButton2), so pressing Enter aborts and only the grid
    ''' is reset. On OK, every visible row has the submission data of one track cleared, Beihilfe or
    ''' insurer, chosen by Spalte_Grid_erwerber. The invoices are then marked for submission again,
    ''' one text file is deleted, and everything is saved and reloaded.
    ''' </summary>
    Private Sub btn_datumantrag_komplett_löschen_Click(sender As Object, e As EventArgs) Handles btn_Datumsantrag_komplett_löschen.Click

        Beep()
        If MsgBox(btn_Datumsantrag_komplett_löschen.Text & vbLf & vbLf & "Funktion fortsetzen?", vbOKCancel + vbQuestion + vbDefaultButton2, "Datum löschen") = vbCancel Then
            GridRechnungen_Reset()
            Exit Sub
        End If

        Dim strEinrichpfad As String = ""
        Dim strPatient As String = ""
        Dim strDatum As String = ""
        With DaGr_Rechnungen
            ' Only visible rows are touched, so invoices hidden by the current grid filter keep
            ' their dates.
            For j = 0 To .RowCount - 1
                If .Rows(j).Visible = True Then
                    ' Column 0 holds the record index into Rechnungen. DS is the shared
                    ' current-record field, and after the loop it points to the last visible row.
                    DS = DaGr_Rechnungen.Item(0, j).Value
                    ' This is called before by_PKV_bei and lfdNrKind are read on the next lines,
                    ' so those lines see the values that belong to this row's invoice.
                    ClassProgs.Einzel_Einstellung_Person_laden(DS)
                    ' The insurer's file name carries the insured person, as Vers_eingereicht_setzen names
                    ' it; the Beihilfe file name carries no person.
                    strPatient = ""
                    ' Traced: group 1 with by_PKV_bei 2 gives " (Ehegatte)". Group 2 with
                    ' by_PKV_bei 1 also gives " (Ehegatte)". Group 2 with by_PKV_bei 2 and
                    ' lfdNrKind 3 gives " (3.Kind)". Group 1 with by_PKV_bei 0 leaves the name
                    ' empty.
                    If (Rechnungen(DS).byPatientengruppe = 1 And by_PKV_bei <> 0) Or (Rechnungen(DS).byPatientengruppe = 2 And by_PKV_bei = 1) Then strPatient = " (Ehegatte)"
                    If Rechnungen(DS).byPatientengruppe = 2 And by_PKV_bei = 2 Then strPatient = " (" & lfdNrKind & ".Kind)"
                    ' Only grid columns 10 and 18 change anything. For any other value of
                    ' Spalte_Grid_erwerber the row's invoice data stays as it is.
                    If Spalte_Grid_erwerber = 10 Then '     Beihilfe
                        strEinrichpfad = "Beihilfe"
                        ' The date is read as short-date text before it is cleared, because it is
                        ' needed for the file name. Assigning Nothing sets the Date to its default
                        ' value, which the refund-mode list treats as "not applied".
                        strDatum = Rechnungen(DS).dtBeihilfe_beantragt_am.ToString("d")
                        Rechnungen(DS).dtBeihilfe_beantragt_am = Nothing
                        ' With the flag set, the refund amount at 0 and the ID emptied, the
                        ' invoice looks as if it had never been submitted on the Beihilfe side.
                        Rechnungen(DS).flag_Beihilfe_einreichen = True
                        Rechnungen(DS).dblBeihilfe_erst_Summe = 0
                        Rechnungen(DS).ID_Nr_Beihilfe = ""
                    End If
                    If Spalte_Grid_erwerber = 18 Then '     Vers
                        strEinrichpfad = "Vers." & strPatient
                        strDatum = Rechnungen(DS).dtVers_beantragt_am.ToString("d")
                        Rechnungen(DS).dtVers_beantragt_am = Nothing
                        ' The insurer side is reset in the same way as the Beihilfe side, using
                        ' the Vers fields.
                        Rechnungen(DS).flag_Vers_einreichen = True
                        Rechnungen(DS).dblVers_erst_Summe = 0
                        Rechnungen(DS).ID_Nr_Vers = ""
                    End If
                End If
            Next
        End With
        ' This check runs once, after all visible rows have been changed.
        ClassProgs.mögliche_Einreichungen_prüfen()
        ' Only one file is deleted, named after the insured person and date of the last visible
        ' row handled in the loop. An example name is "Vers. (Ehegatte) " followed by that date
        ' and ".txt". If no visible row matched column 10 or 18, the name has no prefix and no
        ' date.
        If File.Exists(ProgVariablen.PfadEinreichungen & strEinrichpfad & " " & strDatum & ".txt") Then

            ' A failed delete only shows a message. Saving, reloading and the grid reset below
            ' still run.
            Try
                File.Delete(ProgVariablen.PfadEinreichungen & strEinrichpfad & " " & strDatum & ".txt")
            Catch ex As Exception
                Beep()
                MsgBox("Löschung aus Antragstabelle aus unbekanntem Grund nicht möglich.", vbExclamation, "Progamminformation")
            End Try

            ' The applications grid is refilled only when the file existed, since otherwise its
            ' list has not changed.
            ClassProgs.Grid_Anträge_füllen()
        End If
        ' The in-memory changes are saved first and then read back. After the reload, Rechnungen
        ' holds exactly what was written.
        ClassProgs.Rechnungen_speichern()
        ClassProgs.Rechnungen_einlesen()
        GridRechnungen_Reset()


    End Sub
#End Region


    Private Sub btn_SL_Anträge_Internet_Click(sender As Object, e As EventArgs) Handles btn_SL_Anträge_Internet.Click
        System.Diagnostics.Process.Start("http://www.saarland.de/50549.htm")
    End Sub

    ''' <summary>
    ''' The short and long forms differ only in the bundled file name.
    ''' </summary>
    Private Sub btn_SL_Antrag_kurz_Click_1(sender As Object, e As EventArgs) Handles btn_SL_Antrag_kurz.Click
        PDF_anzeigen("SL_Beihilfe_kurz.pdf")
    End Sub

    Private Sub btn_SL_Antrag_lang_Click_1(sender As Object, e As EventArgs) Handles btn_SL_Antrag_lang.Click
        PDF_anzeigen("SL_Beihilfe_lang.pdf")
    End Sub

    Private Sub btn_beihilfe_SL_Antrag_Pflege_Click(sender As Object, e As EventArgs) Handles btn_beihilfe_SL_Antrag_Pflege.Click
        PDF_anzeigen("SL_Beihilfe_Pflege.pdf")
    End Sub

    ''' <summary>
    ''' Both groups are hidden first and then exactly one is shown. The checkbox decides which. The
    ''' submissions grid is rebuilt after every switch.
    ''' </summary>
    Private Sub chk_beihilfe_SL_Pflege_CheckedChanged(sender As Object, e As EventArgs) Handles chk_beihilfe_SL_Pflege.CheckedChanged
        grp_Beihilfe_SL_normal.Visible = False
        grp_Beihilfe_SL_Pflege.Visible = False
        If chk_beihilfe_SL_Pflege.Checked Then
            grp_Beihilfe_SL_Pflege.Visible = True
        Else
            grp_Beihilfe_SL_normal.Visible = True
        End If
        Grid_Einreichungen_füllen()
    End Sub

    Private Sub btn_MäKr_Antrag_Click(sender As Object, e As EventArgs) Handles btn_MäKr_Antrag.Click
        PDF_anzeigen("MärkischerKreis_Antrag.pdf")
    End Sub

#Region "PKV-Versicherung als Beihilfeberechtigte eintragen"
    ''' <summary>
    ''' Copies the policyholder's insurer, refund account, contribution account and personal data
    ''' into the shared fields, then calls Einreichung_setzen_PKV and hides the chooser. byPKVfür is
    ''' not set here: the caller sets it first.
    ''' </summary>
    Private Sub PKV_Beihilfeberechtigter_setzen()
        With DatenVersicherung
            strVersicherung = .VersicherungName
            strVersicherungsnummer = .Versicherungsnummer
            strVersicherungort = .Versicherungort
            strVersicherungWeg = .VersicherungWeg
        End With
        With Kontodaten
            strKontoBank_Erstattung = .BankErstattungVers
            strKontoIBAN_Erstattung = .IBANErstattungVers
            strKontoBIC_Erstattung = .BICErstattungVers
            strKontoInhaber_Erstattung = .KontoinhaberErstattungVers
            strKontoBank_Beitrag = .BankBeitragskontoVers
            strKontoIBAN_Beitrag = .IBANBeitragskontoVers
            strKontoBIC_Beitrag = .BICBeitragskontoVers
            strKontoInhaber_Beitrag = .KontoinhaberBeitragskontoVers
        End With
        With Kundendaten
            VN_Vorname = .Antragsteller_Vorname
            VN_Name = .Antragsteller_Name
            VN_Anrede = .Antragsteller_Anrede
            VN_Telefon = .Antragsteller_Telefon
            VN_EMail = .Antragsteller_EMail
            ' Postal code and place are joined with a single space. If both are empty, VN_Ort
            ' becomes a lone space.
            VN_Ort = .Antragsteller_PLZ & " " & .Antragsteller_Ort
            VN_Weg = .Antragsteller_Weg
            VN_Telefon_Dienststelle = .Antragsteller_Dienststelle_Telefon
        End With
        Einreichung_setzen_PKV()
        grp_Auswahl_Antragsteller_Versicherung.Visible = False
    End Sub
    ''' <summary>
    ''' 0 marks the policyholder. Only this handler calls Versicherung_Index_setzen, and it does so
    ''' after the fields are filled.
    ''' </summary>
    Private Sub btn_Beihilfeberechtigter_Click(sender As Object, e As EventArgs) Handles btn_PKV_Beihilfeberechtigter.Click
        byPKVfür = 0
        PKV_Beihilfeberechtigter_setzen()
        Versicherung_Index_setzen()
    End Sub

    ''' <summary>
    ''' The spouse uses 7 and the children use 1 to 6. E-mail and office phone have no spouse
    ''' fields, so they are set to empty and no earlier person's values carry over.
    ''' </summary>
    Private Sub btn_PKV_Ehegatte_Click(sender As Object, e As EventArgs) Handles btn_PKV_Ehegatte.Click
        byPKVfür = 7
        With DatenVersicherung
            strVersicherung = .Ehegatte_VersicherungName
            strVersicherungsnummer = .Ehegatte_Versicherungsnummer
            strVersicherungort = .Ehegatte_Versicherungort
            strVersicherungWeg = .Ehegatte_VersicherungWeg
        End With
        With Kontodaten
            strKontoBank_Erstattung = .Ehegatte_BankErstattungVers
            strKontoIBAN_Erstattung = .Ehegatte_IBANErstattungVers
            strKontoBIC_Erstattung = .Ehegatte_BICErstattungVers
            strKontoInhaber_Erstattung = .Ehegatte_KontoinhaberErstattungVers
            strKontoBank_Beitrag = .Ehegatte_BankBeitragskontoVers
            strKontoIBAN_Beitrag = .Ehegatte_IBANBeitragskontoVers
            strKontoBIC_Beitrag = .Ehegatte_BICBeitragskontoVers
            strKontoInhaber_Beitrag = .Ehegatte_KontoinhaberBeitragskontoVers
        End With
        With Kundendaten
            VN_Vorname = .Ehegatte_Vorname
            VN_Name = .Ehegatte_Name
            VN_Anrede = .Ehegatte_Anrede
            VN_Telefon = .Ehegatte_Telefon
            VN_EMail = ""
            VN_Ort = .Ehegatte_PLZ & " " & .Ehegatte_Ort
            VN_Weg = .Ehegatte_Weg
            VN_Telefon_Dienststelle = ""
        End With
        Einreichung_setzen_PKV()
        grp_Auswahl_Antragsteller_Versicherung.Visible = False
    End Sub

    ''' <summary>
    ''' The child handlers follow the same pattern as the spouse handler, but they do not assign
    ''' VN_Anrede. That field keeps whatever value the previous handler left in it.
    ''' </summary>
    Private Sub btn_PKV_Kind1_Click(sender As Object, e As EventArgs) Handles btn_PKV_Kind1.Click
        byPKVfür = 1
        With DatenVersicherung
            strVersicherung = .Kind1_VersicherungName
            strVersicherungsnummer = .Kind1_Versicherungsnummer
            strVersicherungort = .Kind1_Versicherungort
            strVersicherungWeg = .Kind1_VersicherungWeg
        End With
        With Kontodaten
            strKontoBank_Erstattung = .Kind1_BankErstattungVers
            strKontoIBAN_Erstattung = .Kind1_IBANErstattungVers
            strKontoBIC_Erstattung = .Kind1_BICErstattungVers
            strKontoInhaber_Erstattung = .Kind1_KontoinhaberErstattungVers
            strKontoBank_Beitrag = .Kind1_BankBeitragskontoVers
            strKontoIBAN_Beitrag = .Kind1_IBANBeitragskontoVers
            strKontoBIC_Beitrag = .Kind1_BICBeitragskontoVers
            strKontoInhaber_Beitrag = .Kind1_KontoinhaberBeitragskontoVers
        End With
        With Kundendaten
            VN_Vorname = .Kind1_Vorname
            VN_Name = .Kind1_Nachname
            VN_Telefon = .Kind1_Telefon
            VN_EMail = ""
            VN_Ort = .Kind1_PLZ & " " & .Kind1_Ort
            VN_Weg = .Kind1_Weg
            VN_Telefon_Dienststelle = ""
        End With
        Einreichung_setzen_PKV()
        grp_Auswahl_Antragsteller_Versicherung.Visible = False
    End Sub

    ''' <summary>
    ''' Same as the first child, with byPKVfür 2 and the Kind2 fields.
    ''' </summary>
    Private Sub btn_PKV_Kind2_Click(sender As Object, e As EventArgs) Handles btn_PKV_Kind2.Click
        byPKVfür = 2
        With DatenVersicherung
            strVersicherung = .Kind2_VersicherungName
            strVersicherungsnummer = .Kind2_Versicherungsnummer
            strVersicherungort = .Kind2_Versicherungort
            strVersicherungWeg = .Kind2_VersicherungWeg
        End With
        With Kontodaten
            strKontoBank_Erstattung = .Kind2_BankErstattungVers
            strKontoIBAN_Erstattung = .Kind2_IBANErstattungVers
            strKontoBIC_Erstattung = .Kind2_BICErstattungVers
            strKontoInhaber_Erstattung = .Kind2_KontoinhaberErstattungVers
            strKontoBank_Beitrag = .Kind2_BankBeitragskontoVers
            strKontoIBAN_Beitrag = .Kind2_IBANBeitragskontoVers
            strKontoBIC_Beitrag = .Kind2_BICBeitragskontoVers
            strKontoInhaber_Beitrag = .Kind2_KontoinhaberBeitragskontoVers
        End With
        With Kundendaten
            VN_Vorname = .Kind2_Vorname
            VN_Name = .Kind2_Nachname
            VN_Telefon = .Kind2_Telefon
            VN_EMail = ""
            VN_Ort = .Kind2_PLZ & " " & .Kind2_Ort
            VN_Weg = .Kind2_Weg
            VN_Telefon_Dienststelle = ""
        End With
        Einreichung_setzen_PKV()
        grp_Auswahl_Antragsteller_Versicherung.Visible = False
    End Sub

    ''' <summary>
    ''' Same as the first child, with byPKVfür 3 and the Kind3 fields.
    ''' </summary>
    Private Sub btn_PKV_Kind3_Click(sender As Object, e As EventArgs) Handles btn_PKV_Kind3.Click
        byPKVfür = 3
        With DatenVersicherung
            strVersicherung = .Kind3_VersicherungName
            strVersicherungsnummer = .Kind3_Versicherungsnummer
            strVersicherungort = .Kind3_Versicherungort
            strVersicherungWeg = .Kind3_VersicherungWeg
        End With
        With Kontodaten
            strKontoBank_Erstattung = .Kind3_BankErstattungVers
            strKontoIBAN_Erstattung = .Kind3_IBANErstattungVers
            strKontoBIC_Erstattung = .Kind3_BICErstattungVers
            strKontoInhaber_Erstattung = .Kind3_KontoinhaberErstattungVers
            strKontoBank_Beitrag = .Kind3_BankBeitragskontoVers
            strKontoIBAN_Beitrag = .Kind3_IBANBeitragskontoVers
            strKontoBIC_Beitrag = .Kind3_BICBeitragskontoVers
            strKontoInhaber_Beitrag = .Kind3_KontoinhaberBeitragskontoVers
        End With
        With Kundendaten
            VN_Vorname = .Kind3_Vorname
            VN_Name = .Kind3_Nachname
            VN_Telefon = .Kind3_Telefon
            VN_EMail = ""
            VN_Ort = .Kind3_PLZ & " " & .Kind3_Ort
            VN_Weg = .Kind3_Weg
            VN_Telefon_Dienststelle = ""
        End With
        Einreichung_setzen_PKV()
        grp_Auswahl_Antragsteller_Versicherung.Visible = False
    End Sub

    ''' <summary>
    ''' Same as the first child, with byPKVfür 4 and the Kind4 fields.
    ''' </summary>
    Private Sub btn_PKV_Kind4_Click(sender As Object, e As EventArgs) Handles btn_PKV_Kind4.Click
        byPKVfür = 4
        With DatenVersicherung
            strVersicherung = .Kind4_VersicherungName
            strVersicherungsnummer = .Kind4_Versicherungsnummer
            strVersicherungort = .Kind4_Versicherungort
            strVersicherungWeg = .Kind4_VersicherungWeg
        End With
        With Kontodaten
            strKontoBank_Erstattung = .Kind4_BankErstattungVers
            strKontoIBAN_Erstattung = .Kind4_IBANErstattungVers
            strKontoBIC_Erstattung = .Kind4_BICErstattungVers
            strKontoInhaber_Erstattung = .Kind4_KontoinhaberErstattungVers
            strKontoBank_Beitrag = .Kind4_BankBeitragskontoVers
            strKontoIBAN_Beitrag = .Kind4_IBANBeitragskontoVers
            strKontoBIC_Beitrag = .Kind4_BICBeitragskontoVers
            strKontoInhaber_Beitrag = .Kind4_KontoinhaberBeitragskontoVers
        End With
        With Kundendaten
            VN_Vorname = .Kind4_Vorname
            VN_Name = .Kind4_Nachname
            VN_Telefon = .Kind4_Telefon
            VN_EMail = ""
            VN_Ort = .Kind4_PLZ & " " & .Kind4_Ort
            VN_Weg = .Kind4_Weg
            VN_Telefon_Dienststelle = ""
        End With
        Einreichung_setzen_PKV()
        grp_Auswahl_Antragsteller_Versicherung.Visible = False
    End Sub

    ''' <summary>
    ''' Same as the first child, with byPKVfür 5 and the Kind5 fields.
    ''' </summary>
    Private Sub btn_PKV_Kind5_Click(sender As Object, e As EventArgs) Handles btn_PKV_Kind5.Click
        byPKVfür = 5
        With DatenVersicherung
            strVersicherung = .Kind5_VersicherungName
            strVersicherungsnummer = .Kind5_Versicherungsnummer
            strVersicherungort = .Kind5_Versicherungort
            strVersicherungWeg = .Kind5_VersicherungWeg
        End With
        With Kontodaten
            strKontoBank_Erstattung = .Kind5_BankErstattungVers
            strKontoIBAN_Erstattung = .Kind5_IBANErstattungVers
            strKontoBIC_Erstattung = .Kind5_BICErstattungVers
            strKontoInhaber_Erstattung = .Kind5_KontoinhaberErstattungVers
            strKontoBank_Beitrag = .Kind5_BankBeitragskontoVers
            strKontoIBAN_Beitrag = .Kind5_IBANBeitragskontoVers
            strKontoBIC_Beitrag = .Kind5_BICBeitragskontoVers
            strKontoInhaber_Beitrag = .Kind5_KontoinhaberBeitragskontoVers
        End With
        With Kundendaten
            VN_Vorname = .Kind5_Vorname
            VN_Name = .Kind5_Nachname
            VN_Telefon = .Kind5_Telefon
            VN_EMail = ""
            VN_Ort = .Kind5_PLZ & " " & .Kind5_Ort
            VN_Weg = .Kind5_Weg
            VN_Telefon_Dienststelle = ""
        End With
        Einreichung_setzen_PKV()
        grp_Auswahl_Antragsteller_Versicherung.Visible = False
    End Sub

    ''' <summary>
    ''' Same as the first child, with byPKVfür 6 and the Kind6 fields.
    ''' </summary>
    Private Sub btn_PKV_Kind6_Click(sender As Object, e As EventArgs) Handles btn_PKV_Kind6.Click
        byPKVfür = 6
        With DatenVersicherung
            strVersicherung = .Kind6_VersicherungName
            strVersicherungsnummer = .Kind6_Versicherungsnummer
            strVersicherungort = .Kind6_Versicherungort
            strVersicherungWeg = .Kind6_VersicherungWeg
        End With
        With Kontodaten
            strKontoBank_Erstattung = .Kind6_BankErstattungVers
            strKontoIBAN_Erstattung = .Kind6_IBANErstattungVers
            strKontoBIC_Erstattung = .Kind6_BICErstattungVers
            strKontoInhaber_Erstattung = .Kind6_KontoinhaberErstattungVers
            strKontoBank_Beitrag = .Kind6_BankBeitragskontoVers
            strKontoIBAN_Beitrag = .Kind6_IBANBeitragskontoVers
            strKontoBIC_Beitrag = .Kind6_BICBeitragskontoVers
            strKontoInhaber_Beitrag = .Kind6_KontoinhaberBeitragskontoVers
        End With
        With Kundendaten
            VN_Vorname = .Kind6_Vorname
            VN_Name = .Kind6_Nachname
            VN_Telefon = .Kind6_Telefon
            VN_EMail = ""
            VN_Ort = .Kind6_PLZ & " " & .Kind6_Ort
            VN_Weg = .Kind6_Weg
            VN_Telefon_Dienststelle = ""
        End With
        Einreichung_setzen_PKV()
        grp_Auswahl_Antragsteller_Versicherung.Visible = False
    End Sub

#End Region

    Private Sub btn_datencheck_Click(sender As Object, e As EventArgs) Handles btn_datencheck.Click

    End Sub

    ''' <summary>
    ''' The current record DS is saved before the new-record button is clicked in code, so no
    ''' pending edits are lost. Then the save button is shown and the new-invoice and delete buttons
    ''' are hidden.
    ''' </summary>
    Private Sub btn_neueRechnung_Click(sender As Object, e As EventArgs) Handles btn_neueRechnung.Click
        Datensatz_speichern(DS)
        btn_NeuerDatensatz.PerformClick()
        btn_neueRechnung.Visible = False
        btn_Rechnung_speichern.Visible = True
        btn_DatensatzLöschen.Visible = False
    End Sub

    ''' <summary>
    ''' If the record was new, DS goes back to 0. The archive view is always switched off.
    ''' </summary>
    Private Sub btn_Neueingabe_abbrechen_Click(sender As Object, e As EventArgs) Handles btn_Neueingabe_abbrechen.Click
        grp_Rechnungen.Visible = False
        grp_Rezeptsummen.Visible = False
        If flag_neu Then DS = 0
        flag_neu = False
        chk_Archiv.Checked = False
        flag_Archiv_aktiv = False
        ' The LightSalmon colour of the management button serves as a state marker. Only while it
        ' is set are the cost defaults for DSKosten reset and saved.
        If btn_zur_Verwaltung.BackColor = Color.LightSalmon Then
            frm_Kosten.Kosten_default_setzen(DSKosten)
            ClassProgs.Kosten_speichern()

        End If
        Grid_Rechnungen_füllen()

    End Sub

#Region "Rechnungen erstatten"
    ''' <summary>
    ''' The button's colour carries the mode: SeaShell means off and starts the mode, any other
    ''' colour ends it. The list grid is emptied on both paths, and zwDSRechnungen is reset to -1.
    ''' </summary>
    Private Sub btn_Rechnungsauswahl_anzeigen_Click(sender As Object, e As EventArgs) Handles btn_Rechnungsauswahl_anzeigen.Click
        zwDSRechnungen = -1
        With btn_Rechnungsauswahl_anzeigen
            dagr_Rechnungenauswahl.Rows.Clear()
            If .BackColor = Color.SeaShell Then
                flag_Erstattungsmodus = True
                ' maxAlleRechnungen is an inclusive upper bound.
                For i = 0 To maxAlleRechnungen
                    With Rechnungen(i)
                        ' Only invoices with a positive amount that are not archived are
                        ' considered.
                        If .dblReSumme > 0 And Not .flag_Archiv Then
                            ' At least one of the two refund amounts must still be 0, and at least
                            ' one side must not be marked non-refundable. Example: insurer refund
                            ' 80, Beihilfe refund 0, neither side flagged: the invoice passes.
                            If (.dblVers_erst_Summe = 0 Or .dblBeihilfe_erst_Summe = 0) And (.flag_Beihilfe_nichterstattungsfähig = False Or .flag_Vers_nichterstattungsfähig = False) Then

                                Dim strDatumBeihilfe As String = ""
                                Dim strDatumVers As String = ""
                                ' wenn dtBeihilfe_beantragt_am wirklich und noch nicht erstattet
                                If Not .dtBeihilfe_beantragt_am.ToShortDateString = "01.01.0001" And .dblBeihilfe_erst_Summe = 0 Then strDatumBeihilfe = .dtBeihilfe_beantragt_am.ToShortDateString
                                ' The insurer date is taken in the same way as the Beihilfe date:
                                ' only when it is set and nothing has been refunded on that side
                                ' yet.
                                If Not .dtVers_beantragt_am.ToShortDateString = "01.01.0001" And .dblVers_erst_Summe = 0 Then strDatumVers = .dtVers_beantragt_am.ToShortDateString

                                ' A row is added only when at least one side has an open
                                ' application date. The columns are: record number, invoice date,
                                ' amount, issuer, insurer date, Beihilfe date. The amount has two
                                ' decimals and group separators in the current culture.
                                If strDatumVers <> "" Or strDatumBeihilfe <> "" Then

                                    dagr_Rechnungenauswahl.Rows.Add(.intDSNr, .dtReDatum, .dblReSumme.ToString("N2"), .ReGeber, strDatumVers, strDatumBeihilfe)
                                End If
                            End If
                        End If
                    End With
                Next
                ' With no open refunds, the handler returns before the list is shown and before
                ' the controls are locked.
                If dagr_Rechnungenauswahl.RowCount = 0 Then
                    MsgBox("Es gibt keine offenen Erstattungen", vbInformation + vbOKOnly, strPI)
                    Exit Sub
                End If
                dagr_Rechnungenauswahl.Visible = True
                dagr_Rechnungenauswahl.ClearSelection()
                btn_Rechnungsauswahl_anzeigen.BackColor = Color.LightGreen
                btn_Rechnungsauswahl_anzeigen.Text = "Erstattungs-" & vbLf &
                    "modus" & vbLf & "beenden"

                ' These controls are locked while the mode is on. Erstattungsmodus_deaktivieren
                ' enables the same controls again, so any control added here must be added there
                ' too.
                btn_NeuerDatensatz.Enabled = False
                btn_DatensatzLöschen.Enabled = False
                btn_neueRechnung.Enabled = False
                btn_Scanverknüpfung.Enabled = False
                btn_zur_Verwaltung.Enabled = False
                btn_Outlook.Enabled = False
                dtp_Rechnungsdatum.Enabled = False
                dtp_fällig_am.Enabled = False
                dtp_bezahlt_am.Enabled = False
                tb_Re_Nummer.Enabled = False
                tb_ReSumme.Enabled = False
                cbo_von.Enabled = False
                cbo_Patient.Enabled = False
                chk_Archiv.Enabled = False
                chk_fällig_am.Enabled = False
                chk_bezahlt.Enabled = False
                chk_Beihilfe_nicht_erstattungsfähig.Enabled = False
                chk_Vers_nicht_erstattungsfähig.Enabled = False
                lbl_fällig8.Enabled = False
                lbl_fällig14.Enabled = False
                lbl_fällig28.Enabled = False
                lbl_Dokument_löschen.Enabled = False
            Else
                Erstattungsmodus_deaktivieren()
            End If
        End With
    End Sub
    ''' <summary>
    ''' Turns the mode off: hides the list, restores the SeaShell colour and the "aktivieren"
    ''' caption, and re-enables the controls that were locked. The list rows are not cleared here.
    ''' </summary>
    Private Sub Erstattungsmodus_deaktivieren()
        flag_Erstattungsmodus = False
        dagr_Rechnungenauswahl.Visible = False
        btn_Rechnungsauswahl_anzeigen.BackColor = Color.SeaShell
        btn_Rechnungsauswahl_anzeigen.Text = "Erstattungs-" & vbLf &
                    "modus" & vbLf & "aktivieren"
        btn_NeuerDatensatz.Enabled = True
        btn_DatensatzLöschen.Enabled = True
        btn_neueRechnung.Enabled = True
        btn_Scanverknüpfung.Enabled = True
        btn_zur_Verwaltung.Enabled = True
        btn_Outlook.Enabled = True
        dtp_Rechnungsdatum.Enabled = True
        dtp_fällig_am.Enabled = True
        dtp_bezahlt_am.Enabled = True
        tb_Re_Nummer.Enabled = True
        tb_ReSumme.Enabled = True
        cbo_von.Enabled = True
        cbo_Patient.Enabled = True
        chk_Archiv.Enabled = True
        chk_fällig_am.Enabled = True
        chk_bezahlt.Enabled = True
        chk_Beihilfe_nicht_erstattungsfähig.Enabled = True
        chk_Vers_nicht_erstattungsfähig.Enabled = True
        lbl_fällig8.Enabled = True
        lbl_fällig14.Enabled = True
        lbl_fällig28.Enabled = True
        lbl_Dokument_löschen.Enabled = True
    End Sub


    ''' <summary>
    ''' A click on the header row gives RowIndex -1 and is ignored. Otherwise the row index is
    ''' stored, and the record number from column 0 becomes DS and is loaded.
    ''' </summary>
    Private Sub dagr_Rechnungenauswahl_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dagr_Rechnungenauswahl.CellClick
        If e.RowIndex <> -1 Then
            Zeile_Dagr_Erstattung = e.RowIndex
            If dagr_Rechnungenauswahl.RowCount > 0 Then
                DS = dagr_Rechnungenauswahl.Item(0, Zeile_Dagr_Erstattung).Value
                Datensatz_setzen(DS)
            End If
        End If
    End Sub

#End Region
#Region "Datensatz von Kosten setzen"
    ''' <summary>
    ''' Sets DS from the cost side, then scrolls the invoice grid to the first row whose column 0
    ''' holds that number and selects it. DoEvents lets the grid repaint before the record is
    ''' loaded. If no row matches, the record is still loaded.
    ''' </summary>
    Public Sub DS_von_Kosten_setzen(DSRechnung As Integer)
        DS = DSRechnung
        ' Grid passend  
        With Me.DaGr_Rechnungen
            If Me.DaGr_Rechnungen.RowCount > 0 Then
                For Zeile = 0 To .RowCount - 1

                    ' Only Option Explicit is set, so the cell's Object value is compared with the
                    ' Integer DS by late-bound conversion.
                    If Me.DaGr_Rechnungen.Item(0, Zeile).Value = DS Then
                        .FirstDisplayedScrollingRowIndex = Zeile
                        .Rows(Zeile).Selected = True
                        Application.DoEvents()
                        Exit For
                    End If
                Next
            End If
        End With
        Datensatz_setzen(DS)

    End Sub

#End Region

End Class
