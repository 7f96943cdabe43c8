' Puts the selected visit into an Outlook or Google calendar, prints a travel-cost receipt,
' recalculates car mileage costs, archives or deletes visits, and filters the visit grid by typed
' prefix. Most handlers work on the shared record index DS into Start.Besuche. They find the
' doctor by comparing cbo_Bei.Text with Start.Adresse(0 to maxAdressen). Clicking a column header
' stores the search column in Start.Spalte_Grid_erwerber, and the KeyPress and KeyDown handlers of
' tb_Suchen then filter rows on that column, building the term in strSuchbegriff. Changed visits
' and costs are written through the Start.ClassProgs save calls.
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Util.Store
Imports Google.Apis.Services
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Partial Public Class frm_Arztbesuche
    Inherits System.Windows.Forms.Form

#Region "Google_und_Outlook"
    ''' <summary>
    ''' Creates a one-hour appointment in the default Outlook calendar for visit DS, with the
    ''' subject "Arzt: patient*doctor". It needs the time assembled in strUhrzeitTermin, and a blank
    ''' time stops before Outlook is started. For a new record (flag_Neu) the visit group is hidden
    ''' afterwards and the flag is cleared.
    ''' </summary>
    Private Sub btn_Outlook_Click(sender As Object, e As EventArgs) Handles btn_Outlook.Click
        If strUhrzeitTermin = "" Then
            MsgBox("noch keine Uhrzeit festgelegt", MsgBoxStyle.Exclamation, Start.strPI)
            Exit Sub
        End If
        Dim appointmentItem As Microsoft.Office.Interop.Outlook.AppointmentItem
        Dim Outlook_Termin As Microsoft.Office.Interop.Outlook.Application
        Dim str_Betreff As String
        str_Betreff = "Arzt: " & cbo_Patient.Text & "*" & cbo_Bei.Text
        Outlook_Termin = New Microsoft.Office.Interop.Outlook.Application
        If Not Outlook_Termin Is Nothing Then
            ' Items.Add with Missing.Value lets Outlook create the default item type of the
            ' calendar folder, which is an appointment, so the CType cast matches.
            appointmentItem = CType(Outlook_Termin.GetNamespace("MAPI").GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderCalendar).Items.Add(System.Reflection.Missing.Value), Microsoft.Office.Interop.Outlook.AppointmentItem)
            appointmentItem.Subject = str_Betreff
            ' Start is built as text from the visit date and the time, for example the date
            ' followed by " 14:30", and converted to a date by VB in the current culture.
            appointmentItem.Start = Beihilfe.Start.Besuche(DS).Besuchsdatum & " " & strUhrzeitTermin
            appointmentItem.AllDayEvent = False
            ' The 180-minute lead time and the sound are stored with the item, but no reminder
            ' fires because ReminderSet is False below.
            appointmentItem.ReminderMinutesBeforeStart = 180
            appointmentItem.ReminderPlaySound = True
            appointmentItem.ReminderSet = False  'ist mir zu nervig
            ' Die Dauer vor dem Speichern setzen: was nach Save geändert wird, speichert Outlook nicht.
            appointmentItem.Duration = 60       'für 60 Minuten
            appointmentItem.Save()
            MsgBox("Outlook-Kalender aktualisiert." & Start.lf2 & appointmentItem.Subject & Start.lf2 & "für den " & appointmentItem.Start & Start.lf2 & "eingetragen", MsgBoxStyle.Information, Start.strPI)
            If flag_Neu = True Then
                grp_Besuche.Visible = False
                flag_Neu = False
            End If
            ' Dropping the references releases the form's hold on the COM objects; Quit is never
            ' called, so a running Outlook stays open.
            appointmentItem = Nothing
            Outlook_Termin = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Unlike the Outlook handler, this needs a valid Besuchsdatum and a non-empty Termin stored on
    ''' record DS, not the time typed in this session. OAuth client secrets come from
    ''' Google_Credentials.json in the working directory. The granted token is cached in the folder
    ''' "token.json", which is a full path because of the True argument to FileDataStore. .Result
    ''' blocks the UI thread until authorization finishes, which on the first run includes browser
    ''' consent.
    ''' </summary>
    Private Sub btn_GoogleCalendar_Click(sender As Object, e As EventArgs) Handles btn_GoogleCalendar.Click
        Dim dtZeit As Date
        If Not IsDate((Beihilfe.Start.Besuche(DS).Besuchsdatum)) Or Beihilfe.Start.Besuche(DS).Termin = "" Then
            MsgBox("noch kein Besuchsdatum oder Termin festgelegt." & Start.lf2 & "Bitte wählen und speichern", MsgBoxStyle.Exclamation, "Programmhinweis")
            Exit Sub
        End If
        Try
            Dim dtEvent, dtEvent1 As Date
            'Google Kalendar
            Dim strScopes As String() = New String() {CalendarService.Scope.CalendarEvents}
            ' A missing credentials file throws here and ends in the generic error message below.
            Dim fsCredentials As New FileStream("Google_Credentials.json", FileMode.Open, FileAccess.Read)
            Dim userCredential As UserCredential
            Dim tokenStoragePath As String = "token.json"
            Using fsCredentials
                userCredential = GoogleWebAuthorizationBroker.AuthorizeAsync(
                    GoogleClientSecrets.Load(fsCredentials).Secrets,
                    strScopes,
                    "user",
                    CancellationToken.None,
                    New FileDataStore(tokenStoragePath, True)).Result
            End Using
            Dim ServiceInitializer As BaseClientService.Initializer = New BaseClientService.Initializer()
            ServiceInitializer.HttpClientInitializer = userCredential
            ServiceInitializer.ApplicationName = Application.ProductName
            Dim Service_Calendar As CalendarService = New CalendarService(ServiceInitializer)
            Dim conDate As ComponentModel.DateTimeConverter = New DateTimeConverter()
            ' The Termin text is parsed in the current culture, and only its hour and minute are
            ' used. For example, Termin "09:15" with visit date D gives D 09:15:00 as the start.
            dtZeit = conDate.ConvertFromString(Beihilfe.Start.Besuche(DS).Termin)
            dtEvent = New Date(Beihilfe.Start.Besuche(DS).Besuchsdatum.Year, Beihilfe.Start.Besuche(DS).Besuchsdatum.Month,
                               Beihilfe.Start.Besuche(DS).Besuchsdatum.Day, dtZeit.Hour, dtZeit.Minute, 0)
            ' The end is start plus 60 minutes; AddMinutes rolls over midnight, so a 23:30 start
            ' ends at 00:30 on the next day.
            dtEvent1 = New Date
            dtEvent1 = dtEvent
            dtEvent1 = dtEvent1.AddMinutes(60)
            Dim calEvent As New Google.Apis.Calendar.v3.Data.Event()
            calEvent.Start = New EventDateTime()
            calEvent.End = New EventDateTime()
            calEvent.Start.DateTime = dtEvent.ToString("yyyy-MM-dd HH:mm")
            calEvent.End.DateTime = dtEvent1.ToString("yyyy-MM-dd HH:mm")
            calEvent.Summary = "Arztbesuch bei: " & cbo_Bei.Text
            ' The event goes to the signed-in account's "primary" calendar, and Execute runs
            ' synchronously. Its summary names only the doctor, not the patient.
            Dim Event_einfügen As EventsResource.InsertRequest = Service_Calendar.Events.Insert(calEvent, "primary")
            Event_einfügen.Execute()
            MsgBox("Der Termin wurde in Ihrem Google-Kalender angelegt")
        Catch ex As Exception
            MsgBox("Es gibt ein Problem beim Anlegen des Termins")
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Clearing the time parts makes btn_Outlook_Click refuse until a new time has been built.
    ''' </summary>
    Private Sub btn_Termin_löschen_Click(sender As Object, e As EventArgs) Handles btn_Termin_löschen.Click
        grp_Minute.Visible = False
        strUhrzeitTermin = ""
        strMinute = ""
        strStunde = ""
        grp_Termin.Text = "Termin wählen"
    End Sub
    ''' <summary>
    ''' Entry point for other forms: DS is set first, then grid column 0 is searched for that record
    ''' number. On a match the row is selected and the record is loaded, and DoEvents lets the grid
    ''' repaint. If no row matches, DS is still changed but nothing is selected or loaded.
    ''' </summary>
    Public Sub DS_von_Kosten_setzen(ByVal DSvonkosten As Integer)
        DS = DSvonkosten
        With DaGr_Besuche
            If .RowCount > 0 Then
                For Zeile = 0 To .RowCount - 1
                    If DaGr_Besuche.Item(0, Zeile).Value = DS Then
                        .Rows(Zeile).Selected = True
                        Datensatz_setzen(DS)
                        Application.DoEvents()
                        Exit For
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Copies the specialty and the distance from the first address whose Name equals the chosen
    ''' doctor; with no match both fields keep their old values. lbl_Entfernung is later printed in
    ''' the car line of the travel-cost receipt.
    ''' </summary>
    Private Sub cbo_Bei_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_Bei.SelectedIndexChanged
        For i = 0 To Start.maxAdressen
            With Start.Adresse(i)
                If cbo_Bei.Text = .Name Then
                    tb_Fachrichtung.Text = .Fachrichtung
                    lbl_Entfernung.Text = .intKM
                    Exit For
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the new planned-visits setting, then runs the reset button's click
    ''' handler.
    ''' </summary>
    Private Sub chk_geplante_Besuche_CheckedChanged(sender As Object, e As EventArgs) Handles chk_geplante_Besuche.CheckedChanged
        Grid_Besuche_füllen()
        btn_Reset_Grid.PerformClick()
    End Sub

    ''' <summary>
    ''' Looks up the address index of the chosen doctor, then hides this form instead of closing it,
    ''' so its state remains when the user returns from frm_Adressen. The address form is shown
    ''' before Datensatz_setzen loads the record.
    ''' </summary>
    Private Sub btn_Arzt_anzeigen_Click(sender As Object, e As EventArgs) Handles btn_Arzt_anzeigen.Click
        Dim intZeile As Integer
        Dim flag_Satz_gefunden As Boolean
        For i = 0 To Start.maxAdressen
            If Start.Adresse(i).Name = cbo_Bei.Text Then
                intZeile = i
                flag_Satz_gefunden = True
                Exit For
            End If
        Next
        If flag_Satz_gefunden = True Then
            Start.flag_Rücksprung_nach_Arztbesuche = True
            Me.Hide()
            With frm_Adressen
                .Show()
                .Datensatz_setzen(intZeile)
            End With
        Else
            MsgBox(cbo_Bei.Text & Start.lf2 & " ist noch nicht in Adressen gespeichert," & vbLf & "wenn gewünscht bitte aufnehmen.", MsgBoxStyle.Information, Start.strPI)
        End If
    End Sub

    Private Sub lbl_PK_Hilfe_Click(sender As Object, e As EventArgs) Handles lbl_PK_Hilfe.Click
        MsgBox("Klicken Sie in einen Spaltenkopf." & vbLf & vbLf &
                "Die Tabelle wird geordnet und im Textfeld ""Suchen nach"" können Sie Buchstabe für Buchstabe eingeben," & vbLf &
                "nach welchem Begriff Sie suchen." & vbLf & vbLf &
                "Mit ""Tabelle reset"" wird die Funktion beendet.", MsgBoxStyle.Information, Start.strPI)
    End Sub
    Private Sub DaGr_Besuche_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DaGr_Besuche.CellContentClick
    End Sub

    ''' <summary>
    ''' Druckhandler_löschen runs before the early exit, so choosing "no travel costs" still runs it
    ''' but prints nothing. Otherwise Fahrtkosten_drucken draws the page and the printer is taken
    ''' from the main menu's printer box. PD.Print runs only when the preview dialog returns OK.
    ''' </summary>
    Private Sub btn_Beleg_Fahrtkosten_drucken_Click(sender As Object, e As EventArgs) Handles btn_Beleg_Fahrtkosten_drucken.Click
        Druckhandler_löschen()
        If rdb_keineFahrtkosten.Checked = True Then
            Exit Sub
        End If
        AddHandler PD.PrintPage, AddressOf Me.Fahrtkosten_drucken
        With PD
            .DocumentName = "Fahrtkosten"
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False
        End With
        ' The previous preview is disposed and a new one is built on each click, so size, title
        ' and document are set fresh every time.
        If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
        PrintPreviewDialog1 = New PrintPreviewDialog
        With PrintPreviewDialog1
            .Size = New System.Drawing.Size(Start.PrintviewWidth, Start.printviewHeight)
            .Text = PD.DocumentName
            .MinimumSize = New Drawing.Size(375, 250)
            .Document = PD
            pr.Druckknopf(PrintPreviewDialog1, True)
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                PD.Print()
            End If
        End With
    End Sub
    ''' <summary>
    ''' PrintPage handler for a single page (HasMorePages False). The sender block is copied from
    ''' Start.Kundendaten into the Start.VN_ fields and drawn from PX 15, PY 10. Then come the
    ''' title, patient, doctor address and one cost line chosen by the visit's byFahrtkosten.
    ''' </summary>
    Sub Fahrtkosten_drucken(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        pr.Millimeter(e.Graphics)
        Start.PX = 15
        Start.PY = 10
        Start.ClassProgs.DemoDruck(e, False, False)
        With Start.Kundendaten
            Start.VN_Vorname = .Antragsteller_Vorname
            Start.VN_Name = .Antragsteller_Name
            Start.VN_Anrede = .Antragsteller_Anrede
            Start.VN_Telefon = .Antragsteller_Telefon
            Start.VN_EMail = .Antragsteller_EMail
            Start.VN_Ort = .Antragsteller_PLZ & " " & .Antragsteller_Ort
            Start.VN_Weg = .Antragsteller_Weg
            Start.VN_Telefon_Dienststelle = .Antragsteller_Dienststelle_Telefon
        End With
        e.Graphics.DrawString(Start.VN_Vorname & " " & Start.VN_Name, Start.pr.Font10, Start.pr.FColor, Start.PX, Start.PY)
        e.Graphics.DrawString(Start.VN_Ort, Start.pr.Font10, Start.pr.FColor, Start.PX + 126, Start.PY)
        e.Graphics.DrawString(Start.VN_Weg, Start.pr.Font10, Start.pr.FColor, Start.PX + 126, Start.PY + 5)
        ' Without flag_DG_Drucken the salutation is left out and PY drops to 5, so phone and
        ' e-mail print at 15 and 20 instead of 20 and 25, closing the gap.
        If Start.flag_DG_Drucken = True Then
            e.Graphics.DrawString(Start.VN_Anrede, Start.pr.Font10, Start.pr.FColor, Start.PX, Start.PY + 5) '"Absender"
        Else
            Start.PY -= 5
        End If
        e.Graphics.DrawString("Tel.: " & Start.VN_Telefon, Start.pr.Font10, Start.pr.FColor, Start.PX, Start.PY + 10)
        e.Graphics.DrawString("E-Mail: " & Start.VN_EMail, Start.pr.Font10, Start.pr.FColor, Start.PX, Start.PY + 15)
        ' The body starts at a fixed PY of 50, whatever shift the sender block made.
        Start.PY = 50
        e.Graphics.DrawString("Fahrtkostenbeleg Arztbesuch am   " & tb_Besuchs_Datum.Text, Start.pr.Font12, Start.pr.FColor, Start.PX, Start.PY)
        Start.pr.LineH(Start.PX, Start.PY + 6, 100, e)
        Start.pr.LineH(2, 100, 4, e)     'Dicke
        e.Graphics.DrawString("Patient: " & cbo_Patient.Text, Start.pr.Font12, Start.pr.FColor, Start.PX, Start.PY + 15)
        e.Graphics.DrawString("bei " & cbo_Bei.Text, Start.pr.Font12, Start.pr.FColor, Start.PX, Start.PY + 21)
        ' The doctor's address and the cost line are printed only when cbo_Bei.Text matches a
        ' stored address name.
        For i = 0 To Start.maxAdressen
            With Start.Adresse(i)
                If cbo_Bei.Text = .Name Then
                    e.Graphics.DrawString(.Ort & ", " & .Weg, Start.pr.Font12, Start.pr.FColor, Start.PX, Start.PY + 27)
                    ' 1 is public transport, 2 is taxi, and 3 is car with distance times the km
                    ' allowance. Any other value prints no cost line.
                    Select Case Start.Besuche(Me.DS).byFahrtkosten
                        Case 1
                            e.Graphics.DrawString("öffentliche Verkehrsmittel    " & tb_Fahrtkosten.Text, Start.pr.Font12, Start.pr.FColor, Start.PX, Start.PY + 40)
                        Case 2
                            e.Graphics.DrawString("mit Taxi    " & tb_Fahrtkosten.Text, Start.pr.Font12, Start.pr.FColor, Start.PX, Start.PY + 40)
                        Case 3
                            ' The allowance is formatted with two decimals in the current culture,
                            ' for example "(12 km x  0,30 € )".
                            e.Graphics.DrawString("mit PKW    " & tb_Fahrtkosten.Text & "  (" & lbl_Entfernung.Text & " km x " &
                                                  " " & Start.Einstellungen.dbl_KM_Pauschale.ToString("N2") & " € )" _
                                                  , Start.pr.Font12, Start.pr.FColor, Start.PX, Start.PY + 40)
                    End Select
                    Exit For
                End If
            End With
        Next
        e.HasMorePages = False
    End Sub
    ''' <summary>
    ''' For each visible grid row whose visit uses a car (byFahrtkosten 3), the cost is set to the
    ''' doctor's intKM times the km allowance, for example 12 × 0.30 = 3.60. For tax-relevant
    ''' visits, the first Kosten entry with byQuelle 2, DS_Quelle equal to this visit and
    ''' byFahrtkostenArt 3 gets the same amount. DS is reused as the loop cursor and is left on the
    ''' last row processed.
    ''' </summary>
    Private Sub btn_Fahrtkosten_neu_berechnen_Click(sender As Object, e As EventArgs) Handles btn_Fahrtkosten_neu_berechnen.Click
        Dim i, iAnzBesuche, iAnzKosten As Integer
        If MsgBox("Soll die Fahrtkosten mit der Km-Pauschale neu berechnet werden?" & Start.lf2 &
               "Es werden nur die Besuche aus der angezeigten Tabelle berücksichtigt." & Start.lf2 &
               "Eventuell müssen Sie die Tabelle nach einem Besuchsjahr filtern", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Start.strPA) = MsgBoxResult.Yes Then
            With DaGr_Besuche
                For i = 0 To .RowCount - 1
                    If .Rows(i).Visible = True Then
                        DS = DaGr_Besuche.Item(0, i).Value
                        ' Rows with other travel types, or whose doctor has no matching address,
                        ' are counted nowhere.
                        If Start.Besuche(DS).byFahrtkosten = 3 Then
                            For j = 0 To Start.maxAdressen
                                If Start.Adresse(j).Name = Start.Besuche(DS).Besuchbei Then
                                    Start.Besuche(DS).dblFahrtkosten = Start.Adresse(j).intKM * Start.Einstellungen.dbl_KM_Pauschale
                                    iAnzBesuche += 1
                                    If Start.Besuche(DS).flag_Steuerrelevant = True Then
                                        For k = 0 To Start.maxKosten
                                            With Start.Kosten(k)
                                                If .byQuelle = 2 And .DS_Quelle = DS And .byFahrtkostenArt = 3 Then
                                                    .dblKosten = Start.Besuche(DS).dblFahrtkosten
                                                    iAnzKosten += 1
                                                    ' The jump leaves both inner loops at once and goes
                                                    ' on with the next grid row, so only the first
                                                    ' matching cost entry of a visit is updated.
                                                    GoTo weiter
                                                End If
                                            End With
                                        Next
                                    End If
                                    ' Only the first address with a matching name is used for the
                                    ' distance.
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                    'Ende
weiter:
                Next
            End With
            ' Only the cost data is saved here; iAnzBesuche and iAnzKosten report how many visits
            ' and cost entries were changed.
            Start.ClassProgs.Kosten_speichern()
            MsgBox("Funktion abgeschlossen" & Start.lf2 &
                   iAnzBesuche & " Beleg in der Besuchsverwaltung geändert." & Start.lf2 &
                   iAnzKosten & " Beleg in der Kostenverwaltung geändert.", MsgBoxStyle.Information, Start.strPI)
        End If
    End Sub

    ''' <summary>
    ''' Works on every visible grid row. In the normal view the rows are flagged as archived; in the
    ''' archive view (flag_Archiv_aktiv) they are marked deleted by clearing Besuchsdatum. Saving,
    ''' reloading, resetting the grid and hiding the button run whether the user answers Yes or No.
    ''' </summary>
    Private Sub btn_Ins_Archiv_verschieben_Click(sender As Object, e As EventArgs) Handles btn_Ins_Archiv_verschieben.Click
        If flag_Archiv_aktiv = False Then
            If MsgBox("Auswahl in das Archiv verschieben?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Start.strPI) = MsgBoxResult.Yes Then
                With DaGr_Besuche
                    For i = 0 To .RowCount - 1
                        If .Rows(i).Visible = True Then
                            DS = DaGr_Besuche.Item(0, i).Value
                            Start.Besuche(DS).flag_Archiv = True
                        End If
                    Next
                End With
            End If
        Else
            If MsgBox("Auswahl endgültig löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Start.strPI) = MsgBoxResult.Yes Then
                With DaGr_Besuche
                    For i = 0 To .RowCount - 1
                        If .Rows(i).Visible = True Then
                            DS = DaGr_Besuche.Item(0, i).Value
                            ' Nothing for a Date is its default value; the array element itself
                            ' stays in place.
                            Start.Besuche(DS).Besuchsdatum = Nothing
                        End If
                    Next
                End With
            End If
        End If
        ' The data is saved and read back before the grid is reset, so the grid shows the stored
        ' state.
        Start.ClassProgs.Besuche_speichern()
        Start.ClassProgs.Besuche_einlesen()
        btn_Reset_Grid.PerformClick()
        btn_Ins_Archiv_verschieben.Visible = False
    End Sub

    Private Sub tb_Suchen_TextChanged(sender As Object, e As EventArgs) Handles tb_Suchen.TextChanged
    End Sub

    ''' <summary>
    ''' Pads a single digit to two places, for example "5" becomes "05", then builds the time with
    ''' Termin_bilden. An empty box leaves strMinute as it was.
    ''' </summary>
    Private Sub tb_Minute_Leave(sender As Object, e As EventArgs) Handles tb_Minute.Leave
        If tb_Minute.Text <> "" Then
            strMinute = tb_Minute.Text
            If Len(strMinute) < 2 Then
                strMinute = "0" & strMinute
            End If
            tb_Minute.BackColor = Color.White
            Termin_bilden()
        End If
    End Sub

    Private Sub tb_Minute_Validating(sender As Object, e As CancelEventArgs) Handles tb_Minute.Validating
        ' Val gives 0 for empty or non-numeric text, so that text is refused like "0". Leading
        ' digits count, so "7a" passes as 7.
        If Val(tb_Minute.Text) > 59 Or Val(tb_Minute.Text) < 1 Then
            MsgBox("Minutenzahl darf nur zwischen ""1"" und ""59"" liegen")
            e.Cancel = True
        End If
    End Sub

    Private Sub tb_Minute_Enter(sender As Object, e As EventArgs) Handles tb_Minute.Enter
        tb_Minute.BackColor = Color.Yellow
        tb_Minute.SelectAll()
    End Sub
    ''' <summary>
    ''' Chooses the search column for tb_Suchen and enables the search box. An empty grid leaves
    ''' everything unchanged. The column index is stored before the exclusion check below.
    ''' </summary>
    Private Sub DaGr_Besuche_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DaGr_Besuche.ColumnHeaderMouseClick
        If DaGr_Besuche.RowCount = 0 Then
            Exit Sub
        End If
        'Sortierung analog ListView machen und dann Suchen ebenfalls analog
        Start.Spalte_Grid_erwerber = e.ColumnIndex
        Start.strSortierung = DaGr_Besuche.Columns(e.ColumnIndex).HeaderText
        ' These status and flag columns cannot be chosen for searching; clicking one only beeps.
        If Start.strSortierung = "in Verw." Or Start.strSortierung = "Scan" Or Start.strSortierung = "im Archiv" Or Start.strSortierung = "abg. Vers" Or Start.strSortierung = "abg. Beihilfe" Or Start.strSortierung = "Rech. erhalten" Then
            Beep()
            Exit Sub
        End If
        lbl_Spalte_Sortierung.Text = "suchen in Spalte > " & Start.strSortierung & " <"
        btn_Reset_Grid.BackColor = Color.Yellow
        btn_Reset_Grid.Enabled = True
        Start.Zeile_DaGr_Erwerber = 0
        tb_Suchen.Enabled = True
        tb_Suchen.BackColor = Color.Yellow
        tb_Suchen.Focus()
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Enter loads the record in the "xnr" column of the first displayed row, and errors such as an
    ''' empty grid are ignored. Escape clears the term and refills the grid. Back recomputes the
    ''' term from the text minus its last character, because KeyDown fires before the box removes
    ''' it.
    ''' </summary>
    Private Sub tb_Suchen_KeyDown(sender As Object, e As KeyEventArgs) Handles tb_Suchen.KeyDown
        Dim lngEndSel As Integer
        With DaGr_Besuche
            Select Case e.KeyCode

                Case Keys.Enter
                    If Len(tb_Suchen.Text) > 0 Then
                        Try
                            DS = DaGr_Besuche.Item("xnr", DaGr_Besuche.FirstDisplayedScrollingRowIndex).Value
                            DaGr_Besuche.Item("xnr", DaGr_Besuche.FirstDisplayedScrollingRowIndex).Selected = True
                            Datensatz_setzen(DS)
                        Catch ex As Exception
                        End Try
                        tb_Suchen.Focus()
                    End If
                Case Keys.Escape
                    tb_Suchen.Text = ""
                    strSuchbegriff = ""
                    Grid_Besuche_füllen()
                Case Keys.Back
                    lngEndSel = Len(tb_Suchen.Text) - 1
                    ' With one character or none left, the search is reset to the full grid.
                    If lngEndSel < 1 Then
                        strSuchbegriff = ""
                        Beep()
                        Grid_Besuche_füllen()
                        btn_Reset_Grid.BackColor = Color.Yellow
                        btn_Reset_Grid.Enabled = True
                        Application.DoEvents()
                        Exit Sub
                    End If
                    ' For example, text "MEI" plus Back gives a length of 2 and the term "ME", and
                    ' every row whose search-column value starts with "ME" stays visible.
                    strSuchbegriff = UCase(tb_Suchen.Text.Substring(0, lngEndSel))
                    If lngEndSel < 1 Then
                        lngEndSel = 1
                    End If
                    If Len(tb_Suchen.Text) = 1 Then
                        strSuchbegriff = ""
                        tb_Suchen.Focus()
                        Exit Sub
                    End If
                    If .RowCount > 0 Then
                        Dim strVergleich As String
                        For Zeile = 0 To .Rows.Count - 1
                            ' Every row is shown or hidden by whether it matches the shorter
                            ' prefix.
                            .Rows(Zeile).Visible = False
                            strVergleich = UCase(CStr(DaGr_Besuche.Item(Start.Spalte_Grid_erwerber, Zeile).Value))
                            If lngEndSel <= Len(strVergleich) Then
                                If strVergleich.Substring(0, lngEndSel) = UCase(tb_Suchen.Text.Substring(0, lngEndSel)) Then
                                    .Rows(Zeile).Visible = True
                                End If
                            End If
                        Next
                        Application.DoEvents()
                    End If
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Adds each typed character in upper case to strSuchbegriff. Back, Return and Escape are left
    ''' to the KeyDown handler. The loop hides rows until the first one whose value starts with the
    ''' term, shows that row, scrolls to it and stops, so rows after it keep their previous
    ''' visibility in this pass.
    ''' </summary>
    Private Sub tb_Suchen_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tb_Suchen.KeyPress
        Dim intLen As Byte
        Dim strVergleich As String
        Dim i As Integer
        Select Case e.KeyChar
            Case vbBack, Chr(Keys.Return), Chr(Keys.Escape)
                Exit Sub
            Case Else
                With DaGr_Besuche
                    btn_Reset_Grid.BackColor = Color.Yellow
                    strSuchbegriff = strSuchbegriff & UCase(e.KeyChar)
                    intLen = Len(strSuchbegriff)
                    If .RowCount > 0 Then
                        For i = 0 To .Rows.Count - 1
                            .Rows(i).Visible = False
                            strVergleich = UCase(CStr(DaGr_Besuche.Item(Start.Spalte_Grid_erwerber, i).Value))
                            ' Empty cells never match, so those rows stay hidden.
                            If strVergleich = "" Then
                            Else
                                If intLen <= Len(strVergleich) Then
                                    If strVergleich.Substring(0, intLen) = strSuchbegriff Then
                                        .Rows(i).Visible = True
                                        .FirstDisplayedScrollingRowIndex = i
                                        Application.DoEvents()
                                        Exit Sub
                                    End If
                                End If
                            End If
                        Next
                    End If
                End With
        End Select
    End Sub
End Class
