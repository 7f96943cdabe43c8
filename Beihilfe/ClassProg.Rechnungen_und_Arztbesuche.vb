Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class ClassProg

#Region "Rechnungen einlesen/speichern"

    ''' <summary>
    ''' Alle Rechnungen 0 bis maxAlleRechnungen, je Feld eine Zeile und "*" nach jedem Datensatz.
    ''' Die Indexe bleiben erhalten, weil Kosten und Besuche auf sie zeigen.
    ''' </summary>
    Public Sub Rechnungen_speichern()
        ' Starts as Nothing so the Catch block can tell whether the file was opened before it
        ' tries to close it.
        Dim fileOUT As StreamWriter = Nothing
        Try
            ' Overwrites the file (append = False) and writes in the system's default ANSI code
            ' page. Rechnungen_einlesen_9 reads with the same encoding, so both must change
            ' together.
            fileOUT = My.Computer.FileSystem.OpenTextFileWriter(ProgVariablen.PfadDaten & "Rechnungen.txt", False, System.Text.Encoding.Default)
            ' Writes slots 0 through maxAlleRechnungen in order, so a record's position in the
            ' file becomes its index on reload. With maxAlleRechnungen = -1 the loop never runs
            ' and the file ends up empty.
            For i As Integer = 0 To maxAlleRechnungen
                With Rechnungen(i)
                    ' Each record is 35 value lines followed by a "*" line, 36 lines in all. The
                    ' order here must match the reads in Rechnungen_einlesen_9 line for line,
                    ' because inserting or moving one field shifts every later value. Dates use
                    ' the current culture's short format and are parsed back with CDate, so an
                    ' unset date is written as the default date and read back as that date.
                    fileOUT.WriteLine(.dtReDatum.ToShortDateString)
                    fileOUT.WriteLine(.dtReBezahltam.ToShortDateString)
                    fileOUT.WriteLine(.dtBeihilfe_beantragt_am.ToShortDateString)
                    fileOUT.WriteLine(.dtVers_beantragt_am.ToShortDateString)
                    fileOUT.WriteLine(.dtRefälligam.ToShortDateString)
                    fileOUT.WriteLine(.ReNummer)
                    fileOUT.WriteLine(.ReGeber)
                    fileOUT.WriteLine(.RePatient)
                    fileOUT.WriteLine(.ReTypBeihilfe)
                    fileOUT.WriteLine(.ReTypVers)
                    fileOUT.WriteLine(.ReScanLink)
                    fileOUT.WriteLine(.ReBemerkung)
                    fileOUT.WriteLine(.RePatNr)
                    fileOUT.WriteLine(.ID_Nr_Beihilfe)
                    fileOUT.WriteLine(.ID_Nr_Vers)
                    ' Amounts are written in the current culture's number format and read back
                    ' with CDbl under the same culture.
                    fileOUT.WriteLine(.dblReSumme)
                    fileOUT.WriteLine(.dblBeihilfe_erst_Summe)
                    fileOUT.WriteLine(.dblBeihilfe_erstattungsfähig)
                    fileOUT.WriteLine(.dblBeihilfe_Selbstbehalt)
                    fileOUT.WriteLine(.dblVers_erst_Summe)
                    fileOUT.WriteLine(.dblDifferenz_Summe)
                    fileOUT.WriteLine(.dblErstattung_von_anderer_Seite)
                    fileOUT.WriteLine(.byPatientengruppe)
                    fileOUT.WriteLine(.flag_Beihilfe_einreichen)
                    fileOUT.WriteLine(.flag_Beihilfe_nichterstattungsfähig)
                    fileOUT.WriteLine(.flag_Vers_einreichen)
                    fileOUT.WriteLine(.flag_Vers_nichterstattungsfähig)
                    fileOUT.WriteLine(.flag_Archiv)
                    fileOUT.WriteLine(.flag_Marker)
                    fileOUT.WriteLine(.flag_Zuzahlungsbefreit)
                    fileOUT.WriteLine(.flag_inKosten)
                    fileOUT.WriteLine(.flag_Beihilfe_direkt_eingegeben)
                    fileOUT.WriteLine(.intProzentBeihilfe)
                    fileOUT.WriteLine(.intProzentVers)
                    fileOUT.WriteLine(.ReJahr)
                    fileOUT.WriteLine("*")
                End With
            Next
            ' Closing flushes the buffered writer, so the last records actually reach the file.
            fileOUT.Close()
        Catch ex As Exception
            ' On any write error the partly written file is closed and left as it is; the user
            ' only sees the message.
            If fileOUT IsNot Nothing Then fileOUT.Close()
            Beep()
            MsgBox("Es gibt ein Problem beim Speichern der Rechnungen" & lf2 & ex.Message, MsgBoxStyle.Critical, strPI)
        End Try
        ' Marks the invoice file as layout 9. It sits after the Try block, so it is assigned in
        ' every case.
        Einstellungen.byVersionDateiRechnungen = 9

        ' Die Terminüberwachung (Beihilfe-Info.exe) liest die fälligen Rechnungen des Nutzers.
        If (byNutzer_im_Programm = 1 And Einstellungen.flag_Rechnungen_Info1) Or (byNutzer_im_Programm = 2 And Einstellungen.flag_Rechnungen_Info2) Then
            ' Refreshes the deadline export after each full save, so it holds the same records as
            ' Rechnungen.txt.
            Rechnungen_Terminüberwachung_speichern()
        End If
    End Sub

    ''' <summary>
    ''' Writes a reduced copy of every invoice for the current user. It starts with one header line
    ''' holding the user name, then eight lines per record (index, invoice date, due date, sum,
    ''' number, issuer, patient, done flag) with no separator.
    ''' </summary>
    Private Sub Rechnungen_Terminüberwachung_speichern()
        Dim fileOUT As StreamWriter = Nothing
        Try
            ' The file name carries the user number, e.g. user 2 writes
            ' Rechnungen_Terminüberwachung2.txt. Both users' exports therefore sit side by side in
            ' the shared data folder that Datensicherunganlegen zips.
            fileOUT = My.Computer.FileSystem.OpenTextFileWriter(ProgVariablen.PfadFirma & "Beihilfe\Daten\Rechnungen_Terminüberwachung" & byNutzer_im_Programm & ".txt", False, System.Text.Encoding.Default)
            fileOUT.WriteLine(strNutzer)
            For i As Integer = 0 To maxAlleRechnungen
                With Rechnungen(i)
                    ' The slot index is written so each exported entry can be matched back to its
                    ' place in Rechnungen.
                    fileOUT.WriteLine(i)
                    fileOUT.WriteLine(.dtReDatum.ToShortDateString)
                    fileOUT.WriteLine(.dtRefälligam.ToShortDateString)
                    fileOUT.WriteLine(.dblReSumme)
                    fileOUT.WriteLine(.ReNummer)
                    fileOUT.WriteLine(.ReGeber)
                    fileOUT.WriteLine(.RePatient)
                    ' Bezahlte Rechnungen sind nicht mehr zu überwachen.
                    fileOUT.WriteLine(.flag_Archiv Or .dtReBezahltam <> Nothing)
                End With
            Next
            fileOUT.Close()
        Catch ex As Exception
            ' Failures here are signalled by a beep only, with no message.
            If fileOUT IsNot Nothing Then fileOUT.Close()
            Beep()
        End Try
    End Sub

    ''' <summary>
    ''' Liest die Rechnungen im aktuellen Aufbau (Version 9). Der Index jeder Rechnung ist ihre
    ''' Position in der Datei.
    ''' </summary>
    Sub Rechnungen_einlesen_9()
        Dim Pfad As String = ProgVariablen.PfadDaten & "Rechnungen.txt"
        Dim id As Integer = 0
        ' A missing file counts as an empty list. Setting maxAlleRechnungen = -1 makes every
        ' 0-to-max loop over the invoices run zero times.
        If Not File.Exists(Pfad) Then
            maxAlleRechnungen = -1
            Exit Sub
        End If
        ' The reader is opened before the Try, so an error while opening reaches the caller
        ' instead of the data-error message.
        Dim STR_Reader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(Pfad, System.Text.Encoding.Default)
        Try
            ' Each pass consumes exactly 36 lines in the order Rechnungen_speichern writes them. A
            ' value that CDate, CDbl, CByte, CBool or CInt cannot convert jumps straight to the
            ' Catch.
            While Not STR_Reader.EndOfStream
                With Rechnungen(id)
                    .dtReDatum = CDate(STR_Reader.ReadLine())
                    .dtReBezahltam = CDate(STR_Reader.ReadLine())
                    .dtBeihilfe_beantragt_am = CDate(STR_Reader.ReadLine())
                    .dtVers_beantragt_am = CDate(STR_Reader.ReadLine())
                    .dtRefälligam = CDate(STR_Reader.ReadLine())
                    .ReNummer = STR_Reader.ReadLine()
                    .ReGeber = STR_Reader.ReadLine()
                    .RePatient = STR_Reader.ReadLine()
                    .ReTypBeihilfe = STR_Reader.ReadLine()
                    .ReTypVers = STR_Reader.ReadLine()
                    .ReScanLink = STR_Reader.ReadLine()
                    .ReBemerkung = STR_Reader.ReadLine()
                    .RePatNr = STR_Reader.ReadLine()
                    .ID_Nr_Beihilfe = STR_Reader.ReadLine()
                    .ID_Nr_Vers = STR_Reader.ReadLine()
                    .dblReSumme = CDbl(STR_Reader.ReadLine())
                    .dblBeihilfe_erst_Summe = CDbl(STR_Reader.ReadLine())
                    .dblBeihilfe_erstattungsfähig = CDbl(STR_Reader.ReadLine())
                    .dblBeihilfe_Selbstbehalt = CDbl(STR_Reader.ReadLine())
                    .dblVers_erst_Summe = CDbl(STR_Reader.ReadLine())
                    .dblDifferenz_Summe = CDbl(STR_Reader.ReadLine())
                    .dblErstattung_von_anderer_Seite = CDbl(STR_Reader.ReadLine())
                    .byPatientengruppe = CByte(STR_Reader.ReadLine())
                    .flag_Beihilfe_einreichen = CBool(STR_Reader.ReadLine())
                    .flag_Beihilfe_nichterstattungsfähig = CBool(STR_Reader.ReadLine())
                    .flag_Vers_einreichen = CBool(STR_Reader.ReadLine())
                    .flag_Vers_nichterstattungsfähig = CBool(STR_Reader.ReadLine())
                    .flag_Archiv = CBool(STR_Reader.ReadLine())
                    .flag_Marker = CBool(STR_Reader.ReadLine())
                    .flag_Zuzahlungsbefreit = CBool(STR_Reader.ReadLine())
                    .flag_inKosten = CBool(STR_Reader.ReadLine())
                    .flag_Beihilfe_direkt_eingegeben = CBool(STR_Reader.ReadLine())
                    .intProzentBeihilfe = CInt(STR_Reader.ReadLine())
                    .intProzentVers = CInt(STR_Reader.ReadLine())
                    .ReJahr = CInt(STR_Reader.ReadLine())
                    ' Stores the slot index in the record itself, so the record carries its own
                    ' position.
                    .intDSNr = id
                    ' The separator line is read but not checked. A shifted line count is only
                    ' noticed when a later conversion fails.
                    STR_Reader.ReadLine() ' "*"
                End With
                ' id only advances after a complete record, so it counts fully read records.
                id += 1
            End While
        Catch ex As Exception
            ' flag_Datenfehler makes ProgramEnde_zippen return before it creates its closing
            ' backup or deletes old ones.
            flag_Datenfehler = True
            Beep()
            MsgBox("Es wurde ein Datenfehler festgestellt bei den Rechnungen." & lf2 &
                   "Eventuell hilft eine Datenrestauration.", MsgBoxStyle.Exclamation, "Datenfehler")
        Finally
            STR_Reader.Close()
            ' Runs after success and failure alike, so records read before an error are kept and
            ' counted. Example: a bad value in the third record leaves id = 2, so
            ' maxAlleRechnungen = 1 and the half-filled slot 2 lies outside the used range.
            maxAlleRechnungen = id - 1
        End Try
    End Sub

    ' Die älteren Dateiaufbauten 0 bis 8 sind in diesem Programmstand nicht mehr beschrieben;
    ' ihre Dateien werden im aktuellen Aufbau gelesen und dann neu gespeichert.
    Sub Rechnungen_einlesen_0()
        Rechnungen_einlesen_9()
    End Sub
    Sub Rechnungen_einlesen_1()
        Rechnungen_einlesen_9()
    End Sub
    Sub Rechnungen_einlesen_2()
        Rechnungen_einlesen_9()
    End Sub
    Sub Rechnungen_einlesen_3()
        Rechnungen_einlesen_9()
    End Sub
    Sub Rechnungen_einlesen_4()
        Rechnungen_einlesen_9()
    End Sub
    Sub Rechnungen_einlesen_5()
        Rechnungen_einlesen_9()
    End Sub
    Sub Rechnungen_einlesen_6()
        Rechnungen_einlesen_9()
    End Sub
    Sub Rechnungen_einlesen_7()
        Rechnungen_einlesen_9()
    End Sub
    Sub Rechnungen_einlesen_8()
        Rechnungen_einlesen_9()
    End Sub

#End Region

#Region "Arztbesuche einlesen/speichern"

    ''' <summary>
    ''' Gelöschte Besuche behalten ihren Platz mit leerem Datum, weil Kosten auf sie zeigen.
    ''' </summary>
    Public Sub Besuche_speichern()
        Dim fileOUT As StreamWriter = Nothing
        Try
            ' Uses the same default encoding and overwrite mode as the invoice file, and
            ' Besuche_einlesen must read it the same way.
            fileOUT = My.Computer.FileSystem.OpenTextFileWriter(ProgVariablen.PfadDaten & "Arztbesuche.txt", False, System.Text.Encoding.Default)
            ' Every slot up to maxBesuche is written, deleted visits included, so the visit
            ' indexes that cost entries point to stay valid after a reload.
            For i As Integer = 0 To maxBesuche
                With Besuche(i)
                    ' Each visit is 18 value lines plus "*", 19 lines in all, and the order must
                    ' match Besuche_einlesen exactly. A deleted visit's empty date is written as
                    ' the default date's short form.
                    fileOUT.WriteLine(.Besuchsdatum.ToShortDateString)
                    fileOUT.WriteLine(.Termin)
                    fileOUT.WriteLine(.Besuchbei)
                    fileOUT.WriteLine(.BesuchPatient)
                    fileOUT.WriteLine(.Besuchsgrund)
                    fileOUT.WriteLine(.BesuchArbeit)
                    fileOUT.WriteLine(.BesuchMedikamente)
                    fileOUT.WriteLine(.BesuchBemerkung)
                    fileOUT.WriteLine(.BefundScan)
                    fileOUT.WriteLine(.Fachrichtung_Arzt)
                    fileOUT.WriteLine(.Besuch_DS_Adresse)
                    fileOUT.WriteLine(.dblFahrtkosten)
                    fileOUT.WriteLine(.byFahrtkosten)
                    fileOUT.WriteLine(.flag_Archiv)
                    fileOUT.WriteLine(.flag_Rechnung_erhalten)
                    fileOUT.WriteLine(.flag_Steuerrelevant)
                    fileOUT.WriteLine(.flag_abgerechnet_Beihilfe)
                    fileOUT.WriteLine(.flag_abgerechnet_Vers)
                    fileOUT.WriteLine("*")
                End With
            Next
            ' Closing flushes the writer, so the last visits reach the file.
            fileOUT.Close()
        Catch ex As Exception
            ' A failed write leaves the partly written file in place and shows the message.
            If fileOUT IsNot Nothing Then fileOUT.Close()
            Beep()
            MsgBox("Es gibt ein Problem beim Speichern der Arztbesuche" & lf2 & ex.Message, MsgBoxStyle.Critical, strPI)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds Besuche from Arztbesuche.txt; each visit's position in the file becomes its index.
    ''' maxBesuche ends as the last fully read slot.
    ''' </summary>
    Public Sub Besuche_einlesen()
        Dim Pfad As String = ProgVariablen.PfadDaten & "Arztbesuche.txt"
        Dim id As Integer = 0
        ' Without the file there are no visits, and maxBesuche = -1 makes loops over them run zero
        ' times.
        If Not File.Exists(Pfad) Then
            maxBesuche = -1
            Exit Sub
        End If
        ' Opened before the Try, so a failure to open reaches the caller rather than the
        ' data-error message.
        Dim STR_Reader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(Pfad, System.Text.Encoding.Default)
        Try
            ' Each pass consumes 19 lines, and the separator is read without being checked.
            While Not STR_Reader.EndOfStream
                With Besuche(id)
                    .Besuchsdatum = CDate(STR_Reader.ReadLine())
                    .Termin = STR_Reader.ReadLine()
                    .Besuchbei = STR_Reader.ReadLine()
                    .BesuchPatient = STR_Reader.ReadLine()
                    .Besuchsgrund = STR_Reader.ReadLine()
                    .BesuchArbeit = STR_Reader.ReadLine()
                    .BesuchMedikamente = STR_Reader.ReadLine()
                    .BesuchBemerkung = STR_Reader.ReadLine()
                    .BefundScan = STR_Reader.ReadLine()
                    .Fachrichtung_Arzt = STR_Reader.ReadLine()
                    .Besuch_DS_Adresse = STR_Reader.ReadLine()
                    .dblFahrtkosten = CDbl(STR_Reader.ReadLine())
                    .byFahrtkosten = CByte(STR_Reader.ReadLine())
                    .flag_Archiv = CBool(STR_Reader.ReadLine())
                    .flag_Rechnung_erhalten = CBool(STR_Reader.ReadLine())
                    .flag_Steuerrelevant = CBool(STR_Reader.ReadLine())
                    .flag_abgerechnet_Beihilfe = CBool(STR_Reader.ReadLine())
                    .flag_abgerechnet_Vers = CBool(STR_Reader.ReadLine())
                    STR_Reader.ReadLine() ' "*"
                End With
                id += 1
            End While
        Catch ex As Exception
            ' Sets the same flag as an invoice error, which stops the closing backup in
            ' ProgramEnde_zippen.
            flag_Datenfehler = True
            Beep()
            MsgBox("Es wurde ein Datenfehler festgestellt bei den Arztbesuchen." & lf2 &
                   "Eventuell hilft eine Datenrestauration.", MsgBoxStyle.Exclamation, "Datenfehler")
        Finally
            STR_Reader.Close()
            ' Example: if the fifth visit fails to parse, id = 4 and maxBesuche = 3, so visits 0
            ' to 3 stay usable.
            maxBesuche = id - 1
        End Try
    End Sub

