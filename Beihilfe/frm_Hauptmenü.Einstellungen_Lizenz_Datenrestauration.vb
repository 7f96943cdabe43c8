Imports System.IO

Partial Public Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' frm_Einstellungen füllt seine Felder nicht selbst: sie werden hier aus Einstellungen belegt,
    ''' bevor das Formular erscheint. btn_Einstellungen_schließen schreibt sie zurück.
    ''' </summary>
    Sub btn_Einstellungen_Click(sender As Object, e As EventArgs) Handles btn_Einstellungen.Click
        ' The main menu stays disabled while the settings are open. Show is modeless, so this
        ' handler returns as soon as the fields are filled.
        Me.Enabled = False
        With frm_Einstellungen
            .lbl_Datenverzeichnis.Text = ProgVariablen.PfadFirma
            .lbl_Cloudverzeichnis.Text = Einstellungen.PfadCloud
            .lbl_Sicherungspfad.Text = Einstellungen.PfadSicherungen
            .tb_AnzahlDatenSicherungen.Text = Einstellungen.AnzahlVorgabeSicherung
            ' The custom format "0.00" takes its decimal separator from the current culture. Under
            ' a German culture, 0.3 is shown as "0,30 €".
            .tb_km_Pauschale.Text = Format(Einstellungen.dbl_KM_Pauschale, "0.00 €")
            .tb_Standardbrief.Text = Format(Einstellungen.dbl_Porto_Standarbrief, "0.00 €")
            .tb_Kompaktbrief.Text = Format(Einstellungen.dbl_Porto_Kompaktbrief, "0.00 €")
            .tb_Großbrief.Text = Format(Einstellungen.dbl_Porto_Großbrief, "0.00 €")
            .chk_Outlook_nutzen.Checked = Einstellungen.flag_Outlook_nutzen
            ' The two radio buttons come from one byte. Only the value 1 selects the WiesoMeinGeld
            ' file; every other value, including 0, selects "keine".
            .rdb_Überweisungsdatei_WiesoMeinGeld.Checked = (Einstellungen.byÜberweisungsDatei = 1)
            .rdb_Überweisungsdatei_keine.Checked = (Einstellungen.byÜberweisungsDatei <> 1)
            .chk_Verschlüsseln.Checked = Einstellungen.flag_verschlüsseln
            ' Per-user values follow byNutzer_im_Programm. The value 1 reads the Nutzer1 field,
            ' and any other value reads the Nutzer2 field. The scan path and the invoice notice
            ' below work the same way.
            .chk_DG_Drucken.Checked = If(byNutzer_im_Programm = 1, Einstellungen.flag_DG_drucken_Nutzer1, Einstellungen.flag_DG_drucken_Nutzer2)
            .lbl_Nutzer1.Text = Einstellungen.Nutzer_Name1
            ' An empty Nutzer_Name2 means there is no second user. The label then shows a
            ' placeholder, and exactly one of the two buttons (anlegen or löschen) is visible.
            .lbl_Nutzer2.Text = If(Einstellungen.Nutzer_Name2 = "", "nicht angelegt", Einstellungen.Nutzer_Name2)
            .btn_Nutzer2_anlegen.Visible = (Einstellungen.Nutzer_Name2 = "")
            .btn_Nutzer2_löschen.Visible = (Einstellungen.Nutzer_Name2 <> "")

            Dim strScans As String = If(byNutzer_im_Programm = 1, Einstellungen.PfadScansNutzer1, Einstellungen.PfadScansNutzer2)
            .lbl_Scanverzeichnis.Text = If(strScans = "", "noch kein Scanverzeichnis ausgewählt", strScans)
            .chk_Benachrichtigung_fällige_Rechnungen.Checked = If(byNutzer_im_Programm = 1, Einstellungen.flag_Rechnungen_Info1, Einstellungen.flag_Rechnungen_Info2)

            .BringToFront()
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Same pattern as the other menu buttons: mark the button green, lock the main menu, and show
    ''' frm_Freischaltung modelessly.
    ''' </summary>
    Sub btn_Lizenz_Click(sender As Object, e As EventArgs) Handles btn_Lizenz.Click
        btn_Lizenz.BackColor = Color.LightGreen
        Me.Enabled = False
        With frm_Freischaltung
            .BringToFront()
            .Show()
        End With
    End Sub

