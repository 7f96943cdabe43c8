Partial Public Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A purely numeric argument such as "27" opens that topic ID in the help file. Any other text,
    ''' for example a word, is looked up in the keyword index instead. The beep comes first in both
    ''' cases.
    ''' </summary>
    Public Sub Hilfe_anzeigen(Hilfe As String)
        Beep()
        If IsNumeric(Hilfe) = True Then
            Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, Hilfe)
        Else
            Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.KeywordIndex, Hilfe)
        End If
    End Sub
    Private Sub cmD_HilfeDatenrestauration(sender As Object, e As EventArgs) Handles cmd_Hilfe_datenrestauration.Click
        ' The string "27" is numeric, so Hilfe_anzeigen takes the TopicId branch.
        Hilfe_anzeigen("27")
    End Sub

    ''' <summary>
    ''' grp_Beihilfe, grp_Versicherung and grp_Personendaten get the same position and size, so they
    ''' lie on top of each other. Hauptmenü_Reset hides all of them on each menu button press. Only
    ''' Location and Size are set here; visibility is not touched.
    ''' </summary>
    Private Sub Frames_setzen()
        Dim xpos As Integer = 235 + 0
        Dim ypos As Integer = 130 + 0
        Dim xgr As Integer = 1094 - 0
        Dim ygr As Integer = 536 - 0

        ' The grid height follows ScreenHeight at a fixed width of 985: with ScreenHeight 1080 it
        ' is 1080 - 420 = 660 pixels.
        DaGr_Backup_PC.Size = New Size(985, ScreenHeight - 420)

        With grp_Beihilfe
            .Location = New Point(xpos, ypos)
            .Size = New Size(xgr, ygr)
        End With
        With grp_Links
            .Location = New Point(695, 1)
            .Size = New Size(600, 600)
        End With
        With grp_Beihilfebereiche
            .Top = 16
            .Left = 338
            .Width = 752
            .Height = 500
        End With
        With grp_Versicherung
            .Location = New Point(xpos, ypos)
            .Size = New Size(xgr, ygr)
        End With
        With Grp_Restaurieren
            ' Grp_Restaurieren starts near the top (y = 5) and is ScreenHeight - 80 high, for
            ' example 1000 for 1080, so it is taller than the stacked groups.
            .Location = New Point(xpos, 5)
            .Size = New Size(xgr, ScreenHeight - 80)
        End With
        With grp_Personendaten
            .Location = New Point(xpos, ypos)
            .Size = New Size(xgr, ygr)
        End With
        With TabControlPersonen
            ' The values are written doubled: the tab control lands at (8, 90) with a size of 920
            ' x 444.
            .Location = New Point(4 * 2, 45 * 2)
            .Size = New Size(460 * 2, 222 * 2)
        End With
    End Sub

    ''' <summary>
    ''' Start-up runs in this order: the one-time vaccination data conversion, the online version
    ''' check, layout and grid setup, the printer list, the status labels, and then the first-run
    ''' defaults. Choosing restoration on first run, or having no address stored, ends the handler
    ''' early. That skips the overdue-invoice check, the flag_DG_Drucken choice and the preloading
    ''' of frm_Rechnungen.
    ''' </summary>
    Private Sub frm_Hauptmenü_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Impfdaten einlesen 
        If Einstellungen.byVersionDateiImpfen = 0 Then
            ' This block runs only while byVersionDateiImpfen is 0. Impfperson is set before each
            ' pair of calls and passed to both, so each of the eight persons is read and then
            ' saved again through Impfdaten_speichern_neu.
            Impfperson = "Antragsteller"
            Impfdaten_einlesen(Impfperson)
            Impfdaten_speichern_neu(Impfperson)
            Impfperson = "Ehegatte"
            Impfdaten_einlesen(Impfperson)
            Impfdaten_speichern_neu(Impfperson)
            Impfperson = "Kind1"
            Impfdaten_einlesen(Impfperson)
            Impfdaten_speichern_neu(Impfperson)
            Impfperson = "Kind2"
            Impfdaten_einlesen(Impfperson)
            Impfdaten_speichern_neu(Impfperson)
            Impfperson = "Kind3"
            Impfdaten_einlesen(Impfperson)
            Impfdaten_speichern_neu(Impfperson)
            Impfperson = "Kind4"
            Impfdaten_einlesen(Impfperson)
            Impfdaten_speichern_neu(Impfperson)
            Impfperson = "Kind5"
            Impfdaten_einlesen(Impfperson)
            Impfdaten_speichern_neu(Impfperson)
            Impfperson = "Kind6"
            Impfdaten_einlesen(Impfperson)
            Impfdaten_speichern_neu(Impfperson)
            ' Setting the flag to 1 and saving the user settings straight away keeps the
            ' conversion from running again on the next start.
            Einstellungen.byVersionDateiImpfen = 1
            ClassProgs.Einstellungen_Nutzer_speichern()
        End If

        ' The program version is checked only with a working connection. DoEvents then lets the
        ' form process pending messages before start-up continues.
        If flag_Internet_ok = True Then
            ClassProgs.VersionsPrüfung_Programm()
            Application.DoEvents()
        End If

        DSKosten = -1

        If flag_Internet_ok = True Then
            lbl_Internet_ok.Text = "Internetverbindung" & vbLf & "vorhanden"
        Else
            lbl_Internet_ok.Text = "keine" & vbLf & "Internetverbindung"
        End If

        ' Frames_setzen sizes the groups before the grid and labels are set up.
        Frames_setzen()

        With DaGr_Anträge
            .ColumnHeadersDefaultCellStyle.BackColor = Color.Gray
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
            .ColumnHeadersDefaultCellStyle.Font = New Font(.Font, FontStyle.Bold)
            .Location = New Point(440, 250)
            .Size = New Size(850, 340)
            .Name = "Tabelle"
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = Color.Black
            .RowHeadersVisible = False

            ' Typing these columns as Date and Double makes the grid format and parse their cells
            ' as dates and numbers instead of text.
            .Columns("xAntragvom").ValueType = GetType(Date)
            .Columns("xErstattetam").ValueType = GetType(Date)
            .Columns("xSumme").ValueType = GetType(Double)
            .Columns("xBeihilfefähig").ValueType = GetType(Double)
            .Columns("xSummeErwartet").ValueType = GetType(Double)
            .Columns("xSummeerhalten").ValueType = GetType(Double)
            .Columns("xDifferenz").ValueType = GetType(Double)

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
        End With

        Grp_Restaurieren.Text = " Daten restaurieren                                 vorhandene Datensicherung mindestens Version: " & ProgVariablen.strVersionDatenrestauration

        ClassProgs.mögliche_Einreichungen_prüfen()
        ClassProgs.Grid_Anträge_füllen()

        ' With no printer installed, only a note appears and cbo_Drucker stays empty.
        If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            Windows.Forms.MessageBox.Show("Es konnten keine Drucker ermittelt werden.", "Info")
        Else
            For Each sPrint As String In Printing.PrinterSettings.InstalledPrinters
                cbo_Drucker.Items.Add(sPrint)
            Next

            ' A new PrintDocument reports the system default printer, which becomes the combo
            ' box's first choice. The PrintPage handler is attached to this local document.
            Dim xpr As New Printing.PrintDocument()
            AddHandler xpr.PrintPage, AddressOf pd_PrintPage
            cbo_Drucker.Text = xpr.PrinterSettings.PrinterName

            ' aktiven drucker laden
            If Einstellungen.strAkiverDrucker <> Nothing Then
                ' Example: the saved printer is "B" and the installed ones are "A", "B", "C". The
                ' first pass sets the default name, the second finds "B" and stops. If the saved
                ' name is not installed, every pass sets the default name, so the default is what
                ' remains.
                For Each sPrint As String In Printing.PrinterSettings.InstalledPrinters
                    If Einstellungen.strAkiverDrucker = sPrint Then
                        cbo_Drucker.Text = Einstellungen.strAkiverDrucker
                        Exit For
                    Else
                        cbo_Drucker.Text = xpr.PrinterSettings.PrinterName
                    End If
                Next
                ' The result, either the saved or the default printer, is applied to xpr as well.
                xpr.PrinterSettings.PrinterName = cbo_Drucker.Text
            End If
        End If

        lbl_Sicherungspfad.Text = "Datensicherungen in: " & vbLf & Einstellungen.PfadSicherungen

        lbl_letzte_Datenrestauration.Text = "letzte Datenrestauration: " & Einstellungen.LetzeDatenrestauration

        lbl_Programm.Text = ProgVariablen.Programmtext
        ToolStripStatusDatenweg.Text = "Daten in: " & ProgVariablen.PfadDaten
        ToolStripStatusNutzer.Text = "Beihilfeberechtigter: " & strNutzer
        lbl_OS.Text = "OS:  " & My.Computer.Info.OSFullName
        lbl_Programmpfad.Text = "Programmpfad:" & vbLf & ProgVariablen.PfadProgramm
        lbl_User.Text = "angemeldet:  " & Environment.UserName

        ' An empty applicant name is treated as a first run. Default settings are written, the
        ' user is offered a restore if a backup exists, and otherwise is told which data to enter.
        If Kundendaten.Antragsteller_Name = "" Then
            Cursor = Cursors.Default
            With Einstellungen
                .BestellungGedruckt = False
                .AnzahlVorgabeSicherung = 5
                .AnzahlAusdrucke = 2
                .dbl_KM_Pauschale = "0,30"
                .byNutzer = 1
            End With

            flag_Vollversion = False

            ClassProgs.Drive_setzen(1)
            Cursor = Cursors.Default
            Application.DoEvents()

            If flag_Datensicherung_vorhanden = True Then
                ' Button2 makes "No" the default. Yes clicks btn_Restaurieren and leaves Load at
                ' once, so the rest of the first-run block and everything after it is skipped.
                Dim y As Integer = MessageBox.Show("Es wurde mindestens eine Datensicherung gefunden." & lf2 & "Soll jetzt sofort in die Datenrestauration geschaltet werden," & vbLf & "damit Sie eine Datensicherung einlesen können?" & lf2 & "Bei ""NEIN"" wird die normale Erstinstallation fortgesetzt.", "Erstinstallation (Bitte lesen)", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                If y = DialogResult.Yes Then
                    btn_Restaurieren.PerformClick()
                    Exit Sub
                End If
            End If
            Einstellungen.flag_DG_drucken_Nutzer1 = True
            Einstellungen.flag_DG_drucken_Nutzer2 = True
            Beep()
            MsgBox("Erstinstallation abgeschlossen." & vbLf & vbLf & "Bitte geben Sie nun" & vbLf & "- eine Arztadresse ein und dann Ihre" & vbLf & "- persönlichen Daten" & vbLf & "- Ihre Versicherungsdaten und" & vbLf & "- Beihilfedaten ein." & vbLf & vbLf & "Senden Sie uns dann bitte Ihre Registrierung/Bestellung.", vbInformation + vbOKOnly, strPI)

            btn_Grunddaten_Personen.BackColor = Color.LightGreen

            ' The first-run defaults set above are stored here.
            ClassProgs.Einstellungen_speichern()
        End If

        ' maxAdressen -1 means no address is stored. The address form is opened with a new record
        ' started, and Load ends, so the invoice check and the rest of start-up do not run this
        ' time.
        If maxAdressen = -1 Then
            Beep()
            MsgBox("Das Programm benötigt einen Rechnungsgeber." & lf2 & "Bitte geben Sie nun erst einen Rechnungsgeber/Adresse ein.", MsgBoxStyle.Exclamation + vbOKOnly, strPI)
            btn_Adressen.PerformClick()
            frm_Adressen.btn_NeuerDatensatz.PerformClick()
            Exit Sub
        End If
        ' prüfen ob Rechnung/en auf überfällig stehen
        Dim xtxt As String = ""
        ' maxAlleRechnungen is an inclusive upper index; at -1 the loop runs zero times and no
        ' message appears.
        For x As Integer = 0 To maxAlleRechnungen

            With Rechnungen(x)
                ' An invoice is listed only if it is not archived, has a number, has a due date,
                ' still holds the empty Date value 01.01.0001 as its paid date, and is due before
                ' now. Example: an unarchived invoice due yesterday with no paid date is listed;
                ' the same invoice with a paid date is not. And evaluates every part; it does not
                ' short-circuit.
                If .flag_Archiv = False And .ReNummer <> "" And .dtRefälligam <> Nothing And Rechnungen(x).dtReBezahltam = "01.01.0001" _
           And .dtRefälligam < Date.Now Then

                    xtxt = xtxt & "Rechnungsnr.: " & .ReNummer & " vom: " & .dtReDatum.ToShortDateString & vbLf & " von " & .ReGeber & " ist fällig am: " & CStr(.dtRefälligam) & lf2
                End If

            End With
        Next
        ' All overdue invoices are collected into one text, so a single message lists them
        ' together.
        If xtxt <> "" Then
            MsgBox("Bitte zahlen:" & lf2 & xtxt, MsgBoxStyle.Exclamation + vbOKOnly, strPI)
        End If

        ' byNutzer_im_Programm 1 takes the first user's setting; every other value takes the
        ' second user's.
        flag_DG_Drucken = True
        If byNutzer_im_Programm = 1 Then
            flag_DG_Drucken = Einstellungen.flag_DG_drucken_Nutzer1
        Else
            flag_DG_Drucken = Einstellungen.flag_DG_drucken_Nutzer2
        End If

        ' Show followed by Hide lets frm_Rechnungen run its Load once now without staying on
        ' screen.
        frm_Rechnungen.Show()
        frm_Rechnungen.Hide()

    End Sub

    ''' <summary>
    ''' There are three exits. With Flag_Internetaufrufen set, a backup is made, the update is
    ''' downloaded and started, and the process ends with End. With byNutzer 2, the program
    ''' executable is started again and the process ends. Otherwise a last backup is zipped and
    ''' Application.Exit closes the forms normally.
    ''' </summary>
    Sub Programmende()
        If Flag_Internetaufrufen = True Then
            MsgBox("Vor dem Update wird eine Datensicherung:" & lf2 _
                   & Einstellungen.PfadSicherungen & "Datensicherung_Beihilfe_vor_Update-" & strVersionInternet & lf2 & "angelegt." & lf2 _
                   & "Die Aktualisierung wird dann heruntergeladen," & vbLf & "und startet." & lf2 _
                   & "Das Programm wird gleich beendet", vbInformation, "Programminformation Update")
            ' The backup name carries the target version. It is made before the download, so the
            ' data are saved even if the download fails.
            ClassProgs.Datensicherunganlegen("_vor_Update-" & strVersionInternet)
            Dim yesNo As Boolean = ClassProgs.funcDownloadFile(ProgVariablen.WebSiteBeihilfe & "/files/Update_Beihilfe-" & strVersionInternet & ".exe", ProgVariablen.PfadFirma & "Update_Beihilfe.exe")

            ' Both branches end with End, which stops the process at once. A failed Process.Start
            ' only adds an error message before that.
            If yesNo = True Then
                Try
                    Process.Start(ProgVariablen.PfadFirma & "Update_Beihilfe.exe")
                Catch ex As Exception
                    MsgBox("Die Aktualisierung konnte nicht gestartet werden." & lf2 & ex.Message & lf2 & "Bitte versuchen Sie Aktualisierung von der Website auszuführen:" & lf2 & ProgVariablen.WebSiteBeihilfe, MsgBoxStyle.Exclamation + vbOKOnly, strPI)
                End Try
                End
            Else
                MsgBox("Es gibt ein Problem mit dem Download" & lf2 & "Die Website" & lf2 & ProgVariablen.WebSiteBeihilfe & lf2 & " mit der Updatedatei wird jetzt aufgerufen." & lf2 & "Bitte versuchen Sie Aktualisierung von der Website auszuführen.", MsgBoxStyle.Exclamation + vbOKOnly, strPI)
                ' If the download fails, the update page of the program website opens instead.
                Process.Start(ProgVariablen.WebSiteBeihilfe & "/download-updates.html")

                End
            End If
        End If

        ' For byNutzer 2 the program starts itself again and ends without the zipped backup made
        ' in the other branch.
        If Einstellungen.byNutzer = 2 Then
            Process.Start(ProgVariablen.PfadProgramm & "\Beihilfe.exe")
            End
        Else
            ClassProgs.ProgramEnde_zippen() ' letzte Datensicherung anlegen
        End If

        System.Windows.Forms.Application.Exit()

    End Sub

    Private Sub Tastatur_abfragen(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim ky As Keys
        ky = e.KeyCode

        If e.Control Then
            Select Case e.KeyCode
                Case Keys.F
                    Beep()
                    ' The exception is not caught in this handler.
                    Throw New System.IO.FileNotFoundException
                Case Keys.L
                    ClassProgs.Lizenzlöschen()
                Case Else
            End Select
        End If

        ' Ctrl+Alt combinations also pass the e.Control test above, so Ctrl+Alt+L still runs
        ' Lizenzlöschen. Ctrl+Alt+P falls into Case Else there, and only this block acts on it.
        If e.Control And e.Alt Then
            Select Case e.KeyCode
                Case Keys.P
                    MsgBox("Prog-Funktionen freigeschaltet" & lf2 & "Tabelle Kosten .ds_Quelle sichtbar")
                    frm_Kosten.DaGr_Kosten.Columns("xDSQuelle").Visible = True
                    frm_Kosten.DaGr_Kosten.Columns("xQuelle").Visible = True
                Case Else
            End Select
        End If
    End Sub

    Private Sub NurZahlen1_9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tb_Antragsteller_PLZ.KeyPress, tb_Antragsteller_Dienst_PLZ.KeyPress, tb_Ehegatte_PLZ.KeyPress, tb_PLZ_Kind1.KeyPress, tb_PLZ_Kind2.KeyPress, tb_PLZ_Kind3.KeyPress, tb_PLZ_Kind4.KeyPress, tb_PLZ_Kind5.KeyPress, tb_PLZ_Kind6.KeyPress
        ' Whatever character funcCheckEingabeKey returns replaces the typed one, for all nine
        ' postcode boxes.
        e.KeyChar = ClassProgs.funcCheckEingabeKey(e.KeyChar, "Zahlen0-9")
    End Sub

    ''' <summary>
    ''' On exit the customer data are written first. Then frm_Ende is shown over the disabled main
    ''' form, and finally the chosen printer is stored and the settings are saved.
    ''' </summary>
    Private Sub btn_Ende_Click(sender As Object, e As EventArgs) Handles btn_Ende.Click

        Dim fs As IO.FileStream
        Dim bf As Runtime.Serialization.Formatters.Binary.BinaryFormatter

        ' FileMode.Create replaces any earlier file. Despite the .txt name, the content is
        ' BinaryFormatter output of Kundendaten.
        fs = New IO.FileStream(ProgVariablen.PfadDaten & "Kundendaten.txt", IO.FileMode.Create, IO.FileAccess.Write)
        bf = New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        bf.Serialize(fs, Kundendaten)
        fs.Close()


        btn_Ende.BackColor = Color.LightGreen


        Me.Enabled = False
        With frm_Ende
            .lbl_Sicherungspfad.Text = "Datensicherungen in: " & Einstellungen.PfadSicherungen
            .BringToFront()
            .Show()
        End With

        ' The printer name stored here is the one Load looks for among the installed printers on
        ' the next start.
        Einstellungen.strAkiverDrucker = cbo_Drucker.Text

        ClassProgs.Einstellungen_speichern()
    End Sub

    ''' <summary>
    ''' MouseDown comes before Click, so this resets all menu buttons to Gainsboro and hides every
    ''' group first. The pressed button's Click handler then marks it LightGreen, as btn_Ende and
    ''' btn_Kosten do.
    ''' </summary>
    Private Sub Hauptmenü_Reset(sender As Object, e As MouseEventArgs) Handles btn_Ende.MouseDown, btn_Grunddaten_Personen.MouseDown, btn_Restaurieren.MouseDown, btn_zurück_Restaurieren.MouseDown,
        btn_Beihilfe.MouseDown, btn_Adressen.MouseDown, btn_Arztbesuche.MouseDown, btn_Versicherung.MouseDown, btn_Rechnungen.MouseDown, btn_Kosten.MouseDown

        '######  Hauptmenü ###########################################################################################################################################################################################################
        btn_Grunddaten_Personen.BackColor = Color.Gainsboro
        btn_Versicherung.BackColor = Color.Gainsboro
        btn_Beihilfe.BackColor = Color.Gainsboro
        btn_Restaurieren.BackColor = Color.Gainsboro
        btn_Lizenz.BackColor = Color.Gainsboro
        btn_Ende.BackColor = Color.Gainsboro
        btn_Rechnungen.BackColor = Color.Gainsboro
        btn_Adressen.BackColor = Color.Gainsboro
        btn_Arztbesuche.BackColor = Color.Gainsboro

        ' Orange is the closed state that btn_Links_Beihilfe_Click checks for, matching the hidden
        ' grp_Links.
        btn_Links_Beihilfe.BackColor = Color.Orange
        grp_Personendaten.Visible = False
        Grp_Restaurieren.Visible = False
        grp_Beihilfe.Visible = False
        grp_Versicherung.Visible = False
        grp_Links.Visible = False
        grp_Info.Visible = False

        frm_Impfstatus.Hide()

    End Sub
End Class
