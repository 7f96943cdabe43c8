Imports System.IO
Imports System.Drawing.Printing
Imports System.Threading
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Util.Store
Imports Google.Apis.Services
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

#Region "Einreichungen"

    ''' <summary>
    ''' Opens the submission panel. It first leaves refund mode and runs the same reset as a button
    ''' press. It then writes the three postage amounts into the radio button captions;
    ''' btn_Porto_zur_Verwaltung_Click later reads the amount back from that caption text with CDbl.
    ''' </summary>
    Private Sub btn_Einreichungen_Click(sender As Object, e As EventArgs) Handles btn_Einreichungen.Click
        grp_Rechnungen.Visible = False
        If flag_Erstattungsmodus Then Erstattungsmodus_deaktivieren()
        ' Einreichung_zurücksetzen never reads its event arguments, so passing Nothing here gives
        ' the same reset as a MouseDown.
        Einreichung_zurücksetzen(sender, Nothing)
        dtp_Formular.Value = Date.Today
        rdb_Porto_Standardbrief.Text = Einstellungen.dbl_Porto_Standarbrief.ToString("N2")
        rdb_Porto_Kompaktbrief.Text = Einstellungen.dbl_Porto_Kompaktbrief.ToString("N2")
        rdb_Porto_Großbrief.Text = Einstellungen.dbl_Porto_Großbrief.ToString("N2")
        ' At most one of these comparisons is true. A stored count outside 1 to 3 leaves all three
        ' copy buttons unchecked.
        rdb_eineSeite.Checked = (Einstellungen.AnzahlAusdrucke = 1)
        rdb_zwei_Seiten.Checked = (Einstellungen.AnzahlAusdrucke = 2)
        rdb_drei_Seiten.Checked = (Einstellungen.AnzahlAusdrucke = 3)
        grp_Einreichungen.Visible = True
        grp_Einreichungen.BringToFront()
    End Sub

    ''' <summary>
    ''' Vor jedem Klick auf Beihilfe oder Versicherung: beide Knöpfe zurück, alle Formulargruppen
    ''' weg, die Tabelle leer.
    ''' </summary>
    Private Sub Einreichung_zurücksetzen(sender As Object, e As MouseEventArgs) Handles btn_Einreichung_Beihilfe.MouseDown, btn_Einreichung_Versicherung.MouseDown
        ' This reset relies on WinForms raising MouseDown before Click, so the panel is cleared
        ' before the Click handler of the same button shows its form. Activating the buttons from
        ' the keyboard raises Click without MouseDown, and then no reset happens.
        btn_Einreichung_Beihilfe.BackColor = Color.PeachPuff
        btn_Einreichung_Versicherung.BackColor = Color.PeachPuff
        ' The prefix test is case-insensitive, so it also catches groups spelled "grp_beihilfe_…"
        ' or "Grp_Beihilfe_…". Together with the fixed groups below, this hides every form a
        ' previous choice could have shown.
        For Each grp As Control In grp_Einreichungen.Controls
            If grp.Name.ToLower.StartsWith("grp_beihilfe") Then grp.Visible = False
        Next
        grp_Versicherungen.Visible = False
        grp_Auswahl_Antragsteller_Versicherung.Visible = False
        grp_Umschläge_drucken.Visible = False
        lbl_Summen_nicht_ausfüllen.Visible = False
        lbl_Summen_nur_drucken.Visible = False
        DaGr_Einreichungen.Rows.Clear()
        lbl_Summe.Text = "0,00"
        lbl_Summe_erwartet.Text = "0,00"
        btn_Druck_Vorschau.Enabled = False
        btn_Druck_Einreichung.Enabled = False
        ' The ordered flag is reset together with the emptied table, so the next fill does not
        ' count as ordered.
        flag_Tabelle_geordnet = False
    End Sub

    ''' <summary>
    ''' The array position is the Beihilfebereich number. Example: 3 selects grp_Beihilfe_NRW and 30
    ''' selects grp_Beihilfe_BAA. Positions 8 and 37 are empty and have no form group. Positions 6
    ''' and 32 both name grp_Beihilfe_SH_VAK.
    ''' </summary>
    Private Sub btn_Einreichung_Beihilfe_Click(sender As Object, e As EventArgs) Handles btn_Einreichung_Beihilfe.Click
        ' die Formulare der Beihilfestelle, Index = Kundendaten.Beihilfebereich
        Dim strGruppe() As String = {"grp_Beihilfe_Bw", "grp_Beihilfe_Hamburg", "grp_Beihilfe_NS", "grp_Beihilfe_NRW", "grp_Beihilfe_Berlin",
            "grp_Beihilfe_BADV", "grp_Beihilfe_SH_VAK", "grp_Beihilfe_MV", "", "grp_Beihilfe_SA", "grp_Beihilfe_BNA", "grp_Beihilfe_KVK",
            "grp_Beihilfe_RBK", "grp_Beihilfe_Bayern", "grp_Beihilfe_RP", "grp_Beihilfe_RVK", "grp_Beihilfe_RP_PPA", "grp_Beihilfe_Hessen",
            "grp_Beihilfe_PbeaK", "grp_Beihilfe_SH", "grp_Beihilfe_Zoll", "grp_Beihilfe_BadenWü", "grp_Beihilfe_Brandenburg", "grp_Beihilfe_TH",
            "grp_beihilfe_DRV_Bund", "grp_Beihilfe_BP", "grp_Beihilfe_SL", "grp_Beihilfe_MäKr", "grp_Beihilfe_Bremen_Performa",
            "grp_Beihilfe_BadenWürttemberg", "grp_Beihilfe_BAA", "grp_Beihilfe_NVK", "grp_Beihilfe_SH_VAK", "grp_Beihilfe_NKVK",
            "grp_Beihilfe_KV_Westfalen", "grp_Beihilfe_Bayerische_BK", "grp_Beihilfe_München", "", "grp_Beihilfe_Sachsen", "grp_Beihilfe_BAV",
            "grp_Beihilfe_Erlangen", "Grp_Beihilfe_Consal", "grp_beihilfe_DRV_Nord", "grp_Beihilfe_VRK", "grp_Beihilfe_Bundesbank"}
        flag_Einreichungen_Beihilfe = True
        btn_Einreichung_Beihilfe.BackColor = Color.LightGreen
        ' 99: noch kein Beihilfebereich gewählt oder nur PKV
        If Kundendaten.Beihilfebereich < strGruppe.Length AndAlso strGruppe(Kundendaten.Beihilfebereich) <> "" Then grp_Einreichungen.Controls(strGruppe(Kundendaten.Beihilfebereich)).Visible = True
        Grid_Einreichungen_füllen()
        btn_Druck_Vorschau.Enabled = True
        btn_Druck_Einreichung.Enabled = True
        btn_perApp_eingereicht.Enabled = True
        btn_drucken_Umschläge.Enabled = True
    End Sub

    ''' <summary>
    ''' Unlike the Beihilfe path, this path neither fills the grid nor enables printing. It only
    ''' offers a choice of whose insurer the submission goes to. The spouse button needs a first
    ''' name and any nonzero PKV value, while each child needs exactly the value 2. The applicant is
    ''' always offered.
    ''' </summary>
    Private Sub btn_Einreichung_Versicherung_Click(sender As Object, e As EventArgs) Handles btn_Einreichung_Versicherung.Click
        flag_Einreichungen_Beihilfe = False
        btn_Einreichung_Versicherung.BackColor = Color.LightGreen
        ' wessen Versicherung: der Antragsteller, sonst nur Personen mit eigener Versicherung
        With Kundendaten
            btn_PKV_Ehegatte.Visible = .Ehegatte_Vorname <> "" And .Ehegatte_PKV <> 0
            btn_PKV_Kind1.Visible = .Kind1_Vorname <> "" And .Kind1_PKV = 2
            btn_PKV_Kind2.Visible = .Kind2_Vorname <> "" And .Kind2_PKV = 2
            btn_PKV_Kind3.Visible = .Kind3_Vorname <> "" And .Kind3_PKV = 2
            btn_PKV_Kind4.Visible = .Kind4_Vorname <> "" And .Kind4_PKV = 2
            btn_PKV_Kind5.Visible = .Kind5_Vorname <> "" And .Kind5_PKV = 2
            btn_PKV_Kind6.Visible = .Kind6_Vorname <> "" And .Kind6_PKV = 2
        End With
        grp_Auswahl_Antragsteller_Versicherung.Visible = True
        grp_Auswahl_Antragsteller_Versicherung.BringToFront()
    End Sub

    ''' <summary>
    ''' This uses MouseUp rather than CheckedChanged, so the Checked values set in
    ''' btn_Einreichungen_Click do not write the setting back. Only a user click changes it. Val
    ''' takes the leading number of the caption, for example 2 from "2 x".
    ''' </summary>
    Private Sub rdb_Seiten_MouseUp(sender As Object, e As MouseEventArgs) Handles rdb_eineSeite.MouseUp, rdb_zwei_Seiten.MouseUp, rdb_drei_Seiten.MouseUp
        ' jeder Antrag wird so oft gedruckt ("1 x", "2 x", "3 x")
        Einstellungen.AnzahlAusdrucke = Val(CType(sender, RadioButton).Text)
    End Sub

    ''' <summary>
    ''' The two print buttons differ only in flag_Druckvorschau, which is set before the shared
    ''' Druck_einleiten call.
    ''' </summary>
    Private Sub btn_Druck_Vorschau_Click(sender As Object, e As EventArgs) Handles btn_Druck_Vorschau.Click
        flag_Druckvorschau = True
        Druck_einleiten()
    End Sub

    Private Sub btn_Druck_Einreichung_Click(sender As Object, e As EventArgs) Handles btn_Druck_Einreichung.Click
        flag_Druckvorschau = False
        Druck_einleiten()
    End Sub

    ''' <summary>
    ''' The reset empties the table and hides the form groups before the panel itself is hidden.
    ''' Then the invoice grid is rebuilt.
    ''' </summary>
    Private Sub btn_Einreichungen_Schließen_Click(sender As Object, e As EventArgs) Handles btn_Einreichungen_Schließen.Click
        Einreichung_zurücksetzen(sender, Nothing)
        grp_Einreichungen.Visible = False
        GridRechnungen_Reset()
    End Sub

    ''' <summary>
    ''' Die gefilterten Rechnungen eines Antrags (Rechtsklick auf "beantragt") sind erstattet: die
    ''' Antragsdatei bekommt das Datum, die Summe der Erstattungen, die Dauer und den Prozentsatz.
    ''' </summary>
    Private Sub btn_Antrag_als_erstattet_setzen_Click(sender As Object, e As EventArgs) Handles btn_Antrag_als_erstattet_setzen.Click
        ' strArt picks both the refund field that is summed and the file name prefix. A column
        ' index of 18 switches both to the insurer ("Vers.").
        Dim strArt As String = "Beihilfe"
        If Spalte_Grid_erwerber = 18 Then strArt = "Vers."
        Dim dblErhalten As Double
        Dim dtAntrag As Date
        With DaGr_Rechnungen
            ' Only visible rows count, that is, the rows left by the current filter. dtAntrag
            ' keeps the date of the last visible row, and that date selects the application file.
            For j = 0 To .RowCount - 1
                If .Rows(j).Visible Then
                    DS = CInt(.Item(0, j).Value)
                    dtAntrag = CDate(.Item(Spalte_Grid_erwerber, j).Value)
                    If strArt = "Beihilfe" Then dblErhalten += Rechnungen(DS).dblBeihilfe_erst_Summe Else dblErhalten += Rechnungen(DS).dblVers_erst_Summe
                End If
            Next
        End With
        ' The pattern is prefix, any text, the short date in the current culture, any text, then
        ' .txt. Only the first match, Dateien(0), is read and rewritten.
        Dim Dateien() As String = Directory.GetFiles(ProgVariablen.PfadEinreichungen, strArt & "*" & dtAntrag.ToShortDateString & "*.txt")
        If Dateien.Length = 0 Then
            Beep()
            MsgBox("Zum Antrag vom " & dtAntrag.ToShortDateString & " gibt es keine Antragsdatei.", vbExclamation, strPI)
            Exit Sub
        End If
        ClassProgs.Antrag_einlesen(Dateien(0))
        With Antrag
            .dtErhalten = Date.Today
            .dblErhalten = dblErhalten
            ' The duration is the whole days from submission to today. Example: submitted 10 days
            ' ago gives 10.
            .intDauer = (.dtErhalten - .dtEingereicht).Days
            ' The result is rounded to whole percent. Example: 300.00 refunded of 400.00 applied
            ' for gives 75. With an applied sum of 0, Prozent keeps the value it was read with.
            If .dblSummebeantragt <> 0 Then .Prozent = CInt(.dblErhalten * 100 / .dblSummebeantragt)
        End With
        ' It is saved under the bare file name of the file that was just read.
        ClassProgs.Antrag_speichern(Path.GetFileName(Dateien(0)))
        ClassProgs.Grid_Anträge_füllen()
        MsgBox(Path.GetFileNameWithoutExtension(Dateien(0)) & lf2 & "erstattet: " & dblErhalten.ToString("C"), vbInformation, strPI)
        GridRechnungen_Reset()
    End Sub

#End Region

#Region "Porto und Umschläge"

    ''' <summary>
    ''' Das Porto des Antrags als Beleg in die Kostenverwaltung (Belegnummer Nutzer-E-Platz).
    ''' </summary>
    Private Sub btn_Porto_zur_Verwaltung_Click(sender As Object, e As EventArgs) Handles btn_Porto_zur_Verwaltung.Click
        ' The standard letter is the default, and a checked compact or large letter overrides it.
        ' The captions hold N2 text, so CDbl parses them in the current culture.
        Dim dblPorto As Double = CDbl(rdb_Porto_Standardbrief.Text)
        If rdb_Porto_Kompaktbrief.Checked Then dblPorto = CDbl(rdb_Porto_Kompaktbrief.Text)
        If rdb_Porto_Großbrief.Checked Then dblPorto = CDbl(rdb_Porto_Großbrief.Text)
        ' ein freier Beleg ("|"), sonst hinter dem letzten
        Dim i As Integer
        ' A slot whose document number is "|" counts as free. If none is free, the loop ends with
        ' i one past maxKosten, which then becomes the new last index. Example: maxKosten 4 with
        ' no free slot gives i = 5 and the number "<user>-E-5".
        For i = 0 To maxKosten
            If Kosten(i).strBelegNr = "|" Then Exit For
        Next
        If i > maxKosten Then maxKosten = i
        With Kosten(i)
            .dblKosten = dblPorto
            ' The whole postage is booked as not refunded, so this field is the negative of the
            ' cost.
            .dblKosten_nichterstattet = -dblPorto
            .Belegart = "Porto"
            .KostenArt = "Porto"
            If flag_Einreichungen_Beihilfe Then .KostenGrund = "Antrag Beihilfe" Else .KostenGrund = "Antrag " & strVersicherung
            .Patient = "Antragsteller"
            .dtDatum = dtp_Formular.Value.Date
            .Jahr = .dtDatum.Year
            .Beihilfeberechtigter = strNutzer
            .DS_Quelle = 99999
            ' Setting the document number also marks the slot as used, so the next search will not
            ' pick it as free. The index makes the number distinct for each slot.
            .strBelegNr = byNutzer_im_Programm & "-E-" & i
        End With
        ClassProgs.Kosten_speichern()
        MsgBox("Der Beleg: " & Kosten(i).strBelegNr & " über " & dblPorto.ToString("C") & " wurde in die ""Kostenverwaltung"" übernommen.", MsgBoxStyle.Information, strPI)
    End Sub

    Private Sub btn_drucken_Umschläge_Click(sender As Object, e As EventArgs) Handles btn_drucken_Umschläge.Click
        tb_Umschlag_PX.Text = Einstellungen.intUmschlag_PX1
        tb_Umschlag_PY.Text = Einstellungen.intUmschlag_PY1
        ' The panel opens fully expanded down to just below Label81, and the X/Y boxes show the
        ' stored envelope position.
        grp_Umschläge_drucken.Height = Label81.Bottom + 6
        grp_Umschläge_drucken.Visible = True
        grp_Umschläge_drucken.BringToFront()
    End Sub

    Private Sub grp_Umschläge_drucken_Click(sender As Object, e As EventArgs) Handles grp_Umschläge_drucken.Click
        ' auf- und zuklappen
        If grp_Umschläge_drucken.Height > 26 Then grp_Umschläge_drucken.Height = 26 Else grp_Umschläge_drucken.Height = Label81.Bottom + 6
    End Sub

    Private Sub lbl_Umschlagdruck_schließen_Click(sender As Object, e As EventArgs) Handles lbl_Umschlagdruck_schließen.Click
        grp_Umschläge_drucken.Visible = False
    End Sub

    ''' <summary>
    ''' Old handlers are cleared first so that only the envelope page is drawn. The page goes
    ''' straight to the printer in portrait without a preview, and the handler is removed
    ''' afterwards.
    ''' </summary>
    Private Sub btn_drucken_C4_Click(sender As Object, e As EventArgs) Handles btn_drucken_C4.Click
        Druckhandler_löschen()
        AddHandler PD.PrintPage, AddressOf Umschlag_C4_drucken
        With PD
            .DocumentName = "Umschlag C4"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False
        End With
        PD.Print()
        RemoveHandler PD.PrintPage, AddressOf Umschlag_C4_drucken
    End Sub

    ''' <summary>
    ''' Umschlag C4: das Anschriftfeld steht intUmschlag_PX1 mm von links und intUmschlag_PY1 mm
    ''' von oben, über dem Empfänger die Absenderzeile. Empfänger ist die Beihilfestelle oder die
    ''' Versicherung.
    ''' </summary>
    Private Sub Umschlag_C4_drucken(sender As Object, e As PrintPageEventArgs)
        pr.Millimeter(e.Graphics)
        PX = Einstellungen.intUmschlag_PX1
        PY = Einstellungen.intUmschlag_PY1
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Vorname & " " & .Antragsteller_Name & ", " & .Antragsteller_Weg & ", " & .Antragsteller_PLZ & " " & .Antragsteller_Ort, pr.Font8, pr.FColor, PX, PY)
        End With
        pr.LineH(PX, PY + 4, 85, e)
        ' The flag from the last Beihilfe or insurer click picks the recipient. The Beihilfe
        ' office gets four lines, and the insurer gets three.
        If flag_Einreichungen_Beihilfe Then
            With Kundendaten
                e.Graphics.DrawString(.Beihilfe_Adresse1, pr.Font12, pr.FColor, PX, PY + 8)
                e.Graphics.DrawString(.Beihilfe_Adresse_Zusatz, pr.Font12, pr.FColor, PX, PY + 14)
                e.Graphics.DrawString(.Beihilfe_Adresse_Weg, pr.Font12, pr.FColor, PX, PY + 20)
                e.Graphics.DrawString(.Beihilfe_Adresse_Ort, pr.Font12, pr.FColor, PX, PY + 26)
            End With
        Else
            e.Graphics.DrawString(strVersicherung, pr.Font12, pr.FColor, PX, PY + 8)
            e.Graphics.DrawString(strVersicherungWeg, pr.Font12, pr.FColor, PX, PY + 14)
            e.Graphics.DrawString(strVersicherungort, pr.Font12, pr.FColor, PX, PY + 20)
        End If
        e.HasMorePages = False
    End Sub