#Region "Datenrestauration"

    ''' <summary>
    ''' Zeigt die Datensicherungen im Sicherungsverzeichnis. Auch die Erstinstallation ruft dies
    ''' über PerformClick auf, daher macht der Handler die Gruppe selbst sichtbar.
    ''' </summary>
    Sub btn_Restaurieren_Click(sender As Object, e As EventArgs) Handles btn_Restaurieren.Click
        btn_Restaurieren.BackColor = Color.LightGreen
        With Grp_Restaurieren
            .Visible = True
            .BringToFront()
        End With
        ' The list always starts with the configured backup folder. DaGr_Backup_PC_CellClick and
        ' btn_Selber_Suchen_Click can replace it with another folder.
        Datensicherungen_auflisten(Einstellungen.PfadSicherungen)
    End Sub

    Sub btn_zurück_Restaurieren_MouseUp(sender As Object, e As MouseEventArgs) Handles btn_zurück_Restaurieren.MouseUp
        ' A drive search running in Verzeichnis_durchsuchen reads this flag before each subfolder,
        ' so leaving the group also stops that search.
        Flag_Suche_Benden = True
        Grp_Restaurieren.Visible = False
        btn_Restaurieren.BackColor = Color.Gainsboro
    End Sub

    ''' <summary>
    ''' Listet die Zip-Dateien eines Verzeichnisses, die neueste zuerst. lbl_Sicherungsverzeichnis
    ''' merkt sich das Verzeichnis für DaGr_Backup_CellClick.
    ''' </summary>
    Private Sub Datensicherungen_auflisten(Verzeichnis As String)
        ' The label is set even when the folder does not exist, because DaGr_Backup_CellClick
        ' builds the zip path by plain concatenation. Callers must therefore pass the folder with
        ' a trailing "\".
        lbl_Sicherungsverzeichnis.Text = Verzeichnis
        ' The grid is cleared first, so a missing folder leaves an empty list rather than the
        ' previous one.
        DaGr_Backup.Rows.Clear()
        If Not Directory.Exists(Verzeichnis) Then Exit Sub
        ' Column 0 gets the write time and column 1 the file name, which CellClick reads back. For
        ' example, with backups written on Monday and on Friday, the Friday file is listed first.
        For Each Datei As FileInfo In New DirectoryInfo(Verzeichnis).GetFiles(strNameSicherung & "*.zip").OrderByDescending(Function(f) f.LastWriteTime)
            DaGr_Backup.Rows.Add(Datei.LastWriteTime, Datei.Name)
        Next
        DaGr_Backup.AutoResizeColumns() ' Mono passt die Spalten nach Rows.Clear nicht selbst an
    End Sub

    ''' <summary>
    ''' Die gewählte Sicherung wird erst zur Prüfung entpackt (flag_nur_Entzippen_Versionsprüfung:
    ''' ohne die aktuellen Daten anzutasten). Nur eine lesbare Sicherung mit den Einstellungen des
    ''' Programms ersetzt dann das Datenverzeichnis; danach startet das Programm mit ihr neu.
    ''' </summary>
    Sub DaGr_Backup_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DaGr_Backup.CellClick
        ' A click on the header row gives RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub
        Dim strDatei As String = DaGr_Backup.Rows(e.RowIndex).Cells(1).Value
        Dim strZipDatei As String = lbl_Sicherungsverzeichnis.Text & strDatei
        Dim strPrüfung As String = ProgVariablen.PfadFirma & "-Pruefung_Datensicherung\"

        ' vbDefaultButton2 makes "No" the default, so pressing Enter does not overwrite the data.
        If MsgBox("Die Datensicherung" & lf2 & strZipDatei & lf2 & "vom " & DaGr_Backup.Rows(e.RowIndex).Cells(0).Value & " einlesen?" & lf2 &
                  "Die jetzigen Daten werden dabei überschrieben.", vbYesNo + vbQuestion + vbDefaultButton2, strPA) = vbNo Then Exit Sub

        Cursor = Cursors.WaitCursor
        ' A leftover check folder is removed first, so old files in it cannot make a broken zip
        ' pass the test below.
        If Directory.Exists(strPrüfung) Then Directory.Delete(strPrüfung, True)
        flag_nur_Entzippen_Versionsprüfung = True
        Zipper.entzippen(strZipDatei, strPrüfung)
        flag_nur_Entzippen_Versionsprüfung = False
        ' The test is whether the unpacked tree holds Daten_allgemein\Einstellungen.txt. If that
        ' file is missing, the current data is not touched.
        Dim flag_Sicherung_ok As Boolean = File.Exists(strPrüfung & "Daten_allgemein\Einstellungen.txt")
        ' The check folder is removed on both outcomes, before the decision.
        If Directory.Exists(strPrüfung) Then Directory.Delete(strPrüfung, True)
        Cursor = Cursors.Default

        If Not flag_Sicherung_ok Then
            Beep()
            MsgBox("Die Datei" & lf2 & strZipDatei & lf2 & "ist keine lesbare Datensicherung des Programms." & lf2 &
                   "Die Daten bleiben unverändert.", vbExclamation, strPI)
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' Only a backup that passed the test is unpacked, into PfadFirma & "Beihilfe\Daten\".
        Zipper.entzippen(strZipDatei, ProgVariablen.PfadFirma & "Beihilfe\Daten\")
        Cursor = Cursors.Default

        ' Die Einstellungen kommen jetzt aus der Sicherung.
        ClassProgs.Einstellungen_einlesen()
        ' Records the restore time and the zip name, e.g. "<time>  (file.zip)". The time format
        ' follows the current culture.
        Einstellungen.LetzeDatenrestauration = Now.ToString & "  (" & strDatei & ")"
        ' Saving it here keeps the restore note in the settings that the restarted program reads.
        ClassProgs.Einstellungen_speichern()

        MsgBox("Die Daten wurden aus" & lf2 & strZipDatei & lf2 & "restauriert." & lf2 & "Das Programm wird beendet und neu gestartet.", vbInformation, strPI)
        ' The new instance starts before End stops this process at once. No further code of this
        ' form runs after the launch.
        System.Diagnostics.Process.Start(ProgVariablen.PfadProgramm & IO.Path.DirectorySeparatorChar & "Beihilfe.exe")
        End 'Das Programm wird mit den restaurierten Daten neu gestartet.
    End Sub

    ''' <summary>
    ''' Sucht in den Wurzeln aller Laufwerke nach Verzeichnissen der Datensicherung und bietet die
    ''' Laufwerke zum vollständigen Durchsuchen an.
    ''' </summary>
    Sub bt_PCnachSicherungen_durchsuchen_Click(sender As Object, e As EventArgs) Handles bt_PCnachSicherungen_durchsuchen.Click
        Cursor = Cursors.WaitCursor
        DaGr_Backup_PC.Rows.Clear()
        ' DaGr_Backup_PC is cleared before Drive_setzen(1), whose hits appear there. lst_Volumes
        ' is cleared before Drive_setzen(3).
        ClassProgs.Drive_setzen(1)
        lst_Volumes.Items.Clear()
        ClassProgs.Drive_setzen(3)
        ' The drive list becomes visible so a drive can be picked for the full search in
        ' lst_Volumes_SelectedIndexChanged.
        lst_Volumes.Visible = True
        Cursor = Cursors.Default

        ' flag_Datensicherung_vorhanden is read only after both Drive_setzen calls have run.
        If Not flag_Datensicherung_vorhanden Then
            MsgBox("Auf den Laufwerken wurde kein Verzeichnis """ & strNameSicherung & """ gefunden." & lf2 &
                   "Wählen Sie oben ein Laufwerk, um es ganz zu durchsuchen," & vbLf & "oder suchen Sie selbst.", vbInformation, strPI)
        End If
    End Sub

    ''' <summary>
    ''' Durchsucht das gewählte Laufwerk ganz. Die Treffer stehen wie bei Drive_setzen(1) als
    ''' "X:\(Name) - Pfad" in DaGr_Backup_PC; btn_Suche_beenden bricht ab.
    ''' </summary>
    Sub lst_Volumes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lst_Volumes.SelectedIndexChanged
        ' Clearing the list can leave no selection, and then there is nothing to search.
        If lst_Volumes.SelectedIndex < 0 Then Exit Sub
        ' The stop flag is reset, because the previous search or the back button may have left it
        ' True.
        Flag_Suche_Benden = False
        lgGefunden = 0
        DaGr_Backup_PC.Rows.Clear()
        btn_Suche_beenden.Visible = True
        lb_Gefunden.Visible = True

        ' The first three characters are the drive root. For example, the entry "D:\(Daten)" gives
        ' the root "D:\", and the whole entry becomes the prefix of each hit.
        Verzeichnis_durchsuchen(lst_Volumes.Text.Substring(0, 3), lst_Volumes.Text)

        ' The search runs synchronously. Control returns here only when the whole drive is
        ' searched or the stop button is pressed.
        btn_Suche_beenden.Visible = False
        lb_Gefunden.Text = "Gefunden: " & lgGefunden
    End Sub

    Private Sub Verzeichnis_durchsuchen(Verzeichnis As String, strVolume As String)
        Dim Unterverzeichnisse() As String
        ' Folders without access throw here. That branch is skipped silently and the search goes
        ' on with its siblings.
        Try
            Unterverzeichnisse = Directory.GetDirectories(Verzeichnis)
        Catch ex As Exception
            Exit Sub ' kein Zugriff
        End Try

        For Each Unterverzeichnis As String In Unterverzeichnisse
            ' Every recursion level checks the flag, so a stop unwinds all levels, each one
            ' leaving its loop at its next subfolder.
            If Flag_Suche_Benden Then Exit Sub
            lb_Gefunden.Text = "Gefunden: " & lgGefunden & "     " & Unterverzeichnis
            ' DoEvents keeps the form responsive and lets btn_Suche_beenden_MouseDown run while
            ' the search is still in this loop.
            Application.DoEvents()
            ' Only the folder's own name is tested, with a case-sensitive Contains. A matching
            ' folder is still searched further.
            If Path.GetFileName(Unterverzeichnis).Contains(strNameSicherung) Then
                ' Substring(3) drops the root. Example: "D:\x\Ordner" with the entry "D:\(Daten)"
                ' is listed as "D:\(Daten) - x\Ordner".
                DaGr_Backup_PC.Rows.Add(Directory.GetLastWriteTime(Unterverzeichnis), strVolume & " - " & Unterverzeichnis.Substring(3))
                lgGefunden += 1
            End If
            Verzeichnis_durchsuchen(Unterverzeichnis, strVolume)
        Next
    End Sub

    Sub btn_Suche_beenden_MouseDown(sender As Object, e As MouseEventArgs) Handles btn_Suche_beenden.MouseDown
        ' The flag takes effect at the next subfolder visited by Verzeichnis_durchsuchen, not
        ' immediately.
        Flag_Suche_Benden = True
    End Sub

    Sub DaGr_Backup_PC_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DaGr_Backup_PC.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim strOrdner As String = DaGr_Backup_PC.Rows(e.RowIndex).Cells(1).Value
        ' Reverses the format written in Verzeichnis_durchsuchen. InStr finds ")" of ") - ", and
        ' +4 skips those four characters. Example: "D:\(Daten) - x\Ordner" gives "D:\" &
        ' "x\Ordner" & "\" = "D:\x\Ordner\".
        Datensicherungen_auflisten(strOrdner.Substring(0, 3) & Mid(strOrdner, InStr(strOrdner, ") - ") + 4) & "\")
    End Sub

    ''' <summary>
    ''' Ein Verzeichnis mit Datensicherungen selbst wählen, z.B. das der Sicherung beim Programmende.
    ''' </summary>
    Sub btn_Selber_Suchen_Click(sender As Object, e As EventArgs) Handles btn_Selber_Suchen.Click
        With FolderBrowserDialog1
            .Description = "Verzeichnis mit den Datensicherungen wählen"
            ' On Cancel, the list shown so far stays unchanged.
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
            ' The selected path is passed with a "\" added, which Datensicherungen_auflisten
            ' needs.
            Datensicherungen_auflisten(.SelectedPath & "\")
        End With
    End Sub

#End Region

End Class
