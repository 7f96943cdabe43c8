Imports System.Drawing.Text
Imports System.IO
Imports System.Net
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Permissions

Partial Public Class ClassProg
    Private flag_Update_inProgress As Boolean


#Region "programmspezifische Funktionen"
    ''' <summary>
    ''' Opens a scanned document with the program registered for its file type.
    ''' </summary>
    Public Sub ScanDokument_anzeigen(Pfad_Scandokument As String)

        If Pfad_Scandokument <> "" Or Pfad_Scandokument <> Nothing Then

            ' A bare file name without a backslash is taken as relative to PfadScans, and a value
            ' containing a backslash is used as a full path.
            If Not Pfad_Scandokument.Contains("\") Then Pfad_Scandokument = ProgVariablen.PfadScans & Pfad_Scandokument

            Dim strPath As String = Pfad_Scandokument

            Try
                '20200521
                Dim oInfo As New System.Diagnostics.ProcessStartInfo(strPath)
                ' The "open" verb lets the shell start the associated program. A missing file or
                ' missing association raises the exception reported below.
                oInfo.Verb = "open"
                System.Diagnostics.Process.Start(oInfo)


            Catch Fehler_Name As Exception
                MsgBox("Fehler! ScanDokument " & lf2 & Pfad_Scandokument & lf2 &
                   "nicht gefunden." & vbNewLine & Fehler_Name.Message,
                   MsgBoxStyle.Exclamation)
            End Try

        End If


    End Sub

    ''' <summary>
    ''' Shows one of two notices when the current user has no scan folder configured, and does
    ''' nothing otherwise.
    ''' </summary>
    Public Sub Scan_Info_anzeigen(Info_art As Integer)

        Dim PfadScanleer As Boolean

        '********************************************************************
        'Wenn der Pfad zum Scannverzeichnis des jeweiligen Nutzers nicht gesetz ist,
        'Eine Meldung anzeigen


        If byNutzer_im_Programm = 1 And Einstellungen.PfadScansNutzer1 = "" Then PfadScanleer = True

        ' Each user has an own scan-folder setting, and only the current user's setting is
        ' checked.
        If byNutzer_im_Programm = 2 And Einstellungen.PfadScansNutzer2 = "" Then PfadScanleer = True

        If PfadScanleer Then
            ' Info_art 0 adds a hint that a document can be picked in the next step; any other
            ' value shows only the general recommendation.
            If Info_art = 0 Then
                ' This overload also shows a Help button that opens topic "42" of the help file.
                MessageBox.Show("Es ist in den Programmeinstellungen noch kein spezielles Verzeichnis für gescannte Dokumente gesetzt worden." & lf2 &
                            "Im nächsten Schritt können Sie eine Dokument von Ihrem PC wählen." & lf2 &
                            "Es wird jedoch empfohlen ein Verzeichnis zu bilden, indem alle gescannten Dokumete zentral gespeichert werden" & vbLf &
                            "Informationen dazu in der ""Hilfe""",
                            strPI,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information,
                            MessageBoxDefaultButton.Button1,
                            0,
                            ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "42")
            Else
                MessageBox.Show("Es ist in den Programmeinstellungen noch kein spezielles Verzeichnis für gescannte Dokumente gesetzt worden." & lf2 &
                            "Es wird empfohlen ein Verzeichnis zu bilden/zu wählen," & vbLf &
                            "in dem alle gescannten Dokumete zentral gespeichert werden." & vbLf &
                            "Informationen dazu in der ""Hilfe""",
                            strPI,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information,
                            MessageBoxDefaultButton.Button1,
                            0,
                            ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "42")
            End If

        End If

        'End of Meldung anzeigen
        '********************************************************************

    End Sub

#End Region


#Region "DatenSichern"
    ''' <summary>
    ''' Scans drive letters A to Z and fills a different target depending on Ort. Ort 1 lists backup
    ''' folders found in drive roots, 2 labels the drive buttons of the end form, and 3 lists the
    ''' volumes in the main menu.
    ''' </summary>
    Public Sub Drive_setzen(Ort As Integer)
        Dim i As Integer
        Dim Drives_gefunden As String = ""
        Dim DriveName As String = ""

        ' Reset first, so it ends True only if this scan lists at least one backup folder; only
        ' Ort 1 sets it.
        flag_Datensicherung_vorhanden = False

        ' 65 to 90 are the character codes of "A" to "Z".
        For DriveNr As Integer = 65 To 90
            Drives_gefunden = ChrW(DriveNr) & ":\"
            ' Letters without a usable drive throw, and the empty Catch simply moves on to the
            ' next letter.
            Try
                Dim DriveInfo As New DriveInfo(Drives_gefunden)
                Dim dirInfo As New DirectoryInfo(Drives_gefunden)
                ' Root folders are read before IsReady is checked, so an unready drive already
                ' fails here and is skipped by the Catch.
                Dim SubFolder As DirectoryInfo() = dirInfo.GetDirectories()

                If DriveInfo.IsReady Then

                    Select Case Ort
                        Case 1

                            For Each SubFolder1 As DirectoryInfo In SubFolder

                                DriveName = Drives_gefunden & "(" & DriveInfo.VolumeLabel & ") - " & SubFolder1.Name

                                ' A root folder is listed when the combined text contains
                                ' strNameSicherung and does not contain the path of the regular
                                ' backup folder.
                                If InStrRev(DriveName, strNameSicherung) <> 0 And Not InStrRev(DriveName, Einstellungen.PfadSicherungen) <> 0 Then
                                    frm_Hauptmenü.DaGr_Backup_PC.Rows.Add(SubFolder1.LastWriteTime, DriveName)
                                    flag_Datensicherung_vorhanden = True
                                End If

                            Next

                        Case 2

                            DriveName = Drives_gefunden & "(" & DriveInfo.VolumeLabel & ")"
                            ' i counts only drives that got this far, so buttons are filled from
                            ' index 0 without gaps. Removable drives are shown green.
                            With frm_Ende.btnArray_Geräte(i)
                                .Text = DriveName
                                If DriveInfo.DriveType = IO.DriveType.Removable Then
                                    .BackColor = Color.Green
                                End If
                                .Visible = True
                            End With
                            i += 1

                        Case 3
                            DriveName = Drives_gefunden & "(" & DriveInfo.VolumeLabel & ")"

                            With frm_Hauptmenü.lst_Volumes
                                .Items.Add(DriveName)
                                ' The list grows by 20 pixels per entry, so all volumes stay
                                ' visible.
                                .Height += 20
                            End With
                    End Select
                End If

            Catch ex As Exception

            End Try
        Next DriveNr


    End Sub