#End Region

#Region "Liste, Termin"

    Private Sub btn_Drucke_Click(sender As Object, e As EventArgs) Handles btn_Drucke.Click
        ' Clearing the handlers first leaves only the chosen list page handler attached. The
        ' default answer is No, which prints the list without scans.
        Druckhandler_löschen()
        ' die angezeigten Rechnungen, auf Wunsch mit den gescannten Dokumenten
        If MsgBox("Die Liste mit den gescannten Dokumenten drucken?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, strPI) = MsgBoxResult.Yes Then
            AddHandler PD.PrintPage, AddressOf Rechnungen_mit_Scans_drucken
        Else
            AddHandler PD.PrintPage, AddressOf Rechnungen_drucken
        End If
        With PD
            .DocumentName = "Liste Rechnungen"
            .DefaultPageSettings.Landscape = True
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
        End With
        ' The old dialog is disposed and a new one built for each call, so no settings carry over
        ' from a previous preview.
        If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
        PrintPreviewDialog1 = New PrintPreviewDialog
        With PrintPreviewDialog1
            .Size = New Size(PrintviewWidth, printviewHeight)
            .Text = PD.DocumentName
            .MinimumSize = New Size(375, 250)
            .Document = PD
            pr.Druckknopf(PrintPreviewDialog1, True)
            .ShowDialog()
        End With
    End Sub

    Private Sub btn_Outlook_Click(sender As Object, e As EventArgs) Handles btn_Outlook.Click
        ' die fällige Rechnung als Termin am Fälligkeitstag
        Dim Outlook_Termin As New Microsoft.Office.Interop.Outlook.Application
        ' This starts or attaches to Outlook through COM and adds an item to the default calendar
        ' folder of the MAPI namespace. Missing.Value lets Outlook choose the default item type,
        ' which the CType then treats as an appointment.
        Dim appointmentItem As Microsoft.Office.Interop.Outlook.AppointmentItem = CType(Outlook_Termin.GetNamespace("MAPI").GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderCalendar).Items.Add(System.Reflection.Missing.Value), Microsoft.Office.Interop.Outlook.AppointmentItem)
        With appointmentItem
            .Subject = "Rechnung bezahlen: " & cbo_von.Text & " " & tb_Re_Nummer.Text & " " & tb_ReSumme.Text
            ' Only the date of the picker is used. Together with AllDayEvent, the entry covers the
            ' whole due day.
            .Start = dtp_fällig_am.Value.Date
            .AllDayEvent = True
            .Save()
            MsgBox("Outlook-Kalender aktualisiert." & lf2 & .Subject & lf2 & "für den " & dtp_fällig_am.Value.ToShortDateString & lf2 & "eingetragen", MsgBoxStyle.Information, strPI)
        End With
    End Sub

    ''' <summary>
    ''' The credentials file is read from the working directory. The OAuth token is kept in the
    ''' "token.json" folder, so only the first call asks for consent in the browser. The .Result
    ''' call blocks the form until authorisation is done.
    ''' </summary>
    Private Sub btn_Google_Click(sender As Object, e As EventArgs) Handles btn_Google.Click
        Try
            Dim fsCredentials As New FileStream("Google_Credentials.json", FileMode.Open, FileAccess.Read)
            Dim userCredential As UserCredential = GoogleWebAuthorizationBroker.AuthorizeAsync(GoogleClientSecrets.Load(fsCredentials).Secrets,
                New String() {CalendarService.Scope.CalendarEvents}, "user", CancellationToken.None, New FileDataStore("token.json", True)).Result
            Dim ServiceInitializer As New BaseClientService.Initializer()
            ServiceInitializer.HttpClientInitializer = userCredential
            ServiceInitializer.ApplicationName = Application.ProductName
            Dim Service_Calendar As New CalendarService(ServiceInitializer)
            Dim calEvent As New Google.Apis.Calendar.v3.Data.Event()
            calEvent.Start = New EventDateTime()
            calEvent.End = New EventDateTime()
            ' The event runs from 9:00 to 10:00 on the due date in the primary calendar. The
            ' subject has the same format as the Outlook entry.
            calEvent.Start.DateTime = dtp_fällig_am.Value.Date.AddHours(9)
            calEvent.End.DateTime = dtp_fällig_am.Value.Date.AddHours(10)
            calEvent.Summary = "Rechnung bezahlen: " & cbo_von.Text & " " & tb_Re_Nummer.Text & " " & tb_ReSumme.Text
            Service_Calendar.Events.Insert(calEvent, "primary").Execute()
            MsgBox("Der Termin wurde in Ihrem Google-Kalender angelegt")
        Catch ex As Exception
            MsgBox("Es gibt ein Problem beim Anlegen des Termins")
        End Try
    End Sub

#End Region

End Class
