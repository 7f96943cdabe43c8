' Loads cost records and the address list from line-based text files into the shared Kosten and
' Adresse arrays, and writes the address list back. Each record is a fixed run of lines, one field
' per line, followed by one closing line, so the readers depend on field order alone and one
' missing or extra line shifts every later field. The address file has six layouts:
' Adressen_einlesen picks the reader from Einstellungen.byVersionDateiAdressen, and for layouts 0
' to 4 it rewrites the file in layout 5 through Adressen_speichern. Adressen_speichern records
' version 5, so the next read takes the layout-5 reader. The readers set maxKosten and maxAdressen
' to the highest filled index, and Adressen_speichern uses maxAdressen as its loop bound.
Imports Microsoft.VisualBasic.Logging
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic
Imports System.Security.AccessControl
Imports System.Math
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class ClassProg


    ''' <summary>
    ''' Reads Kosten_1.txt in the layout with 15 fields per record: 15 lines in the order below plus
    ''' one closing line, 16 lines in all, filling Kosten from index 0 upward. Each field is
    ''' assigned straight from the line text, so a line that does not convert to its field's type
    ''' throws. If the file is absent nothing happens, and Kosten and maxKosten keep their values.
    ''' </summary>
    Public Sub Kosten_einlesen_16()
        Dim objReader_KostenS As System.IO.StreamReader

        Dim strFileName_Kosten As String
        Dim i As Integer
        strFileName_Kosten = ProgVariablen.PfadDaten & "Kosten_1.txt"
        If System.IO.File.Exists(strFileName_Kosten) Then
            objReader_KostenS = My.Computer.FileSystem.OpenTextFileReader(strFileName_Kosten, System.Text.Encoding.Default)
            ' i counts the complete records read and is the index of the record being filled.
            i = 0
            Try

                ' End of stream is tested only before each record, so the file must hold a whole
                ' number of 16-line records for every field to land in the right member.
                Do While Not objReader_KostenS.EndOfStream
                    With Kosten(i)
                        .dblKosten = objReader_KostenS.ReadLine
                        .KostenArt = objReader_KostenS.ReadLine
                        .dtDatum = objReader_KostenS.ReadLine
                        .KostenGrund = objReader_KostenS.ReadLine
                        .flag_Steuerrelevant = objReader_KostenS.ReadLine
                        .Patient = objReader_KostenS.ReadLine
                        .Rechnungsgeber = objReader_KostenS.ReadLine
                        .BelegNr = objReader_KostenS.ReadLine
                        .strBelegNr = objReader_KostenS.ReadLine
                        .Bemerkung = objReader_KostenS.ReadLine
                        .kostenScanDokument = objReader_KostenS.ReadLine
                        .Belegart = objReader_KostenS.ReadLine
                        .dblBeihilfe_erstattet = objReader_KostenS.ReadLine
                        .dblVers_erstattet = objReader_KostenS.ReadLine
                        .dblKosten_nichterstattet = objReader_KostenS.ReadLine
                        ' Discards the record's closing line without checking its content.
                        objReader_KostenS.ReadLine()
                        ' i advances only after all fields are read, so a record that fails
                        ' partway is not counted.
                        i = i + 1
                    End With
                Loop

            Catch
                ' Any exception lands here, including an index past the end of Kosten or a field
                ' that fails to convert. The reader is closed, byVersionDateiKosten is set to 0,
                ' ClassProgs.Kosten_einlesen is called and the user is warned.
                objReader_KostenS.Close()
                Einstellungen.byVersionDateiKosten = 0
                ClassProgs.Kosten_einlesen()
                Beep()

                MsgBox("Es wurde ein Datenfehler festgestellt bei den Kosten." & vbLf & vbLf &
                           "Eventuell hilft eine Datenrestauration.", vbExclamation, "Datenfehler")
            Finally
                ' Runs after the Catch as well, so on the error path the reader is closed a second
                ' time, which has no further effect on a StreamReader. On both paths maxKosten
                ' becomes i - 1: with 3 complete records i ends at 3 and maxKosten is 2, and an
                ' empty file gives -1.
                objReader_KostenS.Close()
                maxKosten = i - 1
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Reads the same Kosten_1.txt in the 20-field layout: BelegNr and Jahr first, then the
    ''' amounts, texts and date, then the two flags. With the closing line that makes 21 lines per
    ''' record. The error path, the record count and maxKosten work as in Kosten_einlesen_16.
    ''' </summary>
    Public Sub Kosten_einlesen_21()
        Dim objReader_KostenS As System.IO.StreamReader

        Dim strFileName_Kosten As String
        Dim i As Integer
        strFileName_Kosten = ProgVariablen.PfadDaten & "Kosten_1.txt"
        If System.IO.File.Exists(strFileName_Kosten) Then
            objReader_KostenS = My.Computer.FileSystem.OpenTextFileReader(strFileName_Kosten, System.Text.Encoding.Default)
            i = 0
            Try

                ' The file must hold a whole number of 21-line records, since end of stream is
                ' checked only between records.
                Do While Not objReader_KostenS.EndOfStream
                    With Kosten(i)
                        .BelegNr = objReader_KostenS.ReadLine
                        .Jahr = objReader_KostenS.ReadLine
                        .dblKosten = objReader_KostenS.ReadLine
                        .dblBeihilfe_erstattet = objReader_KostenS.ReadLine
                        .dblVers_erstattet = objReader_KostenS.ReadLine
                        .dblKosten_nichterstattet = objReader_KostenS.ReadLine
                        .dblfrei = objReader_KostenS.ReadLine
                        .KostenArt = objReader_KostenS.ReadLine
                        .KostenGrund = objReader_KostenS.ReadLine
                        .Patient = objReader_KostenS.ReadLine
                        .Rechnungsgeber = objReader_KostenS.ReadLine
                        .Bemerkung = objReader_KostenS.ReadLine
                        .kostenScanDokument = objReader_KostenS.ReadLine
                        .Belegart = objReader_KostenS.ReadLine
                        .strBelegNr = objReader_KostenS.ReadLine
                        .Beihilfeberechtigter = objReader_KostenS.ReadLine
                        .strfrei = objReader_KostenS.ReadLine
                        .dtDatum = objReader_KostenS.ReadLine
                        ' A record whose year line holds 0 takes its year from dtDatum, so dtDatum
                        ' has to be read before this test. The two flags after it are still read
                        ' in file order.
                        If .Jahr = 0 Then .Jahr = .dtDatum.Year

                        .flag_Steuerrelevant = objReader_KostenS.ReadLine
                        .flag_Zuzahlungsrelevant = objReader_KostenS.ReadLine

                        ' Discards the closing line; i again advances only for complete records.
                        objReader_KostenS.ReadLine()
                        i = i + 1
                    End With
                Loop

            Catch
                objReader_KostenS.Close()
                Einstellungen.byVersionDateiKosten = 0
                ClassProgs.Kosten_einlesen()
                Beep()

                MsgBox("Es wurde ein Datenfehler festgestellt bei den Kosten." & vbLf & vbLf &
                           "Eventuell hilft eine Datenrestauration.", vbExclamation, "Datenfehler")
            Finally
                objReader_KostenS.Close()
                maxKosten = i - 1
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Writes the addresses 0 to maxAdressen to Adressen.txt in layout 5, replacing the whole file:
    ''' 19 lines per entry in the order below and then a line "*". This matches the 20 lines
    ''' Adressen_einlesen_5 reads per record. On success the layout version 5 is stored in the
    ''' settings.
    ''' </summary>
    Public Sub Adressen_speichern()
        Dim strFile As String = ProgVariablen.PfadDaten_allgemein & "Adressen.txt"
        Dim objWriter As System.IO.StreamWriter = Nothing
        Try
            Dim i As Integer
            ' False overwrites instead of appending. Encoding.Default matches the encoding every
            ' reader here opens the file with.
            objWriter = My.Computer.FileSystem.OpenTextFileWriter(strFile, False, System.Text.Encoding.Default)
            For i = 0 To maxAdressen
                ' Entries whose Name has two characters or fewer are not saved, so they are gone
                ' after the next load; a name "Dr" is dropped. A Name of Nothing throws and ends
                ' in the Catch. A deleted address ("|") keeps its slot, so the indexes after it
                ' (RTB_<n>.txt, Kosten.DS_Quelle) still name the same addresses.
                If Adresse(i).Name.Length > 2 Or Adresse(i).Name = "|" Then
                    objWriter.WriteLine(Adresse(i).Name)
                    objWriter.WriteLine(Adresse(i).Fachrichtung)
                    objWriter.WriteLine(Adresse(i).Ort)
                    objWriter.WriteLine(Adresse(i).Weg)
                    objWriter.WriteLine(Adresse(i).Telefon)
                    objWriter.WriteLine(Adresse(i).Handy)
                    objWriter.WriteLine(Adresse(i).Fax)
                    objWriter.WriteLine(Adresse(i).Email)
                    objWriter.WriteLine(Adresse(i).Bemerkung)
                    objWriter.WriteLine(Adresse(i).intKM)
                    objWriter.WriteLine(Adresse(i).dblÖPNV)
                    objWriter.WriteLine(Adresse(i).dblTaxi)

                    ' Any non-empty opening-hours text is replaced by "ja" in the in-memory entry
                    ' as well as in the file, so the text itself does not survive a save. An empty
                    ' value, or Nothing, is written as an empty line.
                    If Adresse(i).Öffnungszeiten <> "" Then Adresse(i).Öffnungszeiten = "ja"
                    objWriter.WriteLine(Adresse(i).Öffnungszeiten)
                    objWriter.WriteLine(Adresse(i).WebSite)
                    objWriter.WriteLine(Adresse(i).IBAN)
                    objWriter.WriteLine(Adresse(i).Kontoinhaber)
                    objWriter.WriteLine(Adresse(i).inKV)
                    objWriter.WriteLine(Adresse(i).BIC)
                    ' Written as text and read back with CBool in Adressen_einlesen_5, so this
                    ' line has to stay in a form CBool accepts.
                    objWriter.WriteLine(Adresse(i).flag_Kontodaten)

                    ' The "*" line is the closing line the readers skip without checking.
                    objWriter.WriteLine("*")
                End If
            Next

            ' Adressen_einlesen tests this value after saving and reads the file again only when
            ' it is 5. Einstellungen_speichern makes the value persist for the next start.
            Einstellungen.byVersionDateiAdressen = 5
            Einstellungen_speichern()
            objWriter.Close()
            objWriter = Nothing
        Catch ex As Exception
            ' objWriter is still Nothing when opening the file failed, so only a writer that was
            ' opened is closed. An exception before the version line leaves byVersionDateiAdressen
            ' at its old value.
            If objWriter IsNot Nothing Then objWriter.Close()
            ' Shows the exception message and its stack trace, separated by an empty line.
            MsgBox(ex.Message.ToString & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Source: " & ex.StackTrace.ToString,
                       MsgBoxStyle.Critical, "Fehler bei Adressen speichern...")
            Beep()
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Loads the address list, choosing the reader by the layout version stored in the settings.
    ''' </summary>
    Public Sub Adressen_einlesen()

        ' Each older layout is read, saved in layout 5 and then read again. It is read again only
        ' when Adressen_speichern has set byVersionDateiAdressen to 5, so a failed save does not
        ' recurse. Any other version value reads nothing and leaves the address list unchanged.
        Select Case Einstellungen.byVersionDateiAdressen
            ' A reader that finds no file only shows a message, so the save then writes the
            ' entries already in memory, 0 to maxAdressen. An exception from a reader propagates
            ' out of here before the save is reached.
            Case 0
                Adressen_einlesen_0()
                Adressen_speichern()
                If Einstellungen.byVersionDateiAdressen = 5 Then Adressen_einlesen()
            Case 1
                Adressen_einlesen_1()
                Adressen_speichern()
                If Einstellungen.byVersionDateiAdressen = 5 Then Adressen_einlesen()
            Case 2
                Adressen_einlesen_2()
                Adressen_speichern()
                If Einstellungen.byVersionDateiAdressen = 5 Then Adressen_einlesen()
            Case 3
                Adressen_einlesen_3()
                Adressen_speichern()
                If Einstellungen.byVersionDateiAdressen = 5 Then Adressen_einlesen()
            Case 4
                Adressen_einlesen_4()
                Adressen_speichern()
                If Einstellungen.byVersionDateiAdressen = 5 Then Adressen_einlesen()
            ' Layout 5 is read once with no save, which ends the chain of calls.
            Case 5
                Adressen_einlesen_5()
        End Select
    End Sub

    ''' <summary>
    ''' Reads the oldest layout: 12 fields per record with double quotes removed, plus one closing
    ''' line, 13 lines in all. dblTaxi and all later fields are not read and keep whatever Adresse
    ''' already held at that index.
    ''' </summary>
    Public Sub Adressen_einlesen_0()
        Dim strPfadDaten As String = ProgVariablen.PfadDaten_allgemein & "Adressen.txt"
        If System.IO.File.Exists(strPfadDaten) Then
            Dim objReaderBetreuer As System.IO.StreamReader
            objReaderBetreuer = My.Computer.FileSystem.OpenTextFileReader(strPfadDaten, System.Text.Encoding.Default)
            ' DSAdresse is the shared index of the record being filled; after the loop it equals
            ' the number of records read.
            DSAdresse = 0
            ' The Try has only a Finally: the reader is closed on any error, but the exception
            ' goes on to the caller and the count below is not stored. maxAdressen then keeps its
            ' old value while the entries read so far are already overwritten.
            Try

            Do While Not objReaderBetreuer.EndOfStream
                With Adresse(DSAdresse)
                    ' Chr(34) is the double quote character, removed from each of these fields.
                    .Name = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Fachrichtung = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Ort = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Weg = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Telefon = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Handy = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Fax = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Email = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Bemerkung = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .intKM = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .dblÖPNV = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Öffnungszeiten = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    ' Reads and drops the closing line; the result of Replace is discarded.
                    Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                End With
                DSAdresse += 1
            Loop
            Finally
                objReaderBetreuer.Close()
            End Try
            ' Turns the count into the highest index. Two records, 26 lines, leave DSAdresse at 2
            ' and maxAdressen at 1. An empty file gives -1, and Adressen_speichern then writes an
            ' empty file.
            DSAdresse -= 1
            maxAdressen = DSAdresse
        Else
            MsgBox("Datei Adressen nicht vorhanden")
        End If
    End Sub
    ''' <summary>
    ''' Layout 1 adds dblTaxi after dblÖPNV: 13 fields plus the closing line, 14 lines per record.
    ''' Unlike layout 0, Öffnungszeiten is taken as read, with any quotes kept.
    ''' </summary>
    Public Sub Adressen_einlesen_1()
        Dim strPfadDaten As String = ProgVariablen.PfadDaten_allgemein & "Adressen.txt"
        If System.IO.File.Exists(strPfadDaten) Then
            Dim objReaderBetreuer As System.IO.StreamReader
            objReaderBetreuer = My.Computer.FileSystem.OpenTextFileReader(strPfadDaten, System.Text.Encoding.Default)
            DSAdresse = 0
            Try

            Do While Not objReaderBetreuer.EndOfStream
                With Adresse(DSAdresse)
                    .Name = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Fachrichtung = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Ort = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Weg = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Telefon = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Handy = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Fax = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Email = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Bemerkung = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .intKM = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .dblÖPNV = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .dblTaxi = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Öffnungszeiten = objReaderBetreuer.ReadLine
                    Replace(objReaderBetreuer.ReadLine, Chr(34), "")

                End With
                DSAdresse += 1
            Loop
            Finally
                objReaderBetreuer.Close()
            End Try
            DSAdresse -= 1
            maxAdressen = DSAdresse
        Else
            MsgBox("datei Adressen nicht vorhanden")
        End If
    End Sub
    ''' <summary>
    ''' Layout 2 adds WebSite after Öffnungszeiten, 15 lines per record. Both of these last text
    ''' fields keep any double quotes.
    ''' </summary>
    Public Sub Adressen_einlesen_2()
        Dim strPfadDaten As String = ProgVariablen.PfadDaten_allgemein & "Adressen.txt"
        If System.IO.File.Exists(strPfadDaten) Then
            Dim objReaderBetreuer As System.IO.StreamReader
            objReaderBetreuer = My.Computer.FileSystem.OpenTextFileReader(strPfadDaten, System.Text.Encoding.Default)
            DSAdresse = 0
            Try

            Do While Not objReaderBetreuer.EndOfStream
                With Adresse(DSAdresse)
                    .Name = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Fachrichtung = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Ort = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Weg = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Telefon = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Handy = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Fax = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Email = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Bemerkung = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .intKM = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .dblÖPNV = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .dblTaxi = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Öffnungszeiten = objReaderBetreuer.ReadLine
                    .WebSite = objReaderBetreuer.ReadLine
                    Replace(objReaderBetreuer.ReadLine, Chr(34), "")

                End With
                DSAdresse += 1
            Loop
            Finally
                objReaderBetreuer.Close()
            End Try
            DSAdresse -= 1
            maxAdressen = DSAdresse
        Else
            MsgBox("datei Adressen nicht vorhanden")
        End If
    End Sub
    ''' <summary>
    ''' Layout 3 adds IBAN after WebSite, 16 lines per record. Kontoinhaber, inKV, BIC and
    ''' flag_Kontodaten keep their previous in-memory values.
    ''' </summary>
    Public Sub Adressen_einlesen_3()
        Dim strPfadDaten As String = ProgVariablen.PfadDaten_allgemein & "Adressen.txt"
        If System.IO.File.Exists(strPfadDaten) Then
            Dim objReaderBetreuer As System.IO.StreamReader
            objReaderBetreuer = My.Computer.FileSystem.OpenTextFileReader(strPfadDaten, System.Text.Encoding.Default)
            DSAdresse = 0
            Try

            Do While Not objReaderBetreuer.EndOfStream
                With Adresse(DSAdresse)
                    .Name = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Fachrichtung = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Ort = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Weg = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Telefon = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Handy = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Fax = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Email = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Bemerkung = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .intKM = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .dblÖPNV = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .dblTaxi = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Öffnungszeiten = objReaderBetreuer.ReadLine
                    .WebSite = objReaderBetreuer.ReadLine
                    .IBAN = objReaderBetreuer.ReadLine
                    Replace(objReaderBetreuer.ReadLine, Chr(34), "")

                End With
                DSAdresse += 1
            Loop
            Finally
                objReaderBetreuer.Close()
            End Try
            DSAdresse -= 1
            maxAdressen = DSAdresse
        Else
            MsgBox("datei Adressen nicht vorhanden")
        End If
    End Sub
    ''' <summary>
    ''' Layout 4 adds Kontoinhaber and inKV, 18 lines per record. BIC and flag_Kontodaten are not
    ''' read here.
    ''' </summary>
    Public Sub Adressen_einlesen_4()
        Dim strPfadDaten As String = ProgVariablen.PfadDaten_allgemein & "Adressen.txt"
        If System.IO.File.Exists(strPfadDaten) Then
            Dim objReaderBetreuer As System.IO.StreamReader
            objReaderBetreuer = My.Computer.FileSystem.OpenTextFileReader(strPfadDaten, System.Text.Encoding.Default)
            DSAdresse = 0
            Try

            Do While Not objReaderBetreuer.EndOfStream
                With Adresse(DSAdresse)
                    .Name = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Fachrichtung = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Ort = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Weg = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Telefon = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Handy = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Fax = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Email = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Bemerkung = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .intKM = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .dblÖPNV = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .dblTaxi = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Öffnungszeiten = objReaderBetreuer.ReadLine
                    .WebSite = objReaderBetreuer.ReadLine
                    .IBAN = objReaderBetreuer.ReadLine
                    .Kontoinhaber = objReaderBetreuer.ReadLine
                    .inKV = objReaderBetreuer.ReadLine

                    Replace(objReaderBetreuer.ReadLine, Chr(34), "")

                End With
                DSAdresse += 1
            Loop
            Finally
                objReaderBetreuer.Close()
            End Try
            DSAdresse -= 1
            maxAdressen = DSAdresse
        Else
            MsgBox("datei Adressen nicht vorhanden")
        End If
    End Sub
    ''' <summary>
    ''' Reads the layout that Adressen_speichern writes: the same 19 fields in the same order and
    ''' the "*" line, 20 lines per record. Counting and error propagation work as in the older
    ''' readers.
    ''' </summary>
    Public Sub Adressen_einlesen_5()
        Dim strPfadDaten As String = ProgVariablen.PfadDaten_allgemein & "Adressen.txt"
        If System.IO.File.Exists(strPfadDaten) Then
            Dim objReaderBetreuer As System.IO.StreamReader
            objReaderBetreuer = My.Computer.FileSystem.OpenTextFileReader(strPfadDaten, System.Text.Encoding.Default)
            DSAdresse = 0
            Try

            Do While Not objReaderBetreuer.EndOfStream
                With Adresse(DSAdresse)
                    .Name = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Fachrichtung = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Ort = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Weg = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Telefon = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Handy = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Fax = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Email = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Bemerkung = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .intKM = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .dblÖPNV = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .dblTaxi = Replace(objReaderBetreuer.ReadLine, Chr(34), "")
                    .Öffnungszeiten = objReaderBetreuer.ReadLine
                    .WebSite = objReaderBetreuer.ReadLine
                    .IBAN = objReaderBetreuer.ReadLine
                    .Kontoinhaber = objReaderBetreuer.ReadLine
                    .inKV = objReaderBetreuer.ReadLine
                    .BIC = objReaderBetreuer.ReadLine
                    ' CBool accepts the True or False text and numeric text such as "0". Any other
                    ' line, an empty one included, throws InvalidCastException, which passes the
                    ' Finally and propagates with maxAdressen unchanged.
                    .flag_Kontodaten = CBool(objReaderBetreuer.ReadLine)

                    ' Drops the "*" line without checking it, so a record with an extra or missing
                    ' line shifts every record after it.
                    Replace(objReaderBetreuer.ReadLine, Chr(34), "")

                End With
                DSAdresse += 1
            Loop
            Finally
                objReaderBetreuer.Close()
            End Try
            DSAdresse -= 1
            maxAdressen = DSAdresse
        Else
            MsgBox("datei Adressen nicht vorhanden")
        End If
    End Sub

End Class