#End Region

#Region "Check Internetverbindung und laden von Webseite"
    ''' <summary>
    ''' Starts ProgramFile with DocumentFile as its single argument and reports whether the start
    ''' worked.
    ''' </summary>
    Public Function OpenDocument(ProgramFile As String, DocumentFile As String) As Boolean
        'ProgramFile                        - File to open. It could be a path or only a name if it's in the %PATH% 
        'DocumentFile                       - Document to open with ProgramFile
        'Return                             - TRUE if success, FALSE on error

        Try
            '20200317
            Dim oInfo As New System.Diagnostics.ProcessStartInfo(ProgramFile)
            ' Quotes the document path, so a name containing spaces reaches the program as one
            ' argument.
            oInfo.Arguments = """" & DocumentFile & """"

            oInfo.Verb = "open"

            System.Diagnostics.Process.Start(oInfo)
            Return True
        Catch Ex As Exception
            ' Any start failure, such as an unknown program, returns False instead of throwing.
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Makes sure form file Fo exists in Verzeichnis and downloads it when missing. Callers check
    ''' flag_Formular_Vorhanden afterwards.
    ''' </summary>
    Public Sub CheckFormular_vorhanden(Verzeichnis As String, Fo As String)

        ' Set first, and it only turns False when the file is missing and cannot be obtained.
        flag_Formular_Vorhanden = True

        If Not File.Exists(Verzeichnis & Fo) Then
            ' flag_Internet_ok comes from an earlier funcInternetStringladen call. When it is
            ' False, no download is attempted.
            If Not flag_Internet_ok Then
                MsgBox("Das benötigte Formular " & vbLf & vbLf & Fo & vbLf & vbLf &
                       " ist noch nicht vorhanden." & vbLf & vbLf &
                       "Dies soll nun von der Website:" & vbLf & vbLf &
                       """www.formulardienst.example""" & " heruntergeladen werden." & lf2 &
                       "Ihr PC hat jedoch keine Verbindung zur Website." & lf2 &
                       "Die Funktion muss abgebrochen werden." & vbLf & "Prüfen Sie Ihre Internetverbeindung", MsgBoxStyle.Critical, strPI)

                flag_Formular_Vorhanden = False

            Else
                MsgBox("Das benötigte Formular " & vbLf & vbLf & Fo & vbLf & vbLf & " ist noch nicht vorhanden." & vbLf & vbLf &
                       "Dies wird nun von der Website:" & vbLf & vbLf &
                       """www.formulardienst.example""" & " heruntergeladen." & lf2 &
                       "Nach dem Klick auf ""OK"" dauert´s ein wenig....", MsgBoxStyle.Information, strPI)

                ' The file is fetched from the Formulare subfolder of the program website under
                ' the same name.
                If Not funcDownloadFile(ProgVariablen.WebSiteBeihilfe & "/Formulare/" & Fo, Verzeichnis & Fo) Then
                    Beep()
                    MessageBox.Show("Das benötigte Formular kann auf dem Server nicht gefunden werden." & lf2 &
                                    "Bitte rufen Sie 01234 56 789 00 an," & vbLf &
                                    "damit das Problem so schnell wie möglich behoben wird." & lf2 & "Danke.", "Fehler",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

                    ' Removes any partial file a failed download may have left, so the next call
                    ' tries again instead of finding a broken file.
                    If File.Exists(Verzeichnis & Fo) Then File.Delete(Verzeichnis & Fo)
                    flag_Formular_Vorhanden = False
                    Exit Sub
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Downloads sURL to file Ziel and returns True on success or False on any exception.
    ''' </summary>
    Public Function funcDownloadFile(sURL As String, Ziel As String) As Boolean

        Dim wc As New WebClient

        Try
            wc.DownloadFile(sURL, Ziel)
            ' Assigning to the function name sets the return value that the Return below passes
            ' back.
            funcDownloadFile = True
        Catch ex As Exception
            funcDownloadFile = False
        Finally
            ' Disposes the client on both paths.
            wc.Dispose()
        End Try

        Return funcDownloadFile

    End Function


#End Region


#Region "Versicherungsdaten einlesen/speichern"

    ''' <summary>
    ''' Writes Kontodaten to Kontodaten.dat with BinaryFormatter; Kontodaten_einlesen reads it back.
    ''' </summary>
    Public Sub Kontodaten_speichern()
        Dim aFile As String = ProgVariablen.PfadDaten & "Kontodaten.dat"

        ' FileMode.Create replaces an existing file. The stream is opened before the Try, so an
        ' error while opening reaches the caller.
        Dim inFile As New FileStream(aFile, FileMode.Create, FileAccess.Write)
        Dim formatter = New BinaryFormatter

        Try
            formatter.Serialize(inFile, Kontodaten)
        Catch ex As Exception
            Beep()
            MsgBox("unbekannterFehler beim Speichern Kontodaten", MsgBoxStyle.Critical, strPI)
        Finally
            ' Closing in Finally releases the file even when serialization fails.
            inFile.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Restores Kontodaten from Kontodaten.dat. Without the file, Kontodaten stays as it is.
    ''' </summary>
    Public Sub Kontodaten_einlesen()
        Dim aFile As String = ProgVariablen.PfadDaten & "Kontodaten.dat"

        '20200303
        If File.Exists(aFile) Then


            Dim outFile As New FileStream(aFile, FileMode.Open, FileAccess.Read)
            Dim formatter = New BinaryFormatter

            Try
                ' There is no Catch, so a damaged file or a different stored type throws to the
                ' caller; the Finally still closes the stream.
                Kontodaten = CType(formatter.Deserialize(outFile), _Kontodaten)
            Finally
                outFile.Close()
            End Try

        End If

    End Sub

#End Region
    ''' <summary>
    ''' Exchanges the caller's two variables through ByRef parameters and a temporary copy.
    ''' </summary>
    Public Function Swap(Of T)(ByRef A As T, ByRef B As T) As T
        Dim Temp As T = A
        A = B
        B = Temp
    End Function

    ''' <summary>
    ''' Takes the patient of invoice xds and sets the shared refund rates, eligibility, insurance
    ''' reference, child number and request name for that person. It also writes the patient group
    ''' back into the invoice.
    ''' </summary>
    Public Sub Einzel_Einstellung_Person_laden(xds As Integer)


        ' These are the defaults when the patient matches no case: Beihilfe-eligible, no child, no
        ' insurance reference and an empty name. The two rates are not reset and keep their
        ' previous values.
        flag_Beihilfe = True
        flag_Kind_gefunden = False
        by_PKV_bei = 0
        lfdNrKind = 0
        Name_für_Antrag = ""

        With Kundendaten
            ' Select Case takes the first matching case, so if two persons produce the same "Name,
            ' Vorname" text the earlier case wins. The patient group is 0 for the applicant, 1 for
            ' the spouse and 2 for a child.
            Select Case Rechnungen(xds).RePatient
                Case Is = "Antragsteller"
                    Prozentsatz_Beihilfe = .Antragsteller_Erst_Prozent_Beihilfe
                    Prozentsatz_Vers = .Antragsteller_Erst_Prozent_Vers
                    Rechnungen(xds).byPatientengruppe = 0
                    Name_für_Antrag = "Antragsteller"

                ' The literal "Ehegatte" gives the short request name, or "L" when the partner is
                ' marked as life partner.
                Case Is = "Ehegatte"
                    Prozentsatz_Beihilfe = .Ehegatte_Erst_Prozent_Beihilfe
                    Prozentsatz_Vers = .Ehegatte_Erst_Prozent_Vers
                    flag_Beihilfe = .Ehegatte_BH_Berechtigt
                    Rechnungen(xds).byPatientengruppe = 1
                    by_PKV_bei = .Ehegatte_PKV
                    If Not .Ehegatte_Lebenspartner Then
                        Name_für_Antrag = "Ehegatte"
                    Else
                        Name_für_Antrag = "L"
                    End If

                ' The spouse can also be stored under the "Name, Vorname" form.
                Case Is = Kundendaten.Ehegatte_Name & ", " & Kundendaten.Ehegatte_Vorname
                    Prozentsatz_Beihilfe = .Ehegatte_Erst_Prozent_Beihilfe
                    Prozentsatz_Vers = .Ehegatte_Erst_Prozent_Vers
                    flag_Beihilfe = .Ehegatte_BH_Berechtigt
                    Rechnungen(xds).byPatientengruppe = 1
                    by_PKV_bei = .Ehegatte_PKV
                    ' The request name is the first name alone when the surname equals the
                    ' applicant's, otherwise first name, line feed, surname. Example: a spouse
                    ' with a different surname gives "First" + line feed + "Surname".
                    If Kundendaten.Ehegatte_Name <> Kundendaten.Antragsteller_Name Then
                        Name_für_Antrag = Kundendaten.Ehegatte_Vorname & vbLf & Kundendaten.Ehegatte_Name
                    Else
                        Name_für_Antrag = Kundendaten.Ehegatte_Vorname
                    End If

                ' Children 1 to 6 follow the same pattern, and lfdNrKind records which child
                ' matched.
                Case Is = Kundendaten.Kind1_Nachname & ", " & Kundendaten.Kind1_Vorname
                    Prozentsatz_Beihilfe = .Kind1_Erst_Prozent_Beihilfe
                    Prozentsatz_Vers = .Kind1_Erst_Prozent_Vers
                    flag_Beihilfe = .Kind1_BH_Berechtigt
                    Rechnungen(xds).byPatientengruppe = 2
                    by_PKV_bei = .Kind1_PKV
                    lfdNrKind = 1
                    If Kundendaten.Kind1_Nachname <> Kundendaten.Antragsteller_Name Then
                        Name_für_Antrag = Kundendaten.Kind1_Vorname & vbLf & Kundendaten.Kind1_Nachname
                    Else
                        Name_für_Antrag = Kundendaten.Kind1_Vorname
                    End If

                Case Is = Kundendaten.Kind2_Nachname & ", " & Kundendaten.Kind2_Vorname
                    Prozentsatz_Beihilfe = .Kind2_Erst_Prozent_Beihilfe
                    Prozentsatz_Vers = .Kind2_Erst_Prozent_Vers
                    flag_Beihilfe = .Kind2_BH_Berechtigt
                    by_PKV_bei = .Kind2_PKV
                    Rechnungen(xds).byPatientengruppe = 2
                    lfdNrKind = 2
                    If Kundendaten.Kind2_Nachname <> Kundendaten.Antragsteller_Name Then
                        Name_für_Antrag = Kundendaten.Kind2_Vorname & vbLf & Kundendaten.Kind2_Nachname
                    Else
                        Name_für_Antrag = Kundendaten.Kind2_Vorname
                    End If

                Case Is = Kundendaten.Kind3_Nachname & ", " & Kundendaten.Kind3_Vorname
                    Prozentsatz_Beihilfe = .Kind3_Erst_Prozent_Beihilfe
                    Prozentsatz_Vers = .Kind3_Erst_Prozent_Vers
                    flag_Beihilfe = .Kind3_BH_Berechtigt
                    by_PKV_bei = .Kind3_PKV
                    Rechnungen(xds).byPatientengruppe = 2
                    lfdNrKind = 3
                    If Kundendaten.Kind3_Nachname <> Kundendaten.Antragsteller_Name Then
                        Name_für_Antrag = Kundendaten.Kind3_Vorname & vbLf & Kundendaten.Kind3_Nachname
                    Else
                        Name_für_Antrag = Kundendaten.Kind3_Vorname
                    End If
                Case Is = Kundendaten.Kind4_Nachname & ", " & Kundendaten.Kind4_Vorname
                    Prozentsatz_Beihilfe = .Kind4_Erst_Prozent_Beihilfe
                    Prozentsatz_Vers = .Kind4_Erst_Prozent_Vers
                    flag_Beihilfe = .Kind4_BH_Berechtigt
                    by_PKV_bei = .Kind4_PKV
                    Rechnungen(xds).byPatientengruppe = 2
                    lfdNrKind = 4
                    If Kundendaten.Kind4_Nachname <> Kundendaten.Antragsteller_Name Then
                        Name_für_Antrag = Kundendaten.Kind4_Vorname & vbLf & Kundendaten.Kind4_Nachname
                    Else
                        Name_für_Antrag = Kundendaten.Kind4_Vorname
                    End If

                Case Is = Kundendaten.Kind5_Nachname & ", " & Kundendaten.Kind5_Vorname
                    Prozentsatz_Beihilfe = .Kind5_Erst_Prozent_Beihilfe
                    Prozentsatz_Vers = .Kind5_Erst_Prozent_Vers
                    flag_Beihilfe = .Kind5_BH_Berechtigt
                    by_PKV_bei = .Kind5_PKV
                    Rechnungen(xds).byPatientengruppe = 2
                    lfdNrKind = 5
                    If Kundendaten.Kind5_Nachname <> Kundendaten.Antragsteller_Name Then
                        Name_für_Antrag = Kundendaten.Kind5_Vorname & vbLf & Kundendaten.Kind5_Nachname
                    Else
                        Name_für_Antrag = Kundendaten.Kind5_Vorname
                    End If

                Case Is = Kundendaten.Kind6_Nachname & ", " & Kundendaten.Kind6_Vorname
                    Prozentsatz_Beihilfe = .Kind6_Erst_Prozent_Beihilfe
                    Prozentsatz_Vers = .Kind6_Erst_Prozent_Vers
                    flag_Beihilfe = .Kind6_BH_Berechtigt
                    by_PKV_bei = .Kind6_PKV
                    Rechnungen(xds).byPatientengruppe = 2
                    lfdNrKind = 6
                    If Kundendaten.Kind6_Nachname <> Kundendaten.Antragsteller_Name Then
                        Name_für_Antrag = Kundendaten.Kind6_Vorname & vbLf & Kundendaten.Kind6_Nachname
                    Else
                        Name_für_Antrag = Kundendaten.Kind6_Vorname
                    End If

            End Select

        End With

        ' For byPKVfür from 1 to 6, the patient is compared with "VN_Name, VN_Vorname", and a
        ' match sets flag_Kind_gefunden. Other values leave it False.
        Select Case byPKVfür
            Case 1 To 6
                If Rechnungen(xds).RePatient = VN_Name & ", " & VN_Vorname Then flag_Kind_gefunden = True
                Exit Select
        End Select

    End Sub
    ''' <summary>
    ''' Starts from the demo state on every call, then applies order, licence and user in turn.
    ''' Later steps overwrite the status text of earlier ones.
    ''' </summary>
    Public Sub Programmstatus_setzen()


        With frm_Hauptmenü

            ' Re-enabling first unlocks fields that an earlier call locked, in case the state has
            ' changed since then.
            .tb_Antragsteller_Nachname.Enabled = True
            .tb_Antragsteller_Vorname.Enabled = True
            .dtp_Antragsteller_Geburtstag.Enabled = True

            .ToolStripStatusVersion.Text = "Demoversion " & strVersion



            frm_Freischaltung.btn_Bestellung.Visible = True


            ' A printed order that is not yet unlocked changes the status text and hides the order
            ' button.
            If Einstellungen.BestellungGedruckt Then
                .ToolStripStatusVersion.Text = "Demoversion " & strVersion & "  (Bestellung abgeschlossen, warten auf Freischaltung)"
                frm_Freischaltung.btn_Bestellung.Visible = False
            End If

            ' The full version overrides the text, and a non-empty Name_JL switches it to the
            ' licence-year form.
            If Flag_Vollversion = True Then

                .ToolStripStatusVersion.Text = "Vollversion " & strVersion & "  unbegrenzt"

                If ProgVariablen.Name_JL <> "" Then
                    .ToolStripStatusVersion.Text = "Vollversion " & strVersion & " für " & strLizenzJahr
                End If
            End If

            ' With a full version or a printed order, the applicant's name and birth date are
            ' locked for user 1 only. Otherwise strNutzer falls back to Nutzer_Name1.
            If Flag_Vollversion Or Einstellungen.BestellungGedruckt Then

                If byNutzer_im_Programm = 1 Then
                    .tb_Antragsteller_Nachname.Enabled = False
                    .tb_Antragsteller_Vorname.Enabled = False
                    .dtp_Antragsteller_Geburtstag.Enabled = False
                End If
            Else

                strNutzer = Einstellungen.Nutzer_Name1
            End If

        End With


    End Sub

    ''' <summary>
    ''' Two confirmations, both defaulting to No, must be answered Yes before anything is deleted.
    ''' </summary>
    Public Sub Lizenzlöschen()

        If MsgBox("Wollen Sie wirklich Ihre Lizenz löschen?" & vbLf & vbLf &
                  "Führen Sie diese Funktion nur auf Anweisung der Firma durch." & vbLf & vbLf &
                  "Sie sollten diese Funktion nur durchführen," & vbLf &
                  "wenn das Programm gerade gestartet wurde und" & vbLf &
                  "noch keine Daten verändert wurden." & vbLf & vbLf &
                  "Das Programm wird nach der Lizenzlöschung hart beendet," & vbLf &
                  "ohne Daten zu speichern.", vbQuestion + vbYesNo + vbDefaultButton2, "Lizenz löschen") = MsgBoxResult.No Then Exit Sub

        If MsgBox("Wollen Sie wirklich Ihre Lizenz löschen?" & vbLf & vbLf &
                  "Ihr Programm wird zu einer Demo-Version zurückgestuft." & vbLf & vbLf &
                  "Bitte bestätigen Sie die Löschung noch mal.", vbQuestion + vbYesNo + vbDefaultButton2, "Lizenz löschen") = MsgBoxResult.No Then Exit Sub


        ' Deletes the licence file in the general data folder if it is present.
        If File.Exists(ProgVariablen.PfadDaten_allgemein & ProgVariablen.Lizenz & ".dat") Then File.Delete(ProgVariablen.PfadDaten_allgemein & ProgVariablen.Lizenz & ".dat")


        Flag_Vollversion = False
        Einstellungen.BestellungGedruckt = False

        MsgBox("Lizenz gelöscht. Programm wird beendet.")
        ' User 1 is stored as the start user before the settings are saved.
        Einstellungen.byNutzer = 1
        ' Only the settings are saved. End then terminates the process at once without saving any
        ' other data.
        Einstellungen_speichern()

        End

    End Sub
    ''' <summary>
    ''' Writes DatenVersicherung with BinaryFormatter, and DatenVersicherung_einlesen reads it back
    ''' despite the .txt name.
    ''' </summary>
    Public Sub DatenVersicherung_speichern()
        Dim inFile As FileStream
        Dim formatter As BinaryFormatter

        ' Create replaces the existing file. Errors while opening reach the caller, and
        ' serialization errors also propagate after the Finally closes the stream.
        inFile = New FileStream(ProgVariablen.PfadDaten & "DatenVersicherung.txt", FileMode.Create, FileAccess.Write)
        formatter = New BinaryFormatter
        Try
            formatter.Serialize(inFile, DatenVersicherung)
        Finally
            inFile.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Filters a typed key: it returns the key unchanged if it is allowed for Art, else Nothing.
    ''' Backspace and Enter (Chr(13)) are allowed for every listed Art.
    ''' </summary>
    Public Function funcCheckEingabeKey(Key As String, Art As String) As String

        Dim TEMP As String = Key
        Select Case Art
            Case "Euro"
                ' "Euro" also admits the comma as decimal separator, e.g. "," passes and "."
                ' yields Nothing.
                If InStr(",0123456789" & vbBack & Chr(13), Key) = 0 Then TEMP = Nothing
            Case "Zahlen0-9"
                If InStr("0123456789" & vbBack & Chr(13), Key) = 0 Then TEMP = Nothing
            Case "Zahlen1-9"
                ' "Zahlen1-9" rejects 0. Any Art not listed returns the key unchanged.
                If InStr("123456789" & vbBack & Chr(13), Key) = 0 Then TEMP = Nothing
        End Select
        Return TEMP
    End Function
    ''' <summary>
    ''' Copies every file of sSrcPath into sDestPath and, if bSubFolder is set, recurses into the
    ''' subfolders.
    ''' </summary>
    Public Sub CopyFolder(sSrcPath As String, sDestPath As String, Optional bSubFolder As Boolean = True, Optional bOverWrite As Boolean = True)

        ''Check Directory
        If Directory.Exists(sDestPath) = False Then
            Try
                ' If the destination cannot be created, End terminates the program after the
                ' message.
                Directory.CreateDirectory(sDestPath)
            Catch
                MsgBox("Das Gerät zur Sicherung ist nicht bereit.")
                End
            End Try
        End If

        'Copy Files
        For Each sFileName As String In Directory.GetFiles(sSrcPath)

            Dim sFile As String = Path.GetFileName(sFileName) 'Get File name

            ' With bOverWrite False, only files missing in the destination are copied. With True,
            ' every file is copied and replaced.
            If bOverWrite Or File.Exists(sDestPath & "\" & sFile) = False Then
                File.Copy(sFileName, sDestPath & "\" & sFile, True)
            End If
        Next


        'Copy all folder in the directory root (Calling again)
        If bSubFolder Then
            For Each sSrcFolder As String In Directory.GetDirectories(sSrcPath)


                ' Skips the destination itself when it lies inside the source, so the copy does
                ' not recurse into its own output.
                If sSrcFolder <> sDestPath Then 'Ignore destination path if it's subfolder to source path
                    Dim sFolder As String = Path.GetFileName(sSrcFolder) 'Get Folder Name
                    ' Deeper subfolders are always included, and bOverWrite is passed on.
                    Call CopyFolder(sSrcFolder, sDestPath & "\" & sFolder, True, bOverWrite)
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Refills the insurer combo box from Versicherungen.txt, one name per line. If the file is
    ''' missing, the current items stay.
    ''' </summary>
    Public Sub CBOs_Füllen()

        With frm_Hauptmenü
            If File.Exists(ProgVariablen.PfadDaten_allgemein & "Versicherungen.txt") Then

                .cbo_Versicherung.Items.Clear()
                Dim readerVer As StreamReader = Nothing
                Try
                    readerVer = My.Computer.FileSystem.OpenTextFileReader(ProgVariablen.PfadDaten_allgemein & "Versicherungen.txt", System.Text.Encoding.Default)

                    Do While Not readerVer.EndOfStream
                        Dim strV As String = readerVer.ReadLine()
                        ' Empty lines are skipped.
                        If strV <> "" Then .cbo_Versicherung.Items.Add(strV)
                    Loop

                    readerVer.Close()

                Catch ex As Exception
                    Beep()
                    ' Shows the message together with the stack trace, and the Finally closes the
                    ' reader.
                    MsgBox(ex.Message.ToString & vbNewLine & vbNewLine & "Source: " & ex.StackTrace.ToString, MsgBoxStyle.Critical, "Fehler in Versicherungen einlesen...")
                Finally
                    If readerVer IsNot Nothing Then readerVer.Close()
                End Try


            End If

        End With

    End Sub

    ''' <summary>
    ''' Downloads sURL &amp; strFile as text and records in flag_Internet_ok whether that worked. It
    ''' returns "" on failure or when strFile is empty.
    ''' </summary>
    Public Function funcInternetStringladen(sURL As String, strFile As String) As String

        Dim DownloadedTextstring As String = ""

        ' With an empty strFile nothing is requested, and flag_Internet_ok keeps its previous
        ' value.
        If strFile <> "" Then

            'Sichern, dass TLS 12-Verbindungen akzeptiert werden
            Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls11 Or Net.SecurityProtocolType.Tls12 Or 3072

            Dim wc As New WebClient

            Try

                ' The URL is plain concatenation, so sURL must already end with its separator.
                DownloadedTextstring = wc.DownloadString(sURL & strFile)
                flag_Internet_ok = True

            Catch ex As Exception
                ' Any exception counts as no connection, which makes CheckFormular_vorhanden skip
                ' downloads.
                flag_Internet_ok = False
            Finally
                wc.Dispose()
            End Try

        End If

        Return DownloadedTextstring

    End Function
End Class