#End Region

#Region "Versicherungsdaten und Medikamente einlesen"

    ''' <summary>
    ''' Restores DatenVersicherung from the file written by DatenVersicherung_speichern. Despite the
    ''' .txt extension the content is BinaryFormatter output.
    ''' </summary>
    Public Sub DatenVersicherung_einlesen()
        Dim aFile As String = ProgVariablen.PfadDaten & "DatenVersicherung.txt"

        ' Without the file, the current DatenVersicherung value is left untouched.
        If File.Exists(aFile) Then
            Dim outFile As New FileStream(aFile, FileMode.Open, FileAccess.Read)
            Dim formatter = New BinaryFormatter

            ' The stored object must be a DatenVersicherung1; anything else makes CType throw, and
            ' the exception reaches the caller.
            DatenVersicherung = CType(formatter.Deserialize(outFile), DatenVersicherung1)
            outFile.Close()
        End If

    End Sub

    ''' <summary>
    ''' Eine Datei vor Version 5 wird im alten Aufbau gelesen und neu gespeichert.
    ''' </summary>
    Public Sub Medikamente_einlesen()
        ' A file older than layout 5 is read in the old layout and immediately written back
        ' through Medikamente_speichern, so the data on disk is rewritten in the current layout.
        If Einstellungen.byVersionDateiMedikamente < 5 Then
            Medikamente_einlesen_4()
            Medikamente_speichern()
        Else
            Medikamente_einlesen_5()
        End If
    End Sub

#End Region

#Region "Datensicherung"

    ''' <summary>
    ''' Sichert die Daten beider Nutzer als Zip-Datei in das Sicherungsverzeichnis.
    ''' </summary>
    Public Sub Datensicherunganlegen(Zusatz As String)
        ' Any error, for example an unreachable backup drive, ends in a message instead of an
        ' exception.
        Try
            ' Creates the backup folder on first use.
            If Not Directory.Exists(Einstellungen.PfadSicherungen) Then Directory.CreateDirectory(Einstellungen.PfadSicherungen)
            ' Zips the whole shared data folder, which holds the files of both users. The archive
            ' name is strNameSicherung followed by Zusatz, so callers tell their backups apart
            ' through Zusatz.
            Zipper.zippen(ProgVariablen.PfadFirma & "Beihilfe\Daten\", Einstellungen.PfadSicherungen & strNameSicherung & Zusatz & ".zip")
        Catch ex As Exception
            Beep()
            MsgBox("Die Datensicherung konnte nicht angelegt werden." & lf2 & ex.Message, MsgBoxStyle.Exclamation, strPI)
        End Try
    End Sub

    ''' <summary>
    ''' Letzte Datensicherung beim Programmende. Es bleiben die neuesten
    ''' AnzahlVorgabeSicherung automatischen Sicherungen erhalten.
    ''' </summary>
    Public Sub ProgramEnde_zippen()
        ' flag_Ende is set first, even when the backup is skipped.
        flag_Ende = True
        ' After a load error, no backup is made and no old backup is deleted, so faulty data
        ' cannot push good backups out of the kept set.
        If flag_Datenfehler Then Exit Sub

        ' The suffix "_yyyy-MM-dd_HH-mm-ss" zero-pads every part and puts the year first, so these
        ' file names sort in time order.
        Datensicherunganlegen("_" & Format(Now, "yyyy-MM-dd_HH-mm-ss"))

        ' The ? wildcards only match backups named with this timestamp suffix, so backups made
        ' with other suffixes are never touched. Sorting the names descending puts the newest
        ' first.
        Dim Sicherungen = New DirectoryInfo(Einstellungen.PfadSicherungen).GetFiles(strNameSicherung & "_????-??-??_??-??-??.zip").OrderByDescending(Function(f) f.Name).ToList
        ' Deletes everything after the first AnzahlVorgabeSicherung entries. Example: with 3 to
        ' keep and 5 matching files, indexes 3 and 4 (the two oldest) are deleted. With 0 to keep,
        ' every match is deleted, including the backup just made.
        For i As Integer = Einstellungen.AnzahlVorgabeSicherung To Sicherungen.Count - 1
            Sicherungen(i).Delete()
        Next

        ' Optionally writes an extra password-protected copy of the data folder as
        ' Daten_Beihilfe.zip in the program folder.
        If Einstellungen.flag_verschlüsseln Then
            Dim Kennwort As String = InputBox("Kennwort für die verschlüsselte Datei" & lf & ProgVariablen.PfadBeihilfe & "Daten_Beihilfe.zip", strPI)
            ' An empty entry, which is also what InputBox returns on Cancel, skips the encrypted
            ' copy.
            If Kennwort <> "" Then Zipper.zippen(ProgVariablen.PfadFirma & "Beihilfe\Daten\", ProgVariablen.PfadBeihilfe & "Daten_Beihilfe.zip", Kennwort)
        End If
    End Sub

#End Region

#Region "Anträge"

    ''' <summary>
    ''' Summen der noch nicht archivierten Rechnungen, die noch einzureichen sind.
    ''' </summary>
    Public Sub mögliche_Einreichungen_prüfen()
        ' The totals cover every invoice from 0 to maxAlleRechnungen that is not archived.
        Dim dblBeihilfe, dblVers, dblErst_Beihilfe, dblErst_Vers, dblNicht_bezahlt As Double

        For i As Integer = 0 To maxAlleRechnungen
            With Rechnungen(i)
                If Not .flag_Archiv Then
                    ' An invoice can carry both submit flags. Its full invoice sum then counts
                    ' toward both the Beihilfe and the insurance total, while the expected refunds
                    ' come from separate fields.
                    If .flag_Beihilfe_einreichen Then
                        dblBeihilfe += .dblReSumme
                        dblErst_Beihilfe += .dblBeihilfe_erst_Summe
                    End If
                    If .flag_Vers_einreichen Then
                        dblVers += .dblReSumme
                        dblErst_Vers += .dblVers_erst_Summe
                    End If
                    ' An invoice counts as unpaid while its payment date still holds the default
                    ' value, regardless of the submit flags.
                    If .dtReBezahltam = Nothing Then dblNicht_bezahlt += .dblReSumme
                End If
            End With
        Next

        With frm_Hauptmenü
            ' "C" formats with the current culture's currency settings.
            .lbl_Beihilfe_möglich.Text = dblBeihilfe.ToString("C")
            .lbl_Vers_möglich.Text = dblVers.ToString("C")
            .lbl_Erstattung_möglich_Beihilfe.Text = dblErst_Beihilfe.ToString("C")
            .lbl_Erstattung_möglich_Vers.Text = dblErst_Vers.ToString("C")
            ' The combined expected refund is the sum of the two partial totals.
            .lbl_Erstattung_möglich.Text = (dblErst_Beihilfe + dblErst_Vers).ToString("C")
            .lbl_nicht_bezahlt.Text = dblNicht_bezahlt.ToString("C")
        End With
    End Sub

    ''' <summary>
    ''' Listet alle gespeicherten Anträge. Die Art ("Beihilfe", "Vers. (1.Kind)" ...) steht im
    ''' Dateinamen vor dem Datum.
    ''' </summary>
    Public Sub Grid_Anträge_füllen()
        ' Open sums and duration totals accumulate over all request files, and the two averages
        ' are computed once at the end.
        Dim dblBeihilfe_offen, dblVers_offen As Double
        Dim intTage_Beihilfe, intTage_Vers, intAnzahl_Beihilfe, intAnzahl_Vers As Integer

        With frm_Hauptmenü
            ' Rows are cleared first. Without the request folder the grid therefore stays empty,
            ' while the labels keep their previous texts.
            .DaGr_Anträge.Rows.Clear()
            If Not Directory.Exists(ProgVariablen.PfadEinreichungen) Then Exit Sub

            ' Each .txt file in the request folder is one request.
            For Each Datei As String In Directory.GetFiles(ProgVariablen.PfadEinreichungen, "*.txt")
                ' Antrag_einlesen fills the shared Antrag for this file, so it must run before the
                ' With block below reads Antrag.
                Antrag_einlesen(Datei)
                Dim strName As String = Path.GetFileNameWithoutExtension(Datei)
                ' The request type is the file name up to its last space, e.g. "Vers. (1.Kind) X"
                ' gives "Vers. (1.Kind)". A name without any space makes InStrRev return 0, and
                ' Left then throws for the length -1.
                Dim strbei As String = Left(strName, InStrRev(strName, " ") - 1)
                With Antrag
                    Dim strInfo As String = ""
                    ' A request without a receipt date is open, and its expected sum goes to the
                    ' Beihilfe or the insurance open total depending on flag_Beihilfe_eingereicht.
                    ' Settled requests instead add their duration to the matching average.
                    If .dtErhalten = Nothing Then
                        strInfo = "offen"
                        If .flag_Beihilfe_eingereicht Then dblBeihilfe_offen += .dblSumme_erwartet Else dblVers_offen += .dblSumme_erwartet
                    ElseIf .flag_Beihilfe_eingereicht Then
                        intTage_Beihilfe += .intDauer
                        intAnzahl_Beihilfe += 1
                    Else
                        intTage_Vers += .intDauer
                        intAnzahl_Vers += 1
                    End If
                    ' Open requests get Nothing in the received-date column so the cell stays
                    ' empty; the CType to Object gives both branches of If a common type. The
                    ' difference column is received minus expected, e.g. 80 received against 100
                    ' expected shows -20.
                    frm_Hauptmenü.DaGr_Anträge.Rows.Add(strInfo, .dtEingereicht, strbei, .dblSummebeantragt, .dblSummeBeihilfefähig, .dblSumme_erwartet,
                                                        If(.dtErhalten = Nothing, Nothing, CType(.dtErhalten, Object)), .intDauer, .dblErhalten,
                                                        .dblErhalten - .dblSumme_erwartet, .Prozent, Path.GetFileName(Datei))
                End With
            Next
            ' Sorts by the submission-date column, newest first.
            .DaGr_Anträge.Sort(.DaGr_Anträge.Columns("xAntragvom"), System.ComponentModel.ListSortDirection.Descending)

            .lbl_Beihilfe_offen.Text = dblBeihilfe_offen.ToString("C")
            .lbl_Vers_offen.Text = dblVers_offen.ToString("C")
            .lbl_noch_offen_Anträge.Text = (dblBeihilfe_offen + dblVers_offen).ToString("C")
            ' The average duration is rounded to whole numbers, e.g. durations 10, 20 and 33 give
            ' 63 / 3 = 21, shown as "21". Without settled requests the label keeps its old text.
            If intAnzahl_Beihilfe > 0 Then .lbl_Tage_Beihilfe.Text = Format(intTage_Beihilfe / intAnzahl_Beihilfe, "00")
            If intAnzahl_Vers > 0 Then .lbl_Tage_Vers.Text = Format(intTage_Vers / intAnzahl_Vers, "00")
        End With
    End Sub

#End Region

#Region "Drucken"

    ''' <summary>
    ''' In der Demoversion steht "Demoversion" schräg über der Seite. Querformat legt die Mitte
    ''' auf die breitere Seite.
    ''' </summary>
    Public Sub DemoDruck(e As PrintPageEventArgs, Optional Querformat As Boolean = False, Optional b As Boolean = False)
        ' Nothing is drawn in the full version.
        If flag_Vollversion Then Exit Sub

        With e.Graphics
            ' Saves the graphics state, so the unit change, translation and rotation below do not
            ' affect anything the caller draws afterwards on the same page.
            Dim Zustand As GraphicsState = .Save()
            Start.pr.Millimeter(e.Graphics)
            ' Moves the origin to the page centre. The values are half of A4's 210 × 297, swapped
            ' for landscape.
            If Querformat Then .TranslateTransform(148, 105) Else .TranslateTransform(105, 148)
            ' A negative angle turns the text counter-clockwise, so it rises from lower left to
            ' upper right.
            .RotateTransform(-35)
            ' Alpha 60 of 255 keeps the red text translucent, so the printed content stays
            ' readable. The Using block disposes the font, brush and format.
            Using F As Font = ClassPrinting.Schrift(60, FontStyle.Bold), Pinsel As New SolidBrush(Color.FromArgb(60, Color.Red)),
                  sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                ' Centre alignment on both axes puts the middle of the text on the translated
                ' origin.
                .DrawString("Demoversion", F, Pinsel, 0, 0, sf)
            End Using
            .Restore(Zustand)
        End With
    End Sub

    ''' <summary>
    ''' IBAN in Vierergruppen, z.B. "DE12 3456 7890 ...". Leerzeichen der Eingabe werden
    ''' vorher entfernt.
    ''' </summary>
    Public Function funcIBAN_drucken(IBAN As String) As String
        ' A Nothing IBAN prints as an empty string.
        If IBAN Is Nothing Then Return ""
        ' Removing spaces first lets input that is already grouped be regrouped cleanly.
        IBAN = Replace(IBAN, " ", "")
        Dim strIBAN As String = ""
        ' Takes four characters at a time, and Mid returns fewer at the end. Example:
        ' "DE1234567890" gives "DE12 3456 7890", and "DE12345" gives "DE12 345".
        For i As Integer = 1 To Len(IBAN) Step 4
            strIBAN &= Mid(IBAN, i, 4) & " "
        Next
        ' Trim drops the space appended after the last group.
        Return Trim(strIBAN)
    End Function

    ''' <summary>
    ''' "1.234,56 €" wird zu "1234,56".
    ''' </summary>
    Public Function func_ohneEZeichenundTausender(Text As String) As String
        ' Strips the currency sign, no-break spaces (ChrW(160)), normal spaces and the dot used as
        ' thousands separator. The decimal comma stays, so the result is the bare number in
        ' comma-decimal form.
        Text = Replace(Text, "€", "")
        Text = Replace(Text, ChrW(160), "")
        Text = Replace(Text, " ", "")
        Return Replace(Text, ".", "")
    End Function

#End Region

#Region "Betragsspalten sortieren"

    ''' <summary>
    ''' Mono sortiert eine Spalte mit Zahlen nach ihrem angezeigten Text und bricht beim
    ''' Währungsformat "C2" ("3,50 €") ab: diese Spalten sortiert das Programm beim Klick auf den
    ''' Kopf selbst nach dem Betrag, im Wechsel auf- und absteigend.
    ''' </summary>
    Public Sub Betragsspalten_sortieren(Grid As DataGridView)
        ' Only columns formatted as "C2" get Programmatic sort mode, which stops the grid from
        ' sorting them itself.
        For Each Spalte As DataGridViewColumn In Grid.Columns
            If Spalte.DefaultCellStyle.Format = "C2" Then Spalte.SortMode = DataGridViewColumnSortMode.Programmatic
        Next
        ' The handler runs on every header click. Calling this method twice for one grid attaches
        ' a second handler.
        AddHandler Grid.ColumnHeaderMouseClick,
            Sub(sender As Object, e As DataGridViewCellMouseEventArgs)
                ' The next direction flips the clicked column's current arrow. Ascending becomes
                ' Descending, and anything else, including a first click, becomes Ascending.
                Dim Richtung = If(Grid.Columns(e.ColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending,
                                  System.ComponentModel.ListSortDirection.Descending, System.ComponentModel.ListSortDirection.Ascending)
                ' das Sortierzeichen steht nur an der zuletzt sortierten Spalte
                For Each Spalte As DataGridViewColumn In Grid.Columns
                    ' Clears the arrow on every amount column, so only the column sorted next
                    ' shows one.
                    If Spalte.SortMode = DataGridViewColumnSortMode.Programmatic Then Spalte.HeaderCell.SortGlyphDirection = SortOrder.None
                Next
                ' Clicks on columns with other sort modes are left to the grid's own automatic
                ' sorting.
                If Grid.Columns(e.ColumnIndex).SortMode = DataGridViewColumnSortMode.Programmatic Then Grid_sortieren(Grid, e.ColumnIndex, Richtung)
            End Sub
    End Sub

    ''' <summary>
    ''' Sortiert die Tabelle nach der Spalte: eine Betragsspalte (Betragsspalten_sortieren) nach den
    ''' Beträgen, die anderen wie DataGridView.Sort.
    ''' </summary>
    Public Sub Grid_sortieren(Grid As DataGridView, Spalte As Integer, Richtung As System.ComponentModel.ListSortDirection)
        ' A column with any other sort mode uses the grid's own sort by cell value.
        If Grid.Columns(Spalte).SortMode <> DataGridViewColumnSortMode.Programmatic Then
            Grid.Sort(Grid.Columns(Spalte), Richtung)
            Exit Sub
        End If
        ' Sorting with an IComparer reorders rows by comparing the stored cell values.
        ' DataGridView only allows this for rows that are not bound to a data source.
        Grid.Sort(New Betragsvergleich(Spalte, Richtung))
        ' Programmatic columns do not update their header arrow themselves, so it is set here to
        ' match the direction.
        Grid.Columns(Spalte).HeaderCell.SortGlyphDirection = If(Richtung = System.ComponentModel.ListSortDirection.Ascending, SortOrder.Ascending, SortOrder.Descending)
    End Sub

    ''' <summary>
    ''' Compares two grid rows by the value in one column, in the requested direction.
    ''' </summary>
    Private Class Betragsvergleich
        Implements IComparer
        Private ReadOnly Spalte, Faktor As Integer

        Public Sub New(Spalte As Integer, Richtung As System.ComponentModel.ListSortDirection)
            Me.Spalte = Spalte
            ' Faktor 1 keeps the comparer's order, and -1 reverses it for descending.
            Faktor = If(Richtung = System.ComponentModel.ListSortDirection.Ascending, 1, -1)
        End Sub

        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            ' Compares the numbers behind the cells rather than their text. For example, 3.5
            ' against 12 gives -1 ascending and +1 descending, whereas the texts "3,50 €" and
            ' "12,00 €" would put 12 first. x and y arrive as Object, so Cells is resolved at run
            ' time.
            Return Faktor * Comparer.Default.Compare(x.Cells(Spalte).Value, y.Cells(Spalte).Value)
        End Function
    End Class

#End Region

End Class
