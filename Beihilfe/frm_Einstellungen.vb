Imports System.IO
Imports Microsoft.Win32

Public Class frm_Einstellungen

    ''' <summary>
    ''' Copies the dialog's choices into the shared Einstellungen before anything else, so the save
    ''' at the end writes the current checkbox and radio state.
    ''' </summary>
    Private Sub btn_Einstellungen_schließen_Click(sender As Object, e As EventArgs) Handles btn_Einstellungen_schließen.Click
        With Einstellungen
            .flag_Outlook_nutzen = Me.chk_Outlook_nutzen.Checked
            ' The transfer-file choice is reset to 0 first, so 0 stands for any state in which
            ' that radio button is not checked, and only the checked radio raises it to 1.
            ' strBankProgramm is written only on that path and otherwise keeps its earlier value.
            .byÜberweisungsDatei = 0
            If Me.rdb_Überweisungsdatei_WiesoMeinGeld.Checked Then
                .byÜberweisungsDatei = 1
                .strBankProgramm = "WISO MeinGeld"
            End If
        End With
        ' The form is only hidden, not closed, so its controls and values stay in memory for the
        ' next opening. The main menu is then enabled again.
        Me.Hide()
        With frm_Hauptmenü
            .Enabled = True
            ' vbLf puts the path on its own line below the caption.
            .lbl_Sicherungspfad.Text = "Datensicherungen in: " & vbLf & Einstellungen.PfadSicherungen
        End With
        ' Saving comes last, after the UI updates. The stored settings then include every field
        ' set here and in this form's other Leave and Click handlers.
        ClassProgs.Einstellungen_speichern()
    End Sub

    ''' <summary>
    ''' Layout is fixed in pixels at load. The window sits at (2, 128) with 1342 x 580. The four
    ''' group boxes are stacked at x = 13 with y of 170, 260, 350 and 450, each 80 or 90 high, so
    ''' each ends before the next one starts.
    ''' </summary>
    Private Sub frm_Einstellungen_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Location = New System.Drawing.Point(2, 128)
        Me.Size = New System.Drawing.Size(1342, 580)

        With Me.grp_Datenverzeichnis
            .Location = New System.Drawing.Point(13, 170)
            .Size = New System.Drawing.Size(800, 80)
        End With

        With Me.grp_Cloud
            .Location = New System.Drawing.Point(13, 260)
            .Size = New System.Drawing.Size(800, 80)
        End With

        With Me.grp_Sicherungspfad
            .Location = New System.Drawing.Point(13, 350)
            .Size = New System.Drawing.Size(800, 90)
        End With

        With Me.grp_Scanverzeichnis
            .Location = New System.Drawing.Point(13, 450)
            .Size = New System.Drawing.Size(800, 90)
        End With


    End Sub
    Private Sub frm_Einstellungen_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not flag_Internet_ok And flag_Internet_ok = True Then
            If MsgBox("Es besteht keine  Internetverbindung.!" & vbLf & vbLf &
                                   "Die automatische Versionsprüfung über das Internet ist in den Einstellungen eingeschaltet." & vbLf & vbLf &
                                   "Eventuell schalten Sie diese aus, wenn dauerhaft kein Internetzugang vorhanden ist." & vbLf & vbLf &
                                   "Versionsprüfung ausschalten?", vbCritical + vbYesNo + vbDefaultButton2 + vbQuestion, "Updateprüfung   (keine Internetverbindung)") = vbYes Then
                ' A Yes clears the internet flag and saves at once, so the choice is written
                ' without waiting for the close button.
                flag_Internet_ok = False
                ClassProgs.Einstellungen_speichern()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Changes the backup folder only when a folder is picked, it differs from the current one and
    ''' the user confirms the new path.
    ''' </summary>
    Private Sub btn_Sicherungspfad_Wählen_Click(sender As Object, e As EventArgs) Handles btn_Sicherungspfad_Wählen.Click
        With Me.FolderBrowserDialog1
            .Description = "Sicherungsverzeichnis wählen"
            .ShowDialog()
            ' An empty SelectedPath means no folder was picked, and nothing changes.
            If .SelectedPath = "" Then Exit Sub
            If Einstellungen.PfadSicherungen <> .SelectedPath Then
                If MsgBox("neuen Pfad" & vbLf & vbLf & .SelectedPath & vbLf & vbLf & "setzen?", vbYesNo + vbQuestion + vbDefaultButton2, "Sicherungsverzeichnis setzen") = vbNo Then
                    Exit Sub
                End If
                Einstellungen.PfadSicherungen = .SelectedPath
                ' The stored path always ends with a backslash so file names can be appended
                ' directly; for example "D:\Backup" becomes "D:\Backup\".
                If Not Einstellungen.PfadSicherungen.EndsWith("\") Then
                    Einstellungen.PfadSicherungen &= "\"
                End If
                ' Only the label and the in-memory setting change here. The path reaches the disk
                ' when a later Einstellungen_speichern runs, such as the one in the close handler.
                Me.lbl_Sicherungspfad.Text = Einstellungen.PfadSicherungen
            End If
        End With
    End Sub

    ''' <summary>
    ''' Val reads the leading number of the text and gives 0 when the text does not start with one.
    ''' So "abc" stores 0, and "25 Stück" stores 25, which the next check lowers to 20.
    ''' </summary>
    Private Sub tb_AnzahlDatenSicherungen_Leave(sender As Object, e As EventArgs) Handles tb_AnzahlDatenSicherungen.Leave
        Me.tb_AnzahlDatenSicherungen.BackColor = Color.White
        Einstellungen.AnzahlVorgabeSicherung = Val(Me.tb_AnzahlDatenSicherungen.Text)
        ' Only the upper limit is enforced. A value above 20 is set to 20 in both the setting and
        ' the box, with a warning.
        If Einstellungen.AnzahlVorgabeSicherung > 20 Then
            Einstellungen.AnzahlVorgabeSicherung = 20
            Me.tb_AnzahlDatenSicherungen.Text = 20
            MsgBox("mehr als 20 Sicherungen sind nicht möglich", vbExclamation, strPI)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Gets the remote-support program onto the disk if needed and starts it. If the file is still
    ''' missing, the user is sent to the program's website instead.
    ''' </summary>
    Private Sub btn_Fernwartung_Click(sender As Object, e As EventArgs) Handles btn_Fernwartung.Click
        ' The download is tried only when the file is missing and the internet flag is set. A
        ' failed download just shows a message and falls through to the website branch below.
        If Not File.Exists(ProgVariablen.PfadFernwartung) And flag_Internet_ok = True Then
            If ClassProgs.funcDownloadFile(ProgVariablen.WebSiteBeihilfe & "/Formulare/Update-Dateien/TeamViewerQS.exe", ProgVariablen.PfadFernwartung) = False Then
                MsgBox("Das ""Teamviewer-Programm"" konnte nicht heruntergeladen werden" & lf2 &
                    "Fernwartung jetzt nicht möglich", vbCritical, strPI)
            End If
        End If
        ' File.Exists is checked again, so a download that just succeeded leads straight into the
        ' start branch.
        If File.Exists(ProgVariablen.PfadFernwartung) Then
            'Hier Fernwartung starten
            If MessageBox.Show("Mit dieser Funktion wird eine Fernwartung eingeleitet." & vbLf & vbLf &
                                "Wir nutzen die Fernwartung der Firma ""Teamviewer GmbH""" & vbLf & vbLf &
                                "Sollte eine Instanz des Programm Teamviewer auf Ihrem Rechner bereits laufen, so beenden Sie diese erst." & vbLf & vbLf &
                                    "Es kann etwas dauern, bis die Funktion ausgeführt wird." & lf2 &
                                    "Funktion fortsetzen?", strPA, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), ProgVariablen.PfadHilfedatei, HelpNavigator.KeywordIndex, "Fernwartung") = Windows.Forms.DialogResult.No Then
                ' Answering No resets the button color and stops before anything is started.
                Me.btn_Fernwartung.BackColor = Color.Gainsboro
                Exit Sub
            End If
            Try
                ' WaitForInputIdle blocks until the started program's message loop is idle, so
                ' this form stays busy until the remote-support window is ready. A failure to
                ' start or wait ends in the Catch, which shows the exception text.
                Dim Prozess As Process = System.Diagnostics.Process.Start(ProgVariablen.PfadFernwartung)
                Prozess.WaitForInputIdle()
            Catch ex As Exception
                Beep()
                MsgBox("Die Fernwartung konnte nicht gestartet werden." & lf2 & ex.Message, vbCritical, strPI)
            End Try
        Else
            'Hier Fernwartung über Internet starten
            If MessageBox.Show("Bitte starten Sie die Fernwartung von unserer Website:""" & vbLf & vbLf & ProgVariablen.WebSiteBeihilfe & vbLf & vbLf &
                                "Das Internet wird gestartet" & vbLf & vbLf &
                                "Funktion fortsetzen?", strPA, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), ProgVariablen.PfadHilfedatei, HelpNavigator.KeywordIndex, "Fernwartung") = Windows.Forms.DialogResult.No Then
                Me.btn_Fernwartung.BackColor = Color.Gainsboro
                Exit Sub
            End If
            ' Without a local program, Process.Start is given the website address, so the system
            ' opens it with its default handler.
            System.Diagnostics.Process.Start(ProgVariablen.WebSiteBeihilfe)
        End If
        ' The button color is reset on every path that reaches the end.
        Me.btn_Fernwartung.BackColor = Color.Gainsboro
    End Sub

    ''' <summary>
    ''' Enter highlights the box and selects its text, so typing replaces the old value. The
    ''' matching Leave handler sets the color back to white.
    ''' </summary>
    Private Sub tb_km_Pauschale_Enter(sender As Object, e As EventArgs) Handles tb_km_Pauschale.Enter
        With Me.tb_km_Pauschale
            .BackColor = Color.Yellow
            .SelectAll()
        End With
    End Sub

    ''' <summary>
    ''' On leaving, empty or non-numeric text becomes 0. The number is then shown with two decimals
    ''' and a euro sign, for example "0.3" becomes "0.30 €" with a period as decimal separator. The
    ''' setting is read back from that formatted text.
    ''' </summary>
    Private Sub tb_km_pauschale_Leave(sender As Object, e As EventArgs) Handles tb_km_Pauschale.Leave
        With Me.tb_km_Pauschale
            If .Text = "" Then .Text = "0"
            If Not IsNumeric(.Text) Then .Text = "0"
            .BackColor = Color.White
            .Text = Format(CDbl(.Text), "0.00 €")
            ' DoEvents lets the box repaint with the formatted text before the setting is stored.
            System.Windows.Forms.Application.DoEvents()
            Einstellungen.dbl_KM_Pauschale = CDbl(.Text)
        End With
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to Click, which fires after the box has toggled, so
    ''' Checked already holds the new state.
    ''' </summary>
    Private Sub chk_Benachrichtigung_fällige_Rechnungen_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Benachrichtigung_fällige_Rechnungen.Click
        If Me.chk_Benachrichtigung_fällige_Rechnungen.Checked = True Then
            ' Only the active user's flag changes: user 1 sets flag_Rechnungen_Info1 and user 2
            ' sets flag_Rechnungen_Info2. Any other user number changes neither.
            If byNutzer_im_Programm = 1 Then
                Einstellungen.flag_Rechnungen_Info1 = True
            End If
            If byNutzer_im_Programm = 2 Then
                Einstellungen.flag_Rechnungen_Info2 = True
            End If
            ' The helper program is registered under the current user's Run key, so Windows starts
            ' it at the next logon. The message appears only when the registration returns True.
            AutostartAdd("Beihilfe-Info.exe", ProgVariablen.PfadProgramm & "\Beihilfe-Info.exe")
            If AutostartAdd("Beihilfe-Info.exe", ProgVariablen.PfadProgramm & "\Beihilfe-Info.exe") = True Then
                MsgBox("Benachrichtigung eingeschaltet.", vbInformation, strPI)
            End If
        Else
            If byNutzer_im_Programm = 1 Then
                Einstellungen.flag_Rechnungen_Info1 = False
            End If
            If byNutzer_im_Programm = 2 Then
                Einstellungen.flag_Rechnungen_Info2 = False
            End If
            ' Both users share one autostart entry, so it is removed only when neither user's flag
            ' is still set. For example, if user 1 unchecks while user 2's flag is True, the
            ' handler ends here and the entry stays.
            If Einstellungen.flag_Rechnungen_Info1 = True Then Exit Sub
            If Einstellungen.flag_Rechnungen_Info2 = True Then Exit Sub
            AutostartDelete("Beihilfe-Info.exe")
            If AutostartDelete("Beihilfe-Info.exe") = True Then
                MsgBox("Benachrichtigung gelöscht", vbInformation, strPI)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Writes AppName = AppPath into the current user's Run key. CreateSubKey opens the key if it
    ''' exists or creates it, with write access, and SetValue replaces an entry of the same name.
    ''' The key is closed on both the success and the error path, and errors show as a False result.
    ''' </summary>
    Function AutostartAdd(ByVal AppName As String, ByVal AppPath As String) As Boolean
        ' Registry Schlüssel öffnen
        Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run\")
        Try
            ' Registry Wert auf App setzen
            regKey.SetValue(AppName, AppPath)
            regKey.Close()
            Return True
        Catch ex As Exception
            Beep()
            MsgBox("Fehler")
            regKey.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes AppName from the same Run key if it has a value. GetValue gives Nothing for a
    ''' missing entry and Len(Nothing) is 0, so a missing entry is no error and the function still
    ''' returns True.
    ''' </summary>
    Function AutostartDelete(ByVal AppName As String) As Boolean
        Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run\")
        Try
            ' Pfad zur App abfragen
            Dim regValue As String = regKey.GetValue(AppName)
            ' Wenn Eintrag Vorhanden -> lösche ihn
            If Len(regValue) > 0 Then
                regKey.DeleteValue(AppName)
            End If
            regKey.Close()
            Return True
        Catch ex As Exception
            MsgBox("Fehler Terminüberwachung Autostart")
            regKey.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Moves the active user's scan folder. The old folder's contents are copied to the chosen
    ''' folder, the path is stored for that user, the settings are saved and the program restarts.
    ''' </summary>
    Private Sub btn_Scanverzeichnis_wählen_Click(sender As Object, e As EventArgs) Handles btn_Scanverzeichnis_wählen.Click
        'Scan-Info
        ClassProgs.Scan_Info_anzeigen(1)

        Dim Altes_Verzeichnis As String = ProgVariablen.PfadScans
        ' User 1 takes PfadScansNutzer1 as the old folder; any other user number takes
        ' PfadScansNutzer2.
        If byNutzer_im_Programm = 1 Then
            Altes_Verzeichnis = Einstellungen.PfadScansNutzer1
        Else
            Altes_Verzeichnis = Einstellungen.PfadScansNutzer2
        End If
        Dim Neues_Verzeichnis As String
        With Me.FolderBrowserDialog1
            .Description = "Datenverzeichnis für gescannte Dokumente wählen"
            .ShowDialog()
            If .SelectedPath = "" Then Exit Sub
            ' A trailing backslash is added, matching the form in which this handler stores scan
            ' paths, so the later comparison with the old path lines up.
            If Not .SelectedPath.EndsWith("\") Then .SelectedPath &= "\"
            Neues_Verzeichnis = .SelectedPath

            If MsgBox("Das Scanverzeichnis " & lf2 & Altes_Verzeichnis & lf2 & " soll nach" & lf2 & Neues_Verzeichnis & lf2 & "geändert werden." & lf2 &
                          "Stellen Sie sicher, dass auch alle Nutzer" & vbLf & "auf das neue Verzeichnis Schreib- und Leserechte haben." & lf2 &
                          "Haben Sie alle Daten gespeichert?" & lf2 &
                      "Es wird dringend empfohlen auf jeden Fall vor dieser Aktion eine Datensicherung anzulegen." & lf2 &
            "Funktion ohne Datensicherung fortsetzen?", vbYesNo + vbDefaultButton2 + vbQuestion, strPA) = vbNo Then Exit Sub

            If Not .SelectedPath.EndsWith("\") Then .SelectedPath &= "\"

            ' Paths are compared as exact strings, so for example "D:\Scans\" and "d:\scans\"
            ' count as different folders.
            If Altes_Verzeichnis = Neues_Verzeichnis Then
                Beep()
                MsgBox("Das alte und neue Verzeichnis sind gleich." & lf2 & "Funktion wird beendet.", vbExclamation, strPI)
                Exit Sub
            End If

            If MsgBox("neues Verzeichnis " & vbLf & vbLf & Neues_Verzeichnis & vbLf & vbLf & "setzen?", vbYesNo + vbQuestion + vbDefaultButton2, "Scanverzeichnis setzen") = vbYes Then
                ' With no old folder there is nothing to copy, and only the new path is stored.
                ' CopyDirectory with overwrite True replaces same-named files in the target and
                ' leaves the old folder in place.
                If Not Altes_Verzeichnis = "" Then
                    Try
                        My.Computer.FileSystem.CopyDirectory(Altes_Verzeichnis, Neues_Verzeichnis, True)
                    Catch ex As Exception
                        Beep()
                        MsgBox("Es hat ein Problem gegeben." & lf2 &
                           "Die Daten konnten nicht kopiert werden", vbCritical, strPI)
                        ' After a failed copy the settings stay unchanged, and the info label and
                        ' cursor are restored before leaving.
                        Me.lbl_info.Visible = False
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End Try
                End If
                '
                If byNutzer_im_Programm = 1 Then
                    Einstellungen.PfadScansNutzer1 = Neues_Verzeichnis
                Else
                    Einstellungen.PfadScansNutzer2 = Neues_Verzeichnis
                End If
                Me.lbl_Scanverzeichnis.Text = Neues_Verzeichnis
                ' ProgVariablen.PfadScans also gets the new folder, so the running session uses it
                ' until the restart.
                ProgVariablen.PfadScans = Neues_Verzeichnis
            Else
                Exit Sub
            End If
            Me.lbl_info.Visible = False
            Me.lbl_Datenverzeichnis.Text = ProgVariablen.PfadFirma
            Me.Cursor = Cursors.Default
            ' Settings are saved before the restart so the new instance starts from them.
            ClassProgs.Einstellungen_speichern()
            MsgBox("Das Programm wird beendet und neu gestartet." & lf2 & "Der neue Datenpfad steht dann zur Verfügung", vbInformation, strPI)
            ' A new instance is launched, and End then stops this one at once. End skips form
            ' closing events, so anything that must persist has to be saved before this point.
            System.Diagnostics.Process.Start(ProgVariablen.PfadProgramm & IO.Path.DirectorySeparatorChar & "Beihilfe.exe")
            End    'Das Programm wird neu gestartet
        End With
    End Sub

    ''' <summary>
    ''' Each help button opens the help file at a fixed topic id, passed as a string.
    ''' </summary>
    Private Sub Hilfe_Mehrnutzer(sender As Object, e As EventArgs) Handles btn_Hilfe_Mehrnutzer.Click
        Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "35")
    End Sub
    Private Sub Hilfe_outlook_Click(sender As Object, e As EventArgs) Handles btn_Hilfe_outlook.Click
        Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "49")
    End Sub
    Private Sub Hilfe_Click_1(sender As Object, e As EventArgs) Handles btn_Hilfe.Click
        Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "16")
    End Sub

    Private Sub tb_Kalender_Outlook_Nutzer1_Enter(sender As Object, e As EventArgs)
    End Sub
    Private Sub tb_Kalender_Outlook_Nutzer1_Leave(sender As Object, e As EventArgs)
    End Sub
    Private Sub tb_Kalender_Outlook_Nutzer2_Enter(sender As Object, e As EventArgs)
    End Sub
    Private Sub tb_Kalender_Outlook_Nutzer2_Leave(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' The choice is stored for the active user, where 1 is user 1 and any other value is user 2.
    ''' It is also copied to flag_DG_Drucken for the running session.
    ''' </summary>
    Private Sub chk_DG_Drucken_Click(sender As Object, e As EventArgs) Handles chk_DG_Drucken.Click
        If byNutzer_im_Programm = 1 Then
            Einstellungen.flag_DG_drucken_Nutzer1 = Me.chk_DG_Drucken.Checked
        Else
            Einstellungen.flag_DG_drucken_Nutzer2 = Me.chk_DG_Drucken.Checked
        End If
        flag_DG_Drucken = Me.chk_DG_Drucken.Checked
    End Sub

    ''' <summary>
    ''' The demo version is stopped before the folder dialog opens.
    ''' </summary>
    Private Sub btn_Cloud_wählen_Click(sender As Object, e As EventArgs) Handles btn_Cloud_wählen.Click
        If flag_Vollversion = False Then
            Beep()
            MsgBox("Diese Funktion ist In der DEMO-Version gesperrt.", vbExclamation, strPI)
            Exit Sub
        End If

        With Me.FolderBrowserDialog1
            .Description = "Cloudverzeichnis wählen"
            .ShowDialog()
            If .SelectedPath = "" Then Exit Sub
            If Einstellungen.PfadCloud <> .SelectedPath Then
                If MsgBox("neuen Pfad" & vbLf & vbLf & .SelectedPath & vbLf & vbLf & "setzen?", vbYesNo + vbQuestion + vbDefaultButton2, "Cloudverzeichnis setzen") = vbNo Then
                    Exit Sub
                End If
                ' The stored cloud path is the selected folder with a backslash appended, and the
                ' label shows it at once.
                Einstellungen.PfadCloud = .SelectedPath & "\"
                Me.lbl_Cloudverzeichnis.Text = Einstellungen.PfadCloud

            End If
        End With

    End Sub

    ''' <summary>
    ''' Clearing sets PfadCloud to Nothing, not an empty string, and empties the label. This handler
    ''' does not save, so the change persists only through a later Einstellungen_speichern.
    ''' </summary>
    Private Sub btn_Cloudverzeichnis_löschen_Click(sender As Object, e As EventArgs) Handles btn_Cloudverzeichnis_löschen.Click
        If MsgBox("Cloudverzeichnis: " & vbLf & vbLf & Einstellungen.PfadCloud & vbLf & vbLf & "löschen?", vbYesNo + vbQuestion + vbDefaultButton2, strPA) = vbNo Then Exit Sub
        Einstellungen.PfadCloud = Nothing
        Me.lbl_Cloudverzeichnis.Text = ""
    End Sub

    ''' <summary>
    ''' Moves the data folder or points to one. After the user picks a base folder, Yes copies the
    ''' data into a fixed two-level subfolder below it, and No only points the program at an
    ''' existing subfolder. A backup is made first, the new base path is written to the registry and
    ''' the program restarts.
    ''' </summary>
    Private Sub btn_Datenverzeichnis_wählen_Click(sender As Object, e As EventArgs) Handles btn_Datenverzeichnis_wählen.Click
        If flag_Vollversion = False Then
            Beep()
            MsgBox("Diese Funktion ist in der DEMO-Version gesperrt.", vbExclamation, strPI)
            Exit Sub
        End If

        MessageBox.Show("Mit dieser Funktion legen Sie ein Verzeichnis fest," & lf2 &
                    "indem das Programm die Daten speichert," & lf2 &
                    "oder den Pfad zu diesem Datenverzeichnis." & lf2 &
                    "Informieren Sie sich bitte in der Hilfe", strPI, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), ProgVariablen.PfadHilfedatei, HelpNavigator.KeywordIndex, "Netzwerknutzung")

        MsgBox("Wählen Sie nun das Verzeichnis für die Daten.", vbExclamation, strPI)
        Dim AltesVerzeichnis As String
        ' The old path is kept so it can be restored if the registry write fails.
        AltesVerzeichnis = ProgVariablen.PfadFirma
        Dim NeuesVerzeichnis As String
        With Me.FolderBrowserDialog1
            .Description = "Datenverzeichnis wählen"
            .ShowDialog()
            If .SelectedPath = "" Then Exit Sub

            ' The trailing backslash lets the fixed subfolder be appended directly to
            ' SelectedPath.
            If Not .SelectedPath.EndsWith("\") Then .SelectedPath &= "\"
            MsgBox("Das Datenverzeichnis " & lf2 & ProgVariablen.PfadFirma & "Beihilfe" & lf2 & " soll nach" & lf2 &
                   .SelectedPath & "DorteTix\Beihilfe" & lf2 & "geändert werden." & lf2 &
                   "Stellen Sie sicher, dass auch alle Nutzer" & vbLf & "auf das neue Verzeichnis Schreib- und Leserechte haben." & lf2 &
                   "Es wird vor dieser Aktion eine Datensicherung erstellt.", vbInformation, strPA)

            If Not .SelectedPath.EndsWith("\") Then .SelectedPath &= "\"
            NeuesVerzeichnis = .SelectedPath
            Dim Antwort As DialogResult = MessageBox.Show("JA =" & vbLf & "die Daten werden in das neue Datenverzeichnis " _
                    & vbLf & .SelectedPath & "DorteTix\Beihilfe" & lf2 & "kopiert." & lf2 &
                    "NEIN =" & vbLf & "für diesen PC wird nur der Pfad zum Datenverzeichnis gesetzt." & lf2 &
                    "Informieren Sie sich bitte in der Hilfe", strPI, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), ProgVariablen.PfadHilfedatei, HelpNavigator.KeywordIndex, "Netzwerknutzung")

            ' Cancel ends here. No requires the target subfolder to exist already, since nothing
            ' will be copied. Yes passes on to the copy below.
            Select Case Antwort
                Case DialogResult.Cancel
                    Exit Sub
                Case DialogResult.No
                    If Not Directory.Exists(Me.FolderBrowserDialog1.SelectedPath & "DorteTix\Beihilfe\") Then
                        Beep()
                        MsgBox("das gewünschte Daten-Verzeichnis: " & lf2 & Me.FolderBrowserDialog1.SelectedPath & "DorteTix\Beihilfe" & lf2 &
                       "ist nicht vorhanden." & lf2 &
                       "Eventuell müssen Sie das Datenverzeichnis erst auf den Server verschieben" & lf2 &
                       "Die Funktion wird abgebrochen.", vbExclamation, strPI)
                        Exit Sub
                    End If

            End Select
            ' The new full data path is compared with the current one, PfadFirma & "Beihilfe". If
            ' they match, nothing is backed up or copied.
            If .SelectedPath & "DorteTix\Beihilfe" = ProgVariablen.PfadFirma & "Beihilfe" Then
                Beep()
                MsgBox("Das alte und neue Verzeichnis sind gleich." & lf2 & "Funktion wird beendet.", vbExclamation, strPI)
                Exit Sub
            End If
            ' The backup is made before the final confirmation, so it exists even if the user
            ' answers No next.
            Call ClassProgs.Datensicherunganlegen("Datenverzeichnis wechseln")

            If MsgBox("neuen Daten-Pfad" & vbLf & vbLf & .SelectedPath & "DorteTix\Beihilfe" & vbLf & vbLf & "setzen?", vbYesNo + vbQuestion + vbDefaultButton2, "Datenverzeichnis setzen") = vbYes Then
                Me.lbl_info.Visible = True
                Me.Cursor = Cursors.WaitCursor
                ' DoEvents lets the info label and wait cursor appear before the copy, which can
                ' take a while, blocks the UI thread.
                System.Windows.Forms.Application.DoEvents()
                ' Only the Yes answer copies; the No path has already checked that the target
                ' subfolder exists.
                If Antwort = DialogResult.Yes Then
                    Try
                        My.Computer.FileSystem.CopyDirectory(ProgVariablen.PfadFirma & "Beihilfe\", .SelectedPath & "DorteTix\Beihilfe\", True)
                    Catch ex As Exception
                        Beep()
                        MsgBox("Es hat ein Problem gegeben." & lf2 &
                               "Die Daten konnten nicht kopiert werden", vbCritical, strPI)
                        Me.lbl_info.Visible = False
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End Try
                End If

                ' PfadFirma now holds the base folder plus the first level of the subfolder,
                ' without "Beihilfe". This matches how the rest of this form appends "Beihilfe" to
                ' it.
                ProgVariablen.PfadFirma = .SelectedPath & "DorteTix\"
                'Registry Info anlegen
                Try
                    ' The path is stored as DatenPfad under HKCU\Software plus the suffix, and
                    ' CreateSubKey opens that key if it already exists. Both keys are released by
                    ' the Using blocks.
                    Using regKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software", True)
                        Dim Suffix As String = "DorteTix\Beihilfe"
                        Using regKeyNeu As RegistryKey = regKey.CreateSubKey(Suffix)
                            regKeyNeu.SetValue("DatenPfad", ProgVariablen.PfadFirma)
                        End Using
                    End Using
                Catch ex As Exception
                    Beep()
                    MsgBox("Es hat ein Problem gegeben." & lf2 &
                           "Die Registry kann nicht beschrieben werden", vbCritical, strPI)
                    ' If the registry cannot be written, PfadFirma goes back to its old value, so
                    ' the running session keeps the old data folder. Any files already copied stay
                    ' in the new place.
                    ProgVariablen.PfadFirma = AltesVerzeichnis
                    Me.lbl_info.Visible = False
                    Me.Cursor = Cursors.Default
                    Exit Sub

                End Try

                Me.lbl_info.Visible = False
                Me.lbl_Datenverzeichnis.Text = ProgVariablen.PfadFirma
                Me.Cursor = Cursors.Default
                MsgBox("Das Programm wird beendet und neu gestartet." & lf2 & "Der neue Datenpfad steht dann zur Verfügung", vbInformation, strPI)
                ' The restart works as in the scan-folder handler: End stops this instance right
                ' after the new one is launched.
                System.Diagnostics.Process.Start(ProgVariablen.PfadProgramm & "\Beihilfe.exe")
                End 'Das Programm wird beendet und neu gestartet.

            End If
        End With

    End Sub

    ''' <summary>
    ''' Resets the data folder to a fixed folder below the all-users profile. It backs up, copies
    ''' the current data there, removes the DatenPfad registry value and restarts.
    ''' </summary>
    Private Sub btn_Datenverzeichnis_Standard_Click(sender As Object, e As EventArgs) Handles btn_Datenverzeichnis_Standard.Click
        If flag_Vollversion = False Then
            Beep()
            MsgBox("Diese Funktion ist in der DEMO-Version gesperrt.", vbExclamation, strPI)
            Exit Sub
        End If

        Dim AltesVerzeichnis As String
        AltesVerzeichnis = ProgVariablen.PfadFirma

        Dim NeuesVerzeichnis As String
        ' Environ reads the ALLUSERSPROFILE environment variable, and the fixed subfolder is
        ' appended with a trailing backslash.
        NeuesVerzeichnis = Environ("allusersprofile") & "\DorteTix\Beihilfe\"

        If MsgBox("Das Datenverzeichnis " & lf2 & ProgVariablen.PfadFirma & "Beihilfe" & lf2 & " wird wieder nach" & lf2 &
                        NeuesVerzeichnis & lf2 & "zurückgesetzt." & lf2 &
                     "Haben Sie alle Daten gespeichert?" & lf2 &
                     "Vor dieser Aktion eine Datensicherung angelegt.", vbYesNo + vbQuestion + vbDefaultButton2, strPA) = vbNo Then Exit Sub
        ' The backup runs after the confirmation and before the copy.
        ClassProgs.Datensicherunganlegen("Datenverzeichnis wechseln")
        Me.lbl_info.Visible = True
        System.Windows.Forms.Application.DoEvents()

        Try
            ' The copy overwrites same-named files in the target. On failure the handler leaves
            ' before touching the registry.
            My.Computer.FileSystem.CopyDirectory(ProgVariablen.PfadFirma & "Beihilfe\", NeuesVerzeichnis, True)
        Catch ex As Exception
            Beep()
            MsgBox("Es hat ein Problem gegeben." & lf2 &
               "Die Daten konnten nicht kopiert werden", vbCritical, strPI)
            Me.lbl_info.Visible = False
            Exit Sub
        End Try

        Try
            Using regKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software", True)
                Dim Suffix As String = "DorteTix\Beihilfe"
                Using regKeyNeu As RegistryKey = regKey.CreateSubKey(Suffix)

                    ' DeleteValue with False does not throw when DatenPfad is absent. So a reset
                    ' also succeeds where no custom path was ever stored.
                    regKeyNeu.DeleteValue("DatenPfad", False)
                End Using
            End Using
        Catch ex As Exception
            Beep()
            MsgBox("Es hat ein Problem gegeben." & lf2 &
                "Die Registry kann nicht beschrieben werden", vbCritical, strPI)
            ' On a registry error, PfadFirma is restored from the saved old value.
            ProgVariablen.PfadFirma = AltesVerzeichnis
            Me.lbl_info.Visible = False
            Exit Sub
        End Try
        Me.lbl_info.Visible = False
        Me.lbl_Datenverzeichnis.Text = NeuesVerzeichnis
        MsgBox("Das Programm wird beendet und neu gestartet." & lf2 & "Der neue Datenpfad steht dann zur Verfügung", vbInformation, strPI)
        System.Diagnostics.Process.Start(ProgVariablen.PfadProgramm & "\Beihilfe.exe")
        End
    End Sub

    ''' <summary>
    ''' Sets up a second entitled user. It asks for the name, creates that user's data folder with
    ''' copies of three shared files, creates the receipt and submission folders, saves the settings
    ''' and ends the program.
    ''' </summary>
    Private Sub btn_Nutzer2_anlegen_Click(sender As Object, e As EventArgs) Handles btn_Nutzer2_anlegen.Click
        If flag_Vollversion = False Then
            MsgBox("In der DEMO-Version kann kein 2. Beihilfeberechtigter angelegt werden.", vbInformation, strPI)
            Exit Sub
        End If
        With Einstellungen
            Beep()
            If MessageBox.Show("Einen 2. Beihilfeberechtigten anlegen?", strPA, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2, CType(0, MessageBoxOptions), ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "35") = Windows.Forms.DialogResult.No Then Exit Sub
            Beep()
            ' InputBox returns an empty string when cancelled or left blank, and then nothing
            ' changes. The name is used as typed in the folder names below.
            .Nutzer_Name2 = InputBox("Den Namen des 2. Beihilfeberechtigten eingeben.", "", "", 800, 400)
            If .Nutzer_Name2 = "" Then
                Exit Sub
            End If

            Me.lbl_Nutzer2.Text = .Nutzer_Name2
            ' byNutzer = 2 marks that a second user exists. PfadScansNutzer2 is cleared so the new
            ' user starts without a scan folder.
            .byNutzer = 2
            Me.lbl_Scanverzeichnis.Text = "noch kein Scanverzeichnis ausgewählt"
            Einstellungen.PfadScansNutzer2 = ""
            ProgVariablen.PfadNutzer2 = ProgVariablen.PfadDaten & "Daten_" & .Nutzer_Name2 & "\"
            ' The three files are copied only when the user folder is newly created. Each copy
            ' runs only if its source exists, and a failed copy is skipped without a message.
            If Directory.Exists(ProgVariablen.PfadNutzer2) = False Then
                Directory.CreateDirectory(ProgVariablen.PfadNutzer2)
                'Datei "Kundendaten.txt" kopieren
                If File.Exists(ProgVariablen.PfadDaten & "Kundendaten.txt") Then
                    Try
                        File.Copy(ProgVariablen.PfadDaten & "Kundendaten.txt", ProgVariablen.PfadNutzer2 & "Kundendaten.txt")
                    Catch ex As Exception
                    End Try
                End If
                'Datei "Datenversicherung.txt" kopieren
                If File.Exists(ProgVariablen.PfadDaten & "DatenVersicherung.txt") Then
                    Try
                        File.Copy(ProgVariablen.PfadDaten & "Datenversicherung.txt", ProgVariablen.PfadNutzer2 & "Datenversicherung.txt")
                    Catch ex As Exception
                    End Try
                End If
                'Datei "Kontodaten.dat"
                If File.Exists(ProgVariablen.PfadDaten & "Kontodaten.dat") Then
                    Try
                        File.Copy(ProgVariablen.PfadDaten & "Kontodaten.dat", ProgVariablen.PfadNutzer2 & "Kontodaten.dat")
                    Catch ex As Exception
                    End Try
                End If
            End If

            With ProgVariablen
                ' The session's scan path is cleared. The receipt and submission paths now point
                ' into the new user's folder, and each folder is created if missing.
                .PfadScans = ""
                .PfadRezepte = .PfadFirma & "Beihilfe\Daten\Daten_" & Einstellungen.Nutzer_Name2 & "\Rezepte\"
                .PfadEinreichungen = .PfadFirma & "Beihilfe\Daten\Daten_" & Einstellungen.Nutzer_Name2 & "\Einreichungen\"
                If Directory.Exists(.PfadEinreichungen) = False Then
                    Directory.CreateDirectory(.PfadEinreichungen)
                End If
                If Directory.Exists(.PfadRezepte) = False Then
                    Directory.CreateDirectory(.PfadRezepte)
                End If
                'Einstellungendatei --- anlegen
                If File.Exists(.PfadFirma & "Beihilfe\Daten\Daten_" & Einstellungen.Nutzer_Name2 & "\Einstellungen_Nutzer.txt") = False Then
                    .PfadDaten = .PfadFirma & "Beihilfe\Daten\Daten_" & Einstellungen.Nutzer_Name2 & "\"
                    ClassProgs.Einstellungen_Nutzer_speichern()
                End If
            End With
            ClassProgs.Einstellungen_speichern()
            ' The program ends with End and does not restart, so the user has to start it again.
            MsgBox("Das Programm wird beendet." & lf2 & "Nach einem Neustart ist der 2. Beihilfeberechtige eingerichtet.", vbInformation, strPI)
            End 'Das Programm wird beendet.


        End With
    End Sub

    ''' <summary>
    ''' Deletes the second user, but only when the active user is not 2 and after two confirmations.
    ''' The whole data folder is removed and the settings go back to one user before the program
    ''' ends.
    ''' </summary>
    Private Sub btn_Nutzer2_löschen_Click(sender As Object, e As EventArgs) Handles btn_Nutzer2_löschen.Click

        If byNutzer_im_Programm = 2 Then
            MsgBox("Der 2.Beihilfeberechtigte kann nur vom Lizenznehmer gelöscht werden.", vbExclamation, strPI)
            Exit Sub
        End If

        With Einstellungen
            If MessageBox.Show("den 2. Beihilfeberechtigten " & lf2 & "- " & .Nutzer_Name2 & "  -" & lf2 & " löschen?", strPA, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2, CType(0, MessageBoxOptions), ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "35") = Windows.Forms.DialogResult.No Then Exit Sub
            If MessageBox.Show("den 2. Beihilfeberechtigten " & lf2 & "- " & .Nutzer_Name2 & "  -" & lf2 & "tatsächlich löschen?", strPA, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2, CType(0, MessageBoxOptions), ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "35") = Windows.Forms.DialogResult.No Then Exit Sub
            ProgVariablen.PfadNutzer2 = ProgVariablen.PfadDaten & "Daten_" & .Nutzer_Name2 & "\"
            If Directory.Exists(ProgVariablen.PfadNutzer2) = True Then
                ' Directory.Delete with True removes the folder with all its files and subfolders;
                ' only a backup can bring them back.
                Directory.Delete(ProgVariablen.PfadNutzer2, True)
            End If
            .Nutzer_Name2 = ""
            .byNutzer = 1
            ClassProgs.Einstellungen_speichern()
            MsgBox("Das Programm wird beendet." & lf2 & "Nach einem Neustart ist der 2. Beihilfeberechtigte gelöscht.", vbInformation, strPI)
            End 'Das Programm wird beendet
        End With
    End Sub

    Private Sub tb_Standardbrief_Enter(sender As Object, e As EventArgs) Handles tb_Standardbrief.Enter
        With Me.tb_Standardbrief
            .BackColor = Color.Yellow
            .SelectAll()
        End With
    End Sub

    ''' <summary>
    ''' Same rule as the kilometer rate: empty or non-numeric text becomes 0, the value is shown as
    ''' currency with two decimals, and it is stored from that text.
    ''' </summary>
    Private Sub tb_Standardbrief_Leave(sender As Object, e As EventArgs) Handles tb_Standardbrief.Leave
        With Me.tb_Standardbrief
            If .Text = "" Then
                .Text = "0"
            End If
            If Not IsNumeric(.Text) Then .Text = "0"
            .BackColor = Color.White
            .Text = Format(CDbl(.Text), "0.00 €")
            System.Windows.Forms.Application.DoEvents()
            Einstellungen.dbl_Porto_Standarbrief = CDbl(.Text)
        End With
    End Sub

    Private Sub tb_Kompaktbrief_Enter(sender As Object, e As EventArgs) Handles tb_Kompaktbrief.Enter
        With Me.tb_Kompaktbrief
            .BackColor = Color.Yellow
            .SelectAll()
        End With
    End Sub

    ''' <summary>
    ''' Same handling as the standard letter postage, stored in dbl_Porto_Kompaktbrief.
    ''' </summary>
    Private Sub tb_Kompaktbrief_Leave(sender As Object, e As EventArgs) Handles tb_Kompaktbrief.Leave
        With Me.tb_Kompaktbrief
            If .Text = "" Then
                .Text = "0"
            End If
            If Not IsNumeric(.Text) Then .Text = "0"
            .BackColor = Color.White
            .Text = Format(CDbl(.Text), "0.00 €")
            System.Windows.Forms.Application.DoEvents()
            Einstellungen.dbl_Porto_Kompaktbrief = CDbl(.Text)
        End With
    End Sub

    Private Sub tb_Großbrief_Enter(sender As Object, e As EventArgs) Handles tb_Großbrief.Enter
        With Me.tb_Großbrief
            .BackColor = Color.Yellow
            .SelectAll()
        End With
    End Sub

    ''' <summary>
    ''' Same handling again, stored in dbl_Porto_Großbrief.
    ''' </summary>
    Private Sub tb_Großbrief_Leave(sender As Object, e As EventArgs) Handles tb_Großbrief.Leave
        With Me.tb_Großbrief
            If .Text = "" Then
                .Text = "0"
            End If
            If Not IsNumeric(.Text) Then .Text = "0"
            .BackColor = Color.White
            .Text = Format(CDbl(.Text), "0.00 €")
            System.Windows.Forms.Application.DoEvents()
            Einstellungen.dbl_Porto_Großbrief = CDbl(.Text)
        End With
    End Sub

    ''' <summary>
    ''' This handler runs on Click, so Checked is already the new state. Turning it on only sets the
    ''' flag and shows the info. Turning it off also deletes Daten_Beihilfe.zip from PfadBeihilfe if
    ''' that file exists.
    ''' </summary>
    Private Sub chk_Verschlüsseln_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Verschlüsseln.Click
        If chk_Verschlüsseln.Checked = True Then
            Einstellungen.flag_verschlüsseln = True
            MessageBox.Show("Mit dieser Funktion können die Gesundheitsdaten verschlüsselt werden." & lf2 & "Informationen unter ""Hilfe""", strPI, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), ProgVariablen.PfadHilfedatei, HelpNavigator.KeywordIndex, "Daten verschlüsseln")
        Else
            If File.Exists(ProgVariablen.PfadBeihilfe & "Daten_Beihilfe.zip") Then
                File.Delete(ProgVariablen.PfadBeihilfe & "Daten_Beihilfe.zip")
            End If
            Einstellungen.flag_verschlüsseln = False
        End If


    End Sub

    Private Sub chk_Benachrichtigung_fällige_Rechnungen_CheckedChanged_1(sender As Object, e As EventArgs) Handles chk_Benachrichtigung_fällige_Rechnungen.CheckedChanged

    End Sub

    ''' <summary>
    ''' Clears the active user's scan-folder path after a confirmation that names it. User 2 sees
    ''' their own path in the prompt; every other user number sees the user-1 path.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btn_PfadScanverzeichnis_löschen.Click
        Dim txt As String
        txt = "Scanverzeichnis: " & vbLf & vbLf & Einstellungen.PfadScansNutzer1 & vbLf & vbLf & "löschen?"
        If byNutzer_im_Programm = 2 Then txt = "Scanverzeichnis: " & vbLf & vbLf & Einstellungen.PfadScansNutzer2 & vbLf & vbLf & "löschen?"
        If MsgBox(txt, vbYesNo + vbQuestion + vbDefaultButton2, strPA) = vbNo Then Exit Sub
        ' Only user numbers 1 and 2 change anything, but the save and the re-read below run in
        ' every case.
        Select Case byNutzer_im_Programm
            Case 1
                Me.lbl_Scanverzeichnis.Text = "noch kein Scanverzeichnis ausgewählt"
                Einstellungen.PfadScansNutzer1 = ""
            Case 2
                Me.lbl_Scanverzeichnis.Text = "noch kein Scanverzeichnis ausgewählt"
                Einstellungen.PfadScansNutzer2 = ""
        End Select
        ' The settings are saved first and then read back with Einstellungen_einlesen.
        ClassProgs.Einstellungen_speichern()
        ClassProgs.Einstellungen_einlesen()
    End Sub

    Private Sub lbl_Nutzer1_Click(sender As Object, e As EventArgs) Handles lbl_Nutzer1.Click

    End Sub
End Class
