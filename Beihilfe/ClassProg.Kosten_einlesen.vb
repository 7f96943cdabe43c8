' Loads the cost records into the shared Kosten array from line-oriented text files and sets
' maxKosten to the last filled index. The reader is chosen by Einstellungen.byVersionDateiKosten.
' Kosten_einlesen is the entry point. For the 50 and 51 settings it reads the file in that layout,
' writes it back through Kosten_speichern, and then reads it again with the next newer reader.
' When Kosten_neu.txt is missing from PfadDaten_allgemein, it runs update_kosten once, guarded by
' flag_Update_inProgress. update_kosten labels each record, can merge the records of both user
' folders, saves them and restores PfadDaten. The remaining readers parse the older per-user files
' Kosten.txt and Kosten_1.txt, whose records hold fewer lines.
Imports System.IO
Imports System.Text
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Services

Partial Public Class ClassProg

#Region "Kosten"
    ' ''' <summary>
    ' ''' Kosten einlesen mit Transfer der Kosten aus der alten Datei in die neue Datei (aus 2 Jahren)
    ' ''' </summary>
    Sub update_kosten()
        ' lngBezug counts the slots copied for the current user, lngStart_neu is the write
        ' position first in Kosten_update and then in Kosten, and lngEnde_neu is the last filled
        ' Kosten_update index.
        Dim lngBezug, lngStart_neu, lngEnde_neu As Integer
        ' Digit prefix of the receipt labels; it is assigned only in the merge branch, so in the
        ' Else branch it keeps its default 0 and labels read like 0-R-12.
        Dim byNutzer As Integer
        Dim strBeihilfeberechtigter As String = ""
        ' Holds the current PfadDaten so it can be restored at the end, because the merge branch
        ' points PfadDaten at the other user's folder before reading again.
        Dim pfadTemp As String

        'pfadTemp retten!
        pfadTemp = ProgVariablen.PfadDaten


        ' Only the setting byNutzer = 2 merges the records of both users into one list; any other
        ' value relabels the records already loaded in place.
        If Einstellungen.byNutzer = 2 Then   'wenn nur 1 Nutzer
            ' byNutzer_im_Programm selects the user loaded right now, whose records get prefix 1
            ' or 2 and that user's name; any other value leaves the prefix 0 and the name empty.
            If byNutzer_im_Programm = 1 Then
                byNutzer = 1
                strBeihilfeberechtigter = Einstellungen.Nutzer_Name1
            ElseIf byNutzer_im_Programm = 2 Then
                byNutzer = 2
                strBeihilfeberechtigter = Einstellungen.Nutzer_Name2
            End If
            'Kosten-Array retten!  --> wird sonst von Kosten_einlesen überschrieben
            For intCount_Kosten_retten = 0 To maxKosten
                ' Copies each slot to the same index in Kosten_update, since the Kosten_einlesen
                ' call further down refills Kosten and maxKosten from file and would otherwise
                ' replace these records.
                With Kosten_update(intCount_Kosten_retten)
                    .dblKosten = Kosten(intCount_Kosten_retten).dblKosten
                    .dblBeihilfe_erstattet = Kosten(intCount_Kosten_retten).dblBeihilfe_erstattet
                    .dblVers_erstattet = Kosten(intCount_Kosten_retten).dblVers_erstattet
                    .KostenGrund = Kosten(intCount_Kosten_retten).KostenGrund
                    .KostenArt = Kosten(intCount_Kosten_retten).KostenArt
                    .Patient = Kosten(intCount_Kosten_retten).Patient
                    .Rechnungsgeber = Kosten(intCount_Kosten_retten).Rechnungsgeber
                    .Bemerkung = Kosten(intCount_Kosten_retten).Bemerkung
                    .kostenScanDokument = Kosten(intCount_Kosten_retten).kostenScanDokument
                    .Belegart = Kosten(intCount_Kosten_retten).Belegart
                    ' Only dated slots get a real label; a slot whose date is still MinValue
                    ' counts as empty and gets the marker "|".
                    If Kosten(intCount_Kosten_retten).dtDatum <> Date.MinValue Then
                        ' Label example: user 1, slot 3 without an invoice number becomes 1-E-3
                        ' with Belegart eigen, while a slot with BelegNr 17 becomes 1-R-17 and
                        ' keeps its Belegart.
                        If Kosten(intCount_Kosten_retten).BelegNr = 0 Then
                            .strBelegNr = byNutzer & "-E-" & intCount_Kosten_retten
                            .Belegart = "eigen"
                        Else
                            .strBelegNr = byNutzer & "-R-" & Kosten(intCount_Kosten_retten).BelegNr
                        End If
                        .Beihilfeberechtigter = strBeihilfeberechtigter
                    Else
                        .strBelegNr = "|"
                        .Beihilfeberechtigter = ""
                    End If
                    .Beihilfeberechtigter = strBeihilfeberechtigter
                    .dtDatum = Kosten(intCount_Kosten_retten).dtDatum
                    .flag_Steuerrelevant = Kosten(intCount_Kosten_retten).flag_Steuerrelevant
                End With
                ' After the loop lngBezug equals maxKosten + 1, the first free Kosten_update
                ' index; with maxKosten 4 it is 5, so the other user's records start there.
                lngBezug += 1
            Next


            ' Switches prefix, name and PfadDaten to the other user: user 2 lives under
            ' Daten\Daten_<name>\, user 1 directly under Daten\ of PfadFirma plus Beihilfe.
            If byNutzer_im_Programm = 1 Then    '2.Nutzer
                byNutzer = 2
                strBeihilfeberechtigter = Einstellungen.Nutzer_Name2
                '2.Nutzer pfad_daten
                ProgVariablen.PfadDaten = ProgVariablen.PfadFirma & "Beihilfe" & "\Daten\Daten_" & Einstellungen.Nutzer_Name2 & "\"
            ElseIf byNutzer_im_Programm = 2 Then
                byNutzer = 1
                strBeihilfeberechtigter = Einstellungen.Nutzer_Name1
                '1.Nutzer pfad_daten
                ProgVariablen.PfadDaten = ProgVariablen.PfadFirma & "Beihilfe" & "\Daten\"
            End If
            '****************************************************************************
            Kosten_einlesen()
            '****************************************************************************

            lngStart_neu = lngBezug
            ' Kosten_einlesen has just replaced Kosten and maxKosten with the other user's
            ' records. flag_Update_inProgress is already set, so that call does not start
            ' update_kosten again. The records are appended behind the first user's slots: with
            ' lngBezug 5 and a new maxKosten of 2, they land at 5 to 7.
            For intCount_Kosten_Neu = 0 To maxKosten
                With Kosten_update(lngStart_neu)
                    .dblKosten = Kosten(intCount_Kosten_Neu).dblKosten
                    .dblBeihilfe_erstattet = Kosten(intCount_Kosten_Neu).dblBeihilfe_erstattet
                    .dblVers_erstattet = Kosten(intCount_Kosten_Neu).dblVers_erstattet
                    .KostenGrund = Kosten(intCount_Kosten_Neu).KostenGrund
                    .KostenArt = Kosten(intCount_Kosten_Neu).KostenArt
                    .Patient = Kosten(intCount_Kosten_Neu).Patient
                    .Rechnungsgeber = Kosten(intCount_Kosten_Neu).Rechnungsgeber
                    .Bemerkung = Kosten(intCount_Kosten_Neu).Bemerkung
                    .kostenScanDokument = Kosten(intCount_Kosten_Neu).kostenScanDokument
                    .Belegart = Kosten(intCount_Kosten_Neu).Belegart
                    .BelegNr = Kosten(intCount_Kosten_Neu).BelegNr
                    ' The same labeling rules as in the first loop apply, now with the other
                    ' user's prefix, so labels from both users stay distinct even for equal
                    ' invoice numbers.
                    If Kosten(intCount_Kosten_Neu).dtDatum <> Date.MinValue Then
                        If Kosten(intCount_Kosten_Neu).BelegNr = 0 Then
                            .strBelegNr = byNutzer & "-E-" & intCount_Kosten_Neu
                            .Belegart = "eigen"
                        Else
                            .strBelegNr = byNutzer & "-R-" & Kosten(intCount_Kosten_Neu).BelegNr
                        End If
                        .Beihilfeberechtigter = strBeihilfeberechtigter
                    Else
                        .strBelegNr = "|"
                        .Beihilfeberechtigter = ""
                    End If
                    .dtDatum = Kosten(intCount_Kosten_Neu).dtDatum
                    .flag_Steuerrelevant = Kosten(intCount_Kosten_Neu).flag_Steuerrelevant
                End With
                ' After the last slot lngStart_neu points one past the combined list, which gives
                ' lngEnde_neu right below.
                lngStart_neu += 1
            Next


            'Kosten-Array retrieven!  --> geänderte werden in das "Hauptarray" übernommen
            lngEnde_neu = lngStart_neu - 1

            ' Compacts the combined list back into Kosten from index 0 and drops undated slots;
            ' lngStart_neu now counts only the records kept.
            lngStart_neu = 0
            For intCount_Kosten_retrieve = 0 To lngEnde_neu
                With Kosten(lngStart_neu)
                    ' Example: eight combined slots where slots 2 and 6 are undated give six
                    ' records at Kosten 0 to 5, and maxKosten becomes 5.
                    If Kosten_update(intCount_Kosten_retrieve).dtDatum <> Date.MinValue Then
                        .dblKosten = Kosten_update(intCount_Kosten_retrieve).dblKosten
                        .dblBeihilfe_erstattet = Kosten_update(intCount_Kosten_retrieve).dblBeihilfe_erstattet
                        .dblVers_erstattet = Kosten_update(intCount_Kosten_retrieve).dblVers_erstattet
                        .KostenGrund = Kosten_update(intCount_Kosten_retrieve).KostenGrund
                        .KostenArt = Kosten_update(intCount_Kosten_retrieve).KostenArt
                        .Patient = Kosten_update(intCount_Kosten_retrieve).Patient
                        .Rechnungsgeber = Kosten_update(intCount_Kosten_retrieve).Rechnungsgeber
                        .Bemerkung = Kosten_update(intCount_Kosten_retrieve).Bemerkung
                        .kostenScanDokument = Kosten_update(intCount_Kosten_retrieve).kostenScanDokument
                        .Belegart = Kosten_update(intCount_Kosten_retrieve).Belegart
                        .BelegNr = Kosten_update(intCount_Kosten_retrieve).BelegNr
                        .strBelegNr = Kosten_update(intCount_Kosten_retrieve).strBelegNr
                        .Beihilfeberechtigter = Kosten_update(intCount_Kosten_retrieve).Beihilfeberechtigter
                        .dtDatum = Kosten_update(intCount_Kosten_retrieve).dtDatum
                        .flag_Steuerrelevant = Kosten_update(intCount_Kosten_retrieve).flag_Steuerrelevant
                        ' Marks the invoice whose number is BelegNr as taken over into the costs;
                        ' own receipts with BelegNr 0 mark Rechnungen slot 0.
                        Rechnungen(.BelegNr).flag_inKosten = True
                        lngStart_neu += 1
                    End If
                End With
            Next
            ' With no dated slot at all this gives -1, so later loops from 0 To maxKosten run zero
            ' times.
            maxKosten = lngStart_neu - 1

        Else    'Nutzer immer beide
            ' Relabels the loaded records in place. Each slot's invoice is flagged first. Dated
            ' slots then get an E or R label and strNutzer as beneficiary, while undated slots get
            ' "|" and an empty name.
            For intCount_Kosten_Neu = 0 To maxKosten
                With Kosten(intCount_Kosten_Neu)
                    .strBelegNr = "|"
                    Rechnungen(.BelegNr).flag_inKosten = True
                    .Beihilfeberechtigter = strNutzer
                    If Kosten(intCount_Kosten_Neu).dtDatum <> Date.MinValue Then
                        If Kosten(intCount_Kosten_Neu).BelegNr = 0 Then
                            .strBelegNr = byNutzer & "-E-" & intCount_Kosten_Neu
                            .Belegart = "eigen"
                        Else
                            .strBelegNr = byNutzer & "-R-" & Kosten(intCount_Kosten_Neu).BelegNr
                        End If
                        .Beihilfeberechtigter = strNutzer
                    Else
                        .strBelegNr = "|"
                        .Beihilfeberechtigter = ""
                    End If
                End With
            Next

        End If


        ' Restores the saved path before saving, so Kosten_speichern and later reads use the
        ' current user's folder again, also after the merge branch read the other folder.
        ProgVariablen.PfadDaten = pfadTemp
        Dim datNeu = ProgVariablen.PfadDaten_allgemein & "Kosten_neu.txt"
        ' The flag is cleared only after the save, so a later Kosten_einlesen can start
        ' update_kosten again only if Kosten_neu.txt still does not exist.
        Kosten_speichern()
        flag_Update_inProgress = False

        ' Informs the user that the cost management was converted; the help button opens the help
        ' file at the keyword index entry Verwaltung.
        MessageBox.Show("Die Funktion ""Kosten-Verwaltung"" wurde umgewandelt" &
                        lf2 & "Informationen unter ""Hilfe""", strPI,
                        MessageBoxButtons.OK, MessageBoxIcon.Information,
        MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions),
        ProgVariablen.PfadHilfedatei, HelpNavigator.KeywordIndex, "Verwaltung")
    End Sub

    ''' <summary>
    ''' Einlesen der Kosten mit Transferieren auf eventuell veränderten Datensatz
    ''' </summary>
    ''' <remarks></remarks>
    Sub Kosten_einlesen()
        ' Below 50, an existing Kosten_neu.txt is read in the 5.0 layout and saved at once; Exit
        ' Sub then skips the update check at the end.
        If Einstellungen.byVersionDateiKosten < 50 AndAlso File.Exists(ProgVariablen.PfadDaten_allgemein & "Kosten_neu.txt") Then
            'bei 5.0 von der älteren Version 
            Kosten_einlesen_50()
            Kosten_speichern()
            Exit Sub
        Else
            'Update ab den Versionen 5.x, die jeweils einzeln updatebar sind
            Select Case Einstellungen.byVersionDateiKosten
                ' Each case reads the file in its own layout and saves it, then the next reader
                ' parses the file just written, so Kosten ends with the newer reader's values.
                ' Settings of 50 or above other than 50 to 52, and a setting below 50 without the
                ' file, read nothing here.
                Case 50
                    Kosten_einlesen_50()
                    Kosten_speichern()
                    Kosten_einlesen_51()
                Case 51
                    Kosten_einlesen_51()
                    Kosten_speichern()
                    Kosten_einlesen_52()
                Case 52
                    Kosten_einlesen_52()
            End Select
        End If

        ' Runs the conversion only while Kosten_neu.txt is missing. The flag is set before the
        ' call, which keeps the Kosten_einlesen call inside update_kosten from starting a second
        ' conversion.
        If Not flag_Update_inProgress AndAlso Not File.Exists(ProgVariablen.PfadDaten_allgemein & "Kosten_neu.txt") Then
            flag_Update_inProgress = True
            update_kosten()
        End If
    End Sub

    ''' <summary>
    ''' Kosten einlesen Version 5.2
    ''' </summary>
    ''' <remarks></remarks>
    Sub Kosten_einlesen_52()
        ' Reads the 5.2 layout of the shared Kosten_neu.txt: per record 27 value lines and one
        ' separator line, filled into Kosten from index 0.
        Dim pfadDaten = ProgVariablen.PfadDaten_allgemein & "Kosten_neu.txt"
        Dim datenSatz As IO.StreamReader = Nothing

        ' A missing file leaves both Kosten and maxKosten as they were before the call.
        If Not File.Exists(pfadDaten) Then Exit Sub

        ' Reads with the system default encoding, so text fields with umlauts come back unchanged
        ' only if the file was written with the same encoding.
        datenSatz = My.Computer.FileSystem.OpenTextFileReader(pfadDaten, System.Text.Encoding.Default)
        Dim i As Integer = 0
        Try
            ' EndOfStream is tested only before each record, so the number of records comes from i
            ' and not from the line count.
            While Not datenSatz.EndOfStream
                With Kosten(i)
                    .BelegNr = CInt(datenSatz.ReadLine)
                    .Jahr = CInt(datenSatz.ReadLine)
                    .Entfernung = CInt(datenSatz.ReadLine)
                    .DS_Quelle = CInt(datenSatz.ReadLine)

                    .dblKosten = CDbl(datenSatz.ReadLine)
                    .dblBeihilfe_erstattet = CDbl(datenSatz.ReadLine)
                    .dblVers_erstattet = CDbl(datenSatz.ReadLine)
                    .dblKosten_nichterstattet = CDbl(datenSatz.ReadLine)
                    ' Stores the not-refunded amount as a negative number: 12.5 becomes 12.5 - 25
                    ' = -12.5, while zero and negative values stay as read.
                    If .dblKosten_nichterstattet > 0.0 Then .dblKosten_nichterstattet -= .dblKosten_nichterstattet * 2
                    .dblFK_Taxi = CDbl(datenSatz.ReadLine)
                    .dblFK_ÖPNV = CDbl(datenSatz.ReadLine)
                    .dblfrei = CDbl(datenSatz.ReadLine)
                    .KostenArt = datenSatz.ReadLine
                    .KostenGrund = datenSatz.ReadLine
                    .Patient = datenSatz.ReadLine
                    .Rechnungsgeber = datenSatz.ReadLine

                    .Bemerkung = datenSatz.ReadLine
                    .kostenScanDokument = datenSatz.ReadLine
                    .Belegart = datenSatz.ReadLine
                    .strBelegNr = datenSatz.ReadLine
                    .Beihilfeberechtigter = datenSatz.ReadLine
                    .strfrei = datenSatz.ReadLine
                    .dtDatum = CDate(datenSatz.ReadLine)
                    ' A Jahr of 0 in the file is replaced by the year of dtDatum, so every loaded
                    ' record carries a year.
                    If .Jahr = 0 Then .Jahr = .dtDatum.Year
                    .flag_Steuerrelevant = CBool(datenSatz.ReadLine)
                    .flag_Zuzahlungsrelevant = CBool(datenSatz.ReadLine)
                    .flag_im_Archiv = CBool(datenSatz.ReadLine)
                    .byFahrtkostenArt = CByte(datenSatz.ReadLine)
                    .byQuelle = CByte(datenSatz.ReadLine)
                    ' A byQuelle of 0 overrides the DS_Quelle read above with 99999.
                    If .byQuelle = 0 Then .DS_Quelle = 99999
                    ' Separator line closing the record; it is read and discarded.
                    datenSatz.ReadLine()
                End With
                i += 1
            End While
        Catch ex As Exception
            ' On any conversion or read error, the reader is closed, flag_Datenfehler is set and a
            ' warning is shown; Finally still runs after this Exit Sub.
            datenSatz.Close()
            flag_Datenfehler = True  'Abbruch beim Schließen. unten zu sehen!
            Beep()
            MsgBox("Es wurde ein Datenfehler festgestellt bei den Kosten." & vbLf & vbLf &
                   "Eventuell hilft eine Datenrestauration.", MsgBoxStyle.Exclamation, "Datenfehler")

            Exit Sub
        Finally
            datenSatz.Close()
            ' i counts only completed records, so maxKosten is the last full one. An error in the
            ' fourth record gives 2 and an empty file gives -1. The failing slot keeps the fields
            ' already overwritten before the error.
            maxKosten = i - 1
        End Try
    End Sub

    ''' <summary>
    ''' Kosten einlesen Version 5.1
    ''' </summary>
    ''' <remarks></remarks>
    Sub Kosten_einlesen_51()
        ' Same as the 5.2 reader, but without flag_im_Archiv and without the byQuelle rule: 26
        ' value lines plus a separator per record.
        Dim pfadDaten = ProgVariablen.PfadDaten_allgemein & "Kosten_neu.txt"
        Dim datenSatz As IO.StreamReader = Nothing

        If Not File.Exists(pfadDaten) Then Exit Sub

        datenSatz = My.Computer.FileSystem.OpenTextFileReader(pfadDaten, System.Text.Encoding.Default)
        Dim i As Integer = 0
        Try
            While Not datenSatz.EndOfStream
                With Kosten(i)
                    .BelegNr = CInt(datenSatz.ReadLine)
                    .Jahr = CInt(datenSatz.ReadLine)
                    .Entfernung = CInt(datenSatz.ReadLine)
                    .DS_Quelle = CInt(datenSatz.ReadLine)

                    .dblKosten = CDbl(datenSatz.ReadLine)
                    .dblBeihilfe_erstattet = CDbl(datenSatz.ReadLine)
                    .dblVers_erstattet = CDbl(datenSatz.ReadLine)
                    .dblKosten_nichterstattet = CDbl(datenSatz.ReadLine)
                    ' The same sign rule applies as in the 5.2 reader: positive not-refunded
                    ' amounts are stored negative.
                    If .dblKosten_nichterstattet > 0.0 Then .dblKosten_nichterstattet -= .dblKosten_nichterstattet * 2
                    .dblFK_Taxi = CDbl(datenSatz.ReadLine)
                    .dblFK_ÖPNV = CDbl(datenSatz.ReadLine)
                    .dblfrei = CDbl(datenSatz.ReadLine)
                    .KostenArt = datenSatz.ReadLine
                    .KostenGrund = datenSatz.ReadLine
                    .Patient = datenSatz.ReadLine
                    .Rechnungsgeber = datenSatz.ReadLine

                    .Bemerkung = datenSatz.ReadLine
                    .kostenScanDokument = datenSatz.ReadLine
                    .Belegart = datenSatz.ReadLine
                    .strBelegNr = datenSatz.ReadLine
                    .Beihilfeberechtigter = datenSatz.ReadLine
                    .strfrei = datenSatz.ReadLine
                    .dtDatum = CDate(datenSatz.ReadLine)
                    If .Jahr = 0 Then .Jahr = .dtDatum.Year
                    .flag_Steuerrelevant = CBool(datenSatz.ReadLine)
                    .flag_Zuzahlungsrelevant = CBool(datenSatz.ReadLine)
                    .byFahrtkostenArt = CByte(datenSatz.ReadLine)
                    .byQuelle = CByte(datenSatz.ReadLine)
                    ' Separator line; skipping it aligns the next record's first line with
                    ' BelegNr.
                    datenSatz.ReadLine()
                End With
                i += 1
            End While
        Catch ex As Exception
            datenSatz.Close()
            flag_Datenfehler = True  'Abbruch beim Schließen. unten zu sehen!
            Beep()
            MsgBox("Es wurde ein Datenfehler festgestellt bei den Kosten." & vbLf & vbLf &
                   "Eventuell hilft eine Datenrestauration.", MsgBoxStyle.Exclamation, "Datenfehler")

            Exit Sub
        Finally
            datenSatz.Close()
            ' Also runs after a parse error, since Finally follows the Exit Sub in Catch.
            maxKosten = i - 1
        End Try
    End Sub

    ''' <summary>
    ''' Kosten einlesen Version 5.0
    ''' </summary>
    ''' <remarks>wichtig, weil hier erstmalig die Differenzierung zu 2 Dateien stattfand
    ''' Hier werden auch die switches eingeschaltet - vorher noch nicht vorhanden.
    ''' </remarks>
    Sub Kosten_einlesen_50()
        ' Reads the older 5.0 layout of Kosten_neu.txt with 20 value lines plus a separator. It
        ' has no Entfernung, DS_Quelle or the two travel-cost amounts, so byFahrtkostenArt and
        ' byQuelle are derived from other fields.
        Dim pfadDaten = ProgVariablen.PfadDaten_allgemein & "Kosten_neu.txt"
        Dim datenSatz As IO.StreamReader = Nothing
        If Not File.Exists(pfadDaten) Then Exit Sub

        datenSatz = My.Computer.FileSystem.OpenTextFileReader(pfadDaten, System.Text.Encoding.Default)
        Dim i As Integer = 0
        Try
            While Not datenSatz.EndOfStream
                With Kosten(i)
                    .BelegNr = CInt(datenSatz.ReadLine)
                    .Jahr = CInt(datenSatz.ReadLine)
                    .dblKosten = CDbl(datenSatz.ReadLine)
                    .dblBeihilfe_erstattet = CDbl(datenSatz.ReadLine)
                    .dblVers_erstattet = CDbl(datenSatz.ReadLine)
                    .dblKosten_nichterstattet = CDbl(datenSatz.ReadLine)
                    If .dblKosten_nichterstattet > 0.0 Then .dblKosten_nichterstattet -= .dblKosten_nichterstattet * 2
                    .dblfrei = CDbl(datenSatz.ReadLine)

                    .KostenArt = datenSatz.ReadLine
                    ' PKW maps to 3 and Taxi to 2; any other KostenArt leaves byFahrtkostenArt
                    ' with whatever the slot held before.
                    If .KostenArt = "PKW" Then
                        .byFahrtkostenArt = 3
                    ElseIf .KostenArt = "Taxi" Then
                        .byFahrtkostenArt = 2
                    End If

                    .KostenGrund = datenSatz.ReadLine
                    .Patient = datenSatz.ReadLine
                    .Rechnungsgeber = datenSatz.ReadLine

                    .Bemerkung = datenSatz.ReadLine
                    .kostenScanDokument = datenSatz.ReadLine
                    .Belegart = datenSatz.ReadLine
                    .strBelegNr = datenSatz.ReadLine
                    ' R is tested after F, so a label containing both letters ends with byQuelle
                    ' 1; labels with neither letter leave byQuelle unchanged.
                    If .strBelegNr.Contains("F") Then .byQuelle = 2
                    If .strBelegNr.Contains("R") Then .byQuelle = 1
                    .Beihilfeberechtigter = datenSatz.ReadLine
                    .strfrei = datenSatz.ReadLine
                    .dtDatum = CDate(datenSatz.ReadLine)
                    ' As in the newer readers, a Jahr of 0 is taken from the date just read.
                    If .Jahr = 0 Then .Jahr = .dtDatum.Year

                    .flag_Steuerrelevant = CBool(datenSatz.ReadLine)
                    .flag_Zuzahlungsrelevant = CBool(datenSatz.ReadLine)
                    datenSatz.ReadLine()
                End With
                i += 1
            End While
        Catch ex As Exception
            datenSatz.Close()
            flag_Datenfehler = True  'Abbruch beim Schließen. unten zu sehen!
            Beep()
            MsgBox("Es wurde ein Datenfehler festgestellt bei den Kosten." & vbLf & vbLf &
                   "Eventuell hilft eine Datenrestauration.", MsgBoxStyle.Exclamation, "Datenfehler")

            Exit Sub
        Finally
            datenSatz.Close()
            maxKosten = i - 1
            ' Einstellungen are saved inside Finally, so this also happens after a parse error or
            ' a partly read file.
            Einstellungen_speichern()
        End Try
    End Sub


    '!! kann wieder freigegeben werden, wenn auch beim Einlesen der Kosten alle Reparaturen umgesetzt sind
    Sub Kosten_einlesen_0()
        ' Reads the per-user Kosten_1.txt from PfadDaten rather than PfadDaten_allgemein, with 11
        ' value lines and a separator per record.
        Dim pfadDaten = ProgVariablen.PfadDaten & "Kosten_1.txt"
        Dim datenSatz As IO.StreamReader
        Dim i As Integer

        If File.Exists(pfadDaten) Then
            datenSatz = My.Computer.FileSystem.OpenTextFileReader(pfadDaten, System.Text.Encoding.Default)
            i = 0
            Try
                Do Until datenSatz.EndOfStream
                    maxKosten += 1
                    With Kosten(i)
                        .dblKosten = CDbl(datenSatz.ReadLine)
                        .KostenArt = datenSatz.ReadLine
                        .dtDatum = CDate(datenSatz.ReadLine)
                        .KostenGrund = datenSatz.ReadLine
                        .flag_Steuerrelevant = CBool(datenSatz.ReadLine)
                        .Patient = datenSatz.ReadLine
                        .Rechnungsgeber = datenSatz.ReadLine
                        .BelegNr = CInt(datenSatz.ReadLine)
                        .Bemerkung = datenSatz.ReadLine
                        .kostenScanDokument = datenSatz.ReadLine
                        .Belegart = datenSatz.ReadLine
                        datenSatz.ReadLine()
                    End With
                    i += 1
                Loop
                ' Exit Sub inside Try still runs Finally, which closes the reader and sets
                ' maxKosten to i - 1.
                Exit Sub
            Catch ex As Exception
                Beep()
                MsgBox("Es wurde ein Datenfehler festgestellt bei den Kosten." & vbLf & vbLf &
                   "Eventuell hilft eine Datenrestauration.", MsgBoxStyle.Exclamation, "Datenfehler")

                Exit Sub
            Finally
                datenSatz.Close()
                maxKosten = i - 1
            End Try
        End If
    End Sub


    '!! kann wieder freigegeben werden, wenn auch beim Einlesen der Kosten alle Reparaturen umgesetzt sind
    Sub Kosten_einlesen_1()
        ' Reads Kosten_1.txt with 14 value lines, adding the three refund amounts to the older
        ' layout, plus a trailing storno line that is skipped.
        Dim pfadDaten = ProgVariablen.PfadDaten & "Kosten_1.txt"
        Dim datenSatz As IO.StreamReader
        Dim i As Integer

        If File.Exists(pfadDaten) Then

            datenSatz = My.Computer.FileSystem.OpenTextFileReader(pfadDaten, System.Text.Encoding.Default)
            i = 0
            Try
                Do Until datenSatz.EndOfStream
                    With Kosten(i)
                        .dblKosten = CDbl(datenSatz.ReadLine)
                        .KostenArt = datenSatz.ReadLine
                        .dtDatum = CDate(datenSatz.ReadLine)
                        .KostenGrund = datenSatz.ReadLine
                        .flag_Steuerrelevant = CBool(datenSatz.ReadLine)
                        .Patient = datenSatz.ReadLine
                        .Rechnungsgeber = datenSatz.ReadLine
                        .BelegNr = CInt(datenSatz.ReadLine)
                        .Bemerkung = datenSatz.ReadLine
                        .kostenScanDokument = datenSatz.ReadLine
                        .Belegart = datenSatz.ReadLine
                        .dblBeihilfe_erstattet = CDbl(datenSatz.ReadLine)
                        .dblVers_erstattet = CDbl(datenSatz.ReadLine)
                        .dblKosten_nichterstattet = CDbl(datenSatz.ReadLine)
                        datenSatz.ReadLine()  'Storno
                    End With
                    i += 1
                Loop
                Exit Sub
            Catch ex As Exception
                datenSatz.Close()
                ' On error the version is reset to 0 and the entry point Kosten_einlesen runs on
                ' ClassProgs; with version 0 it takes the below-50 branch and reads Kosten_neu.txt
                ' if present.
                Einstellungen.byVersionDateiKosten = 0
                ClassProgs.Kosten_einlesen()
                ' Sets i so that the Finally line maxKosten = i - 1 keeps the count left by that
                ' reload: with maxKosten 9, i becomes 10 and maxKosten stays 9.
                i = maxKosten + 1
                Beep()
                MsgBox("Es wurde ein Datenfehler festgestellt bei den Kosten." & vbLf & vbLf &
                   "Eventuell hilft eine Datenrestauration.", MsgBoxStyle.Exclamation, "Datenfehler")

                Exit Sub
            Finally
                datenSatz.Close()
                maxKosten = i - 1
            End Try
        End If
    End Sub

    Sub Kosten_einlesen_11()
        ' Reads the per-user Kosten.txt with nine value lines plus the two travel-cost lines,
        ' which are skipped; there is no separator line.
        Dim pfadDaten = ProgVariablen.PfadDaten & "Kosten.txt"
        Dim datenSatz As IO.StreamReader
        Dim i As Integer

        If File.Exists(pfadDaten) Then
            datenSatz = My.Computer.FileSystem.OpenTextFileReader(pfadDaten, System.Text.Encoding.Default)
            i = 0
            Try
                Do Until datenSatz.EndOfStream
                    With Kosten(i)
                        .dblKosten = CDbl(datenSatz.ReadLine)
                        .KostenArt = datenSatz.ReadLine
                        .dtDatum = CDate(datenSatz.ReadLine)
                        .KostenGrund = datenSatz.ReadLine
                        .flag_Steuerrelevant = CBool(datenSatz.ReadLine)
                        .Patient = datenSatz.ReadLine
                        .Rechnungsgeber = datenSatz.ReadLine
                        .Bemerkung = datenSatz.ReadLine
                        .kostenScanDokument = datenSatz.ReadLine
                        datenSatz.ReadLine()  'FK_Taxi
                        datenSatz.ReadLine()  'FK_ÖPNV
                    End With
                    i += 1
                Loop

                datenSatz.Close()
                maxKosten = i - 1
                Exit Sub
            Catch ex As Exception
                Beep()
                MsgBox("Es wurde ein Datenfehler festgestellt bei den Medikamenten." & vbLf & vbLf &
                   "Eventuell hilft eine Datenrestauration.", MsgBoxStyle.Exclamation, "Datenfehler")

                Exit Sub
            Finally
                datenSatz.Close()
                maxKosten = i - 1
            End Try
        End If

        ' Reached only when Kosten.txt is missing, because every path through the Try ends in Exit
        ' Sub; then version 0 falls back to Kosten_einlesen_0 before saving.
        Select Case Einstellungen.byVersionDateiKosten
            Case 0
                Kosten_einlesen_0()
        End Select

        ' Kosten_speichern writes whatever Kosten holds; for a version other than 0, that is the
        ' array as it was before this call.
        Kosten_speichern()
    End Sub


    Sub Kosten_einlesen_12()
        ' Like the Kosten_1.txt readers above: per record, ten values including BelegNr are kept,
        ' and the Belegart and storno lines are read and discarded.
        Dim pfadDaten = ProgVariablen.PfadDaten & "Kosten_1.txt"
        Dim datenSatz As System.IO.StreamReader
        Dim i As Integer

        If File.Exists(pfadDaten) Then
            datenSatz = My.Computer.FileSystem.OpenTextFileReader(pfadDaten, System.Text.Encoding.Default)
            i = 0
            Try
                Do Until datenSatz.EndOfStream
                    With Kosten(i)
                        .dblKosten = CDbl(datenSatz.ReadLine)
                        .KostenArt = datenSatz.ReadLine
                        .dtDatum = CDate(datenSatz.ReadLine)
                        .KostenGrund = datenSatz.ReadLine
                        .flag_Steuerrelevant = CBool(datenSatz.ReadLine)
                        .Patient = datenSatz.ReadLine
                        .Rechnungsgeber = datenSatz.ReadLine
                        .BelegNr = CInt(datenSatz.ReadLine)
                        .Bemerkung = datenSatz.ReadLine
                        .kostenScanDokument = datenSatz.ReadLine
                        datenSatz.ReadLine()  'Belegart
                        datenSatz.ReadLine()  'storno
                    End With
                    i += 1
                Loop

                ' Closes early and sets maxKosten on success; Finally then repeats both after the
                ' Exit Sub.
                datenSatz.Close()
                maxKosten = i - 1
                Exit Sub
            Catch ex As Exception
                Beep()
                MsgBox("Es wurde ein Datenfehler festgestellt bei den Medikamenten." & vbLf & vbLf &
                   "Eventuell hilft eine Datenrestauration.", MsgBoxStyle.Exclamation, "Datenfehler")

                Exit Sub
            Finally
                datenSatz.Close()
                maxKosten = i - 1
            End Try
        End If

        ' As in Kosten_einlesen_11, this fallback and the save run only when Kosten_1.txt does not
        ' exist.
        Select Case Einstellungen.byVersionDateiKosten
            Case 0
                Kosten_einlesen_0()
        End Select

        Kosten_speichern()
    End Sub


#End Region
End Class
