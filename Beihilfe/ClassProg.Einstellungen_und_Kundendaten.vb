Imports Google
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Services
Imports System.ComponentModel.Design
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.IO.Compression
Imports System.Reflection.Emit
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.AccessControl
Imports System.Security.Claims
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Button


Partial Public Class ClassProg

    ''' <summary>
    ''' Reads Medikamente_1.txt in layout 4 into Medikamente, starting at index 0. Each record is 15
    ''' lines, with no separator line between records. When the file is missing nothing happens and
    ''' maxMedikamente keeps its old value.
    ''' </summary>
    Public Sub Medikamente_einlesen_4()

        Dim Pfad As String
        Pfad = ProgVariablen.PfadDaten_allgemein & "Medikamente_1.txt"
        If System.IO.File.Exists(Pfad) Then
            Dim STR_Reader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(Pfad, System.Text.Encoding.Default)
            Dim id As Integer
            Try
                id = 0
                While Not STR_Reader.EndOfStream
                    Medikamente(id).MediName = STR_Reader.ReadLine()
                    ' CDate and CDbl convert using the current culture. This matches the
                    ' ToShortDateString and default ToString output that Medikamente_speichern
                    ' writes. Text that does not convert throws and ends in the Catch.
                    Medikamente(id).MediAblaufDatum = CDate(STR_Reader.ReadLine())
                    Medikamente(id).MediVon = STR_Reader.ReadLine()
                    Medikamente(id).Medifür = STR_Reader.ReadLine()
                    Medikamente(id).MediZweck = STR_Reader.ReadLine()
                    ' CStr leaves the line as it is. CBool accepts True, False or a number, so the
                    ' True/False text written by Medikamente_speichern reads back.
                    Medikamente(id).byMedi_Verschreibungspflichtig = CBool(CStr(STR_Reader.ReadLine()))
                    Medikamente(id).MediAufgenommenDatum = CDate(STR_Reader.ReadLine())
                    Medikamente(id).Medi_Verordnung_morgens = STR_Reader.ReadLine()
                    Medikamente(id).Medi_Verordnung_mittags = STR_Reader.ReadLine()
                    Medikamente(id).Medi_Verordnung_abends = STR_Reader.ReadLine()
                    Medikamente(id).Medi_Verordnung_sonstiges = STR_Reader.ReadLine()
                    Medikamente(id).Medi_PZN = STR_Reader.ReadLine()
                    Medikamente(id).Medi_Wirkstoff = STR_Reader.ReadLine()
                    Medikamente(id).Medi_Bemerkung = STR_Reader.ReadLine()
                    Medikamente(id).Medi_Preis = CDbl(STR_Reader.ReadLine())
                    ' id counts only complete records. Running past the end of Medikamente throws
                    ' and is handled by the Catch like a data error.
                    id += 1
                End While
                STR_Reader.Close()
                maxMedikamente = id - 1 ' was wirklich hier drin stand

            Catch ex As Exception
                Beep()
                MsgBox("Es wurde ein Datenfehler festgestellt bei den Medikamenten." & vbLf & vbLf &
    "Eventuell hilft eine Datenrestauration.", MsgBoxStyle.Exclamation, "Datenfehler")

            Finally

                STR_Reader.Close()
                ' This also runs after the Catch, so maxMedikamente counts only fully read
                ' records. A record cut short already has some fields overwritten in its slot, but
                ' that slot lies beyond maxMedikamente. Example: an error in the third record's
                ' price leaves id at 2 and maxMedikamente at 1.
                maxMedikamente = id - 1 ' was wirklich hier drin stand

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Layout 5 is what Medikamente_speichern writes: layout 4 plus Medi_Einnahme as a 16th line.
    ''' Reading a layout 4 file here would take the next record's first line as Medi_Einnahme.
    ''' </summary>
    Public Sub Medikamente_einlesen_5()
        Dim Pfad As String
        Pfad = ProgVariablen.PfadDaten_allgemein & "Medikamente_1.txt"
        If System.IO.File.Exists(Pfad) Then
            Dim STR_Reader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(Pfad, System.Text.Encoding.Default)
            Dim id As Integer
            Try
                id = 0
                While Not STR_Reader.EndOfStream
                    Medikamente(id).MediName = STR_Reader.ReadLine()
                    Medikamente(id).MediAblaufDatum = CDate(STR_Reader.ReadLine())
                    Medikamente(id).MediVon = STR_Reader.ReadLine()
                    Medikamente(id).Medifür = STR_Reader.ReadLine()
                    Medikamente(id).MediZweck = STR_Reader.ReadLine()
                    Medikamente(id).byMedi_Verschreibungspflichtig = CBool(CStr(STR_Reader.ReadLine()))
                    Medikamente(id).MediAufgenommenDatum = CDate(STR_Reader.ReadLine())
                    Medikamente(id).Medi_Verordnung_morgens = STR_Reader.ReadLine()
                    Medikamente(id).Medi_Verordnung_mittags = STR_Reader.ReadLine()
                    Medikamente(id).Medi_Verordnung_abends = STR_Reader.ReadLine()
                    Medikamente(id).Medi_Verordnung_sonstiges = STR_Reader.ReadLine()
                    Medikamente(id).Medi_PZN = STR_Reader.ReadLine()
                    Medikamente(id).Medi_Wirkstoff = STR_Reader.ReadLine()
                    Medikamente(id).Medi_Bemerkung = STR_Reader.ReadLine()
                    Medikamente(id).Medi_Preis = CDbl(STR_Reader.ReadLine())
                    Medikamente(id).Medi_Einnahme = CBool(CStr(STR_Reader.ReadLine()))
                    id += 1
                End While
                STR_Reader.Close()
                maxMedikamente = id - 1 ' was wirklich hier drin stand

            Catch ex As Exception
                Beep()
                MsgBox("Es wurde ein Datenfehler festgestellt bei den Medikamenten." & vbLf & vbLf &
    "Eventuell hilft eine Datenrestauration.", MsgBoxStyle.Exclamation, "Datenfehler")

            Finally

                STR_Reader.Close()
                maxMedikamente = id - 1 ' was wirklich hier drin stand

            End Try
        End If
    End Sub


    ''' <summary>
    ''' Rewrites Medikamente_1.txt in layout 5 for indices 0 to maxMedikamente. With maxMedikamente
    ''' at -1 the file is written empty. The writer is opened before the Try, so a failure to open
    ''' reaches the caller.
    ''' </summary>
    Public Sub Medikamente_speichern()
        Dim Pfad As String
        Pfad = ProgVariablen.PfadDaten_allgemein & "Medikamente_1.txt"
        Dim STR_Writer As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(Pfad, False, System.Text.Encoding.Default)

        Try

            For id = 0 To maxMedikamente
                STR_Writer.WriteLine(Medikamente(id).MediName)
                ' ToShortDateString drops the time part and uses the current culture. CDate in the
                ' readers can parse it back only under a culture that reads the same short date.
                STR_Writer.WriteLine(Medikamente(id).MediAblaufDatum.ToShortDateString)
                STR_Writer.WriteLine(Medikamente(id).MediVon)
                STR_Writer.WriteLine(Medikamente(id).Medifür)
                STR_Writer.WriteLine(Medikamente(id).MediZweck)
                STR_Writer.WriteLine(Medikamente(id).byMedi_Verschreibungspflichtig)
                STR_Writer.WriteLine(Medikamente(id).MediAufgenommenDatum.ToShortDateString)
                STR_Writer.WriteLine(Medikamente(id).Medi_Verordnung_morgens)
                STR_Writer.WriteLine(Medikamente(id).Medi_Verordnung_mittags)
                STR_Writer.WriteLine(Medikamente(id).Medi_Verordnung_abends)
                STR_Writer.WriteLine(Medikamente(id).Medi_Verordnung_sonstiges)
                STR_Writer.WriteLine(Medikamente(id).Medi_PZN)
                STR_Writer.WriteLine(Medikamente(id).Medi_Wirkstoff)
                STR_Writer.WriteLine(Medikamente(id).Medi_Bemerkung)
                STR_Writer.WriteLine(Medikamente(id).Medi_Preis)
                ' This 16th line is the only difference from layout 4.
                STR_Writer.WriteLine(Medikamente(id).Medi_Einnahme)

            Next id

        Catch ex As Exception
            ' Exit Sub skips the version update below, so a failed write never records layout 5 in
            ' the settings.
            MsgBox("fehler medikamente speichern")
            STR_Writer.Close()
            Exit Sub

        End Try

        STR_Writer.Close()
        ' Set only after the whole file has been written and closed. Medikamente readers are then
        ' chosen by this value.
        Einstellungen.byVersionDateiMedikamente = 5
        Einstellungen_speichern()

    End Sub

    ''' <summary>
    ''' Serializes the shared Antrag object into a file named Daten inside PfadEinreichungen.
    ''' FileMode.Create replaces an existing file of that name as soon as the stream opens, before
    ''' serialization starts.
    ''' </summary>
    Sub Antrag_speichern(ByVal Daten As String)

        Dim Stream As New System.IO.FileStream(ProgVariablen.PfadEinreichungen & Daten, System.IO.FileMode.Create, IO.FileAccess.Write)
        Dim Formatter As New BinaryFormatter

        Try
            Formatter.Serialize(Stream, Antrag)

        Catch ex As Exception
            Beep()
            MsgBox("Problem beim Speichern", MsgBoxStyle.Exclamation, strPI)
        Finally
            Stream.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Unlike Antrag_speichern, Daten is used here as the full path and is not joined to
    ''' PfadEinreichungen. A missing file leaves Antrag unchanged. A failed load shows a message and
    ''' also leaves it unchanged, because the assignment only happens after Deserialize returns.
    ''' </summary>
    Sub Antrag_einlesen(ByVal Daten As String)
        If System.IO.File.Exists(Daten) Then
            Dim Stream As New System.IO.FileStream(Daten, System.IO.FileMode.Open, IO.FileAccess.Read)
            ' The binder decides which types the stream may name; see Antragsbinder.
            Dim Formatter As New BinaryFormatter With {.Binder = New Antragsbinder}

            Try
                Antrag = CType(Formatter.Deserialize(Stream), Antrag1)
            Catch ex As Exception
                Beep()
                MsgBox("Problem beim Laden", MsgBoxStyle.Exclamation, strPI)
            Finally
                Stream.Close()
            End Try
        End If
    End Sub

    ''' <summary>Eine Antragsdatei kann von anderswo kommen: sie darf nur einen Antrag1 enthalten.</summary>
    Private Class Antragsbinder
        Inherits Runtime.Serialization.SerializationBinder
        Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
            ' Only the full type name is compared; the assembly name is ignored. Any other name
            ' throws, and Deserialize passes that exception on to the Catch in Antrag_einlesen.
            If typeName <> GetType(Antrag1).FullName Then Throw New Runtime.Serialization.SerializationException(typeName)
            Return GetType(Antrag1)
        End Function
    End Class

    ''' <summary>
    ''' Serializes into memory first and writes all the bytes in one call. The file on disk is
    ''' therefore replaced only after serialization has fully succeeded. A failure only beeps and
    ''' leaves the previous file.
    ''' </summary>
    Public Sub Kundendaten_Speichern()

        Dim Stream As New System.IO.MemoryStream
        Dim Formatter As New BinaryFormatter

        Try
            Formatter.Serialize(Stream, Kundendaten)
            System.IO.File.WriteAllBytes(ProgVariablen.PfadDaten & "Kundendaten.txt", Stream.ToArray())

        Catch ex As Exception
            Beep()
        End Try
        Stream.Close()

    End Sub
    ''' <summary>
    ''' Loads Kundendaten, then derives the display text strBeihilfebereich and updates the main
    ''' form. A missing or unreadable file keeps the Kundendaten already in memory, and every later
    ''' step still runs.
    ''' </summary>
    Public Sub Kundendaten_einlesen()

        If System.IO.File.Exists(ProgVariablen.PfadDaten & "Kundendaten.txt") Then
            Dim Stream As New System.IO.FileStream(ProgVariablen.PfadDaten & "Kundendaten.txt", System.IO.FileMode.Open, IO.FileAccess.Read)
            Dim Formatter As New BinaryFormatter
            Try
                Kundendaten = CType(Formatter.Deserialize(Stream), Kundendaten1)
            Catch ex As Exception
                Beep()
                MsgBox("Problem beim Laden der Kundendaten", MsgBoxStyle.Exclamation, strPI)
            Finally
                Stream.Close()
            End Try
        End If
        ' Runs whether or not the file was loaded. With no file, the first name comes from
        ' whatever Kundendaten already holds.
        If Einstellungen.Nutzer_Name1 = "" Then
            Einstellungen.Nutzer_Name1 = Kundendaten.Antragsteller_Vorname
        End If

        With Kundendaten
            ' Later assignments overwrite earlier ones: first the default, then the PKV text, then
            ' the name for a code from 0 to 44. Only a code outside that range keeps one of the
            ' first two texts. Example: flag_nur_PKV with code 3 ends as "NRW".
            strBeihilfebereich = "Noch nicht gewählt"

            If Einstellungen.flag_nur_PKV = True Then
                strBeihilfebereich = "Nur PKV, keine Beihilfe"
            End If

            ' Code 8 becomes 5 in memory before the lookup, so it shows "BADV/BVA" and no case for
            ' 8 is needed. The change is not saved in this method.
            If .Beihilfebereich = 8 Then    ' Beihilfe  die BVA hat alle Anträge der BADV übernommen. Die Anträge entsprechen den BADV
                .Beihilfebereich = 5
                MsgBox("Ihr Beihilfebereich wurde von ""BADV"" auf ""BVA"" gesetzt." & lf2 & "Die ""BVA"" hat die Formulare der ""BADV"" übernommen.", MsgBoxStyle.Information, strPI)
            End If

            If .Beihilfebereich = 0 Then
                strBeihilfebereich = "Bw / Versorgungsempfänger"
            End If
            If .Beihilfebereich = 1 Then
                strBeihilfebereich = "Hamburg"
            End If
            If .Beihilfebereich = 2 Then
                strBeihilfebereich = "Niedersachsen"
            End If
            If .Beihilfebereich = 3 Then
                strBeihilfebereich = "NRW"
            End If
            If .Beihilfebereich = 4 Then
                strBeihilfebereich = "Berlin"
            End If
            If .Beihilfebereich = 5 Then
                strBeihilfebereich = "BADV/BVA"
            End If
            If .Beihilfebereich = 6 Then
                strBeihilfebereich = "VAK Schleswig-Holstein"
            End If
            If .Beihilfebereich = 7 Then
                strBeihilfebereich = "MVP"
            End If

            If .Beihilfebereich = 9 Then
                strBeihilfebereich = "Sachsen-Anhalt"
            End If
            If .Beihilfebereich = 10 Then
                strBeihilfebereich = "Bundesnetzagentur"
            End If
            If .Beihilfebereich = 11 Then
                strBeihilfebereich = "KVK Kurhessen-Waldeck"
            End If
            If .Beihilfebereich = 12 Then
                strBeihilfebereich = "Rheinische Bergischer Kreis"
            End If
            If .Beihilfebereich = 13 Then
                strBeihilfebereich = "Bayern"
            End If
            If .Beihilfebereich = 14 Then
                strBeihilfebereich = "Rheinland-Pfalz"
            End If
            If .Beihilfebereich = 15 Then
                strBeihilfebereich = "Rheinische Versorgungskassen"
            End If
            If .Beihilfebereich = 16 Then
                strBeihilfebereich = "RLP Pfälzische Pensionsanstalt"
            End If
            If .Beihilfebereich = 17 Then
                strBeihilfebereich = "Hessen"
            End If
            If .Beihilfebereich = 18 Then
                strBeihilfebereich = "PBeaK"
            End If
            If .Beihilfebereich = 19 Then
                strBeihilfebereich = "Schleswig-Holstein"
            End If
            If .Beihilfebereich = 20 Then
                strBeihilfebereich = "Zoll"
            End If
            If .Beihilfebereich = 21 Then
                strBeihilfebereich = "KV Baden-Württemberg"
            End If
            If .Beihilfebereich = 22 Then
                strBeihilfebereich = "Brandenburg"
            End If
            If .Beihilfebereich = 23 Then
                strBeihilfebereich = "Thüringen"
            End If
            If .Beihilfebereich = 24 Then
                strBeihilfebereich = "DRV Bund"
            End If
            If .Beihilfebereich = 25 Then
                strBeihilfebereich = "Bundespolizei"
            End If
            If .Beihilfebereich = 26 Then
                strBeihilfebereich = "Saarland"
            End If
            If .Beihilfebereich = 27 Then
                strBeihilfebereich = "Märkischer Kreis (NRW)"
            End If
            If .Beihilfebereich = 28 Then
                strBeihilfebereich = "Bremen"
            End If
            If .Beihilfebereich = 29 Then
                strBeihilfebereich = "Baden Württemberg"
            End If
            If .Beihilfebereich = 30 Then
                strBeihilfebereich = "BAA"
            End If
            If .Beihilfebereich = 31 Then
                strBeihilfebereich = "NVK"
            End If
            If .Beihilfebereich = 32 Then
                strBeihilfebereich = "BGI"
            End If
            If .Beihilfebereich = 33 Then
                strBeihilfebereich = "NKVK"
            End If
            If .Beihilfebereich = 34 Then
                strBeihilfebereich = "KVWestfalen"
            End If
            If .Beihilfebereich = 35 Then
                strBeihilfebereich = "Bayerische Beamtenkrankenkasse"
            End If
            If .Beihilfebereich = 36 Then
                strBeihilfebereich = "Stadt München"
            End If
            If .Beihilfebereich = 37 Then
                strBeihilfebereich = "Kreis Minden"
            End If
            If .Beihilfebereich = 38 Then
                strBeihilfebereich = "Sachsen"
            End If
            If .Beihilfebereich = 39 Then
                strBeihilfebereich = "BAV"
            End If
            If .Beihilfebereich = 40 Then
                strBeihilfebereich = "Erlangen"
            End If
            If .Beihilfebereich = 41 Then
                strBeihilfebereich = "Consal"
            End If
            If .Beihilfebereich = 42 Then
                strBeihilfebereich = "DRV Nord"
            End If
            If .Beihilfebereich = 43 Then
                strBeihilfebereich = "VRK"
            End If
            If .Beihilfebereich = 44 Then
                strBeihilfebereich = "Bundesbank"
            End If


            ' Called last, so the main form shows the deduction settings of the data just loaded.
            Einstellungen_Beihilfe_setzen()
        End With

    End Sub
    ''' <summary>
    ''' Replaces each of these characters with "-": double quote, apostrophe, backslash, slash,
    ''' colon, vertical bar, asterisk, question mark, less-than and greater-than. Example: "A/B: C?"
    ''' becomes "A-B- C-". Every other character passes through unchanged.
    ''' </summary>
    Function funcSonderzeichen_für_Dateinamen_austauschen(ByVal DateiName As String) As String
        'Ersetzt Sonderzeichen, die in Dateinamen nicht erlaubt sind

        DateiName = Replace(DateiName, Chr(34), "-")
        DateiName = Replace(DateiName, Chr(39), "-")
        DateiName = Replace(DateiName, Chr(92), "-")
        DateiName = Replace(DateiName, Chr(47), "-")
        DateiName = Replace(DateiName, Chr(58), "-")
        DateiName = Replace(DateiName, Chr(124), "-")
        DateiName = Replace(DateiName, Chr(42), "-")
        DateiName = Replace(DateiName, Chr(63), "-")
        DateiName = Replace(DateiName, Chr(60), "-")
        DateiName = Replace(DateiName, Chr(62), "-")

        Return DateiName
    End Function

    ''' <summary>
    ''' Writes the settings to Einstellungen.txt in PfadDaten_allgemein, then writes the per-user
    ''' version numbers. When that folder does not exist, only the binary file is skipped;
    ''' Einstellungen_Nutzer_speichern still runs.
    ''' </summary>
    Public Sub Einstellungen_speichern()
        Try
            If Not System.IO.Directory.Exists(ProgVariablen.PfadDaten_allgemein) Then
            Else
                Dim Stream As New System.IO.MemoryStream
                Try
                    ' As in Kundendaten_Speichern, serializing to memory first means a failure
                    ' only beeps and leaves the previous file untouched. The outer Catch covers
                    ' the remaining steps.
                    Dim Formatter As New BinaryFormatter
                    Formatter.Serialize(Stream, Einstellungen)
                    System.IO.File.WriteAllBytes(ProgVariablen.PfadDaten_allgemein & "Einstellungen.txt", Stream.ToArray())

                Catch ex As Exception
                    Beep()
                Finally
                    Stream.Close()
                End Try
            End If

            Einstellungen_Nutzer_speichern()

        Catch ex As Exception
            Beep()
            MsgBox("Es gibt ein Problem mit dem Zugriff auf den Einstellungen aus unbekanntem Grund", MsgBoxStyle.Exclamation, strPI)
        End Try

    End Sub
    ''' <summary>
    ''' Loads the binary settings, then always calls Einstellungen_Nutzer_einlesen. If
    ''' Einstellungen.txt is missing or unreadable, Einstellungen keeps its previous value and only
    ''' a message is shown.
    ''' </summary>
    Public Sub Einstellungen_einlesen()
        If System.IO.File.Exists(ProgVariablen.PfadDaten_allgemein & "Einstellungen.txt") Then
            Dim Stream As New System.IO.FileStream(ProgVariablen.PfadDaten_allgemein & "Einstellungen.txt", System.IO.FileMode.Open, IO.FileAccess.Read)
            Dim Formatter As New BinaryFormatter


            Try
                Einstellungen = CType(Formatter.Deserialize(Stream), Einstellungen1)
            Catch ex As Exception
                Beep()
                MsgBox("Die Einstellungen können nicht gelesen werden." & lf2 &
                       "Eventuell hilft eine Datenrestauration.", MsgBoxStyle.Critical, strPI)
            Finally
                Stream.Close()


            End Try
        Else
            MsgBox("Die Einstellungen können nicht gefunden werden." & lf2 &
                   "Dies ist ein schwerer Fehler und weist auf einen Datenverlust hin." & lf2 &
                   "Das Programm schaltet später eventuell in die Datenrestauration", MsgBoxStyle.Critical, strPI)

        End If

        ' Must come after the deserialization, because its four version numbers overwrite the ones
        ' just read. In the reverse order, the binary file's values would replace the per-user
        ' ones.
        Einstellungen_Nutzer_einlesen()

    End Sub

    ''' <summary>
    ''' Copies Kundendaten's deduction flags onto the main form. If none of the six flags is set,
    ''' flag_Zuzahlungsbefreit is set, so at least one of them always holds after this call.
    ''' </summary>
    Sub Einstellungen_Beihilfe_setzen()

        With Kundendaten
            Dim flag_Abzug_Festgesetzt As Boolean
            If .flag_Zuzahlungsbefreit Then
                flag_Abzug_Festgesetzt = True
            End If
            If .flag_Festbetrag_Abschlag_Beihilfe_vorgelagert Then
                flag_Abzug_Festgesetzt = True
            End If

            If .flag_Festbetrag_Abschlag_Beihilfe_nachgelagert Then
                flag_Abzug_Festgesetzt = True
            End If

            If .flag_Beihilfe_Prozenzabzug Then
                flag_Abzug_Festgesetzt = True
            End If

            If .flag_Kostendämpfung_Beihilfe Then
                flag_Abzug_Festgesetzt = True
            End If

            If .flag_Beihilfe_kein_Abzug Then
                flag_Abzug_Festgesetzt = True
            End If

            If Not flag_Abzug_Festgesetzt Then
                .flag_Zuzahlungsbefreit = True
            End If

            ' Format "C" shows the amount as currency in the current culture.
            frm_Hauptmenü.tb_Beihilfe_Festbetrag_Abzug.Text = .dblFestbetrag_Abschlag_Beihilfe.ToString("C")

            ' The check box is disabled first and enabled again only when
            ' flag_Kostendämpfung_Beihilfe is set, so it can be edited in that mode only.
            frm_Hauptmenü.chk_zuzahlungsbefreit.Enabled = False
            frm_Hauptmenü.chk_zuzahlungsbefreit.Checked = .flag_Zuzahlungsbefreit

            frm_Hauptmenü.rdb_Beihilfe_Abzug_Festbetrag_vorgelagert.Checked = .flag_Festbetrag_Abschlag_Beihilfe_vorgelagert
            frm_Hauptmenü.rdb_Beihilfe_Abzug_Festbetrag_nachgelagert.Checked = .flag_Festbetrag_Abschlag_Beihilfe_nachgelagert
            frm_Hauptmenü.rdb_Beihilfe_Prozentabzug.Checked = .flag_Beihilfe_Prozenzabzug
            frm_Hauptmenü.rdb_Beihilfe_Kostendämpfung.Checked = .flag_Kostendämpfung_Beihilfe
            frm_Hauptmenü.rdb_Beihilfe_kein_Abzug.Checked = .flag_Beihilfe_kein_Abzug

            If .flag_Kostendämpfung_Beihilfe Then
                frm_Hauptmenü.chk_zuzahlungsbefreit.Enabled = True
            End If
        End With

    End Sub


    ''' <summary>
    ''' Writes the four file version numbers, one per line, into PfadDaten rather than the shared
    ''' PfadDaten_allgemein, so each data folder keeps its own versions. The line order must match
    ''' Einstellungen_Nutzer_einlesen.
    ''' </summary>
    Public Sub Einstellungen_Nutzer_speichern()
        Dim Pfad As String
        Pfad = ProgVariablen.PfadDaten & "Einstellungen_Nutzer.txt"

        ' Starts as Nothing so the Finally can tell whether the open succeeded.
        Dim STR_Writer As System.IO.StreamWriter = Nothing
        Try
            STR_Writer = My.Computer.FileSystem.OpenTextFileWriter(Pfad, False, System.Text.Encoding.Default)
            With Einstellungen
                ' CInt writes each version as a decimal number, for example 9, which CByte in the
                ' reader parses back.
                STR_Writer.WriteLine(CInt(.byVersionDateiRechnungen))
                STR_Writer.WriteLine(CInt(.byVersionDateiArztBesuche))
                STR_Writer.WriteLine(CInt(.byVersionDateiKosten))
                STR_Writer.WriteLine(CInt(.byVersionDateiImpfen))
            End With
            STR_Writer.Close()
        Catch ex As Exception
            MsgBox(ex.Message.ToString & vbCrLf & vbCrLf & "Source: " & ex.StackTrace.ToString, vbCritical, "Fehler bei Einstellungen_nutzer speichern...")
            Beep()
        Finally
            If STR_Writer IsNot Nothing Then STR_Writer.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Overwrites the four version fields in Einstellungen from Einstellungen_Nutzer.txt. If the
    ''' file is missing, the values from Einstellungen.txt stay.
    ''' </summary>
    Public Sub Einstellungen_Nutzer_einlesen()

        If System.IO.File.Exists(ProgVariablen.PfadDaten & "Einstellungen_Nutzer.txt") Then
            Dim Pfad As String = ProgVariablen.PfadDaten & "Einstellungen_Nutzer.txt"
            Dim STR_Reader As System.IO.StreamReader = Nothing
            Try
                ' Opened without an explicit encoding, unlike the writer. The lines hold only
                ' digits, so they decode the same way.
                STR_Reader = My.Computer.FileSystem.OpenTextFileReader(Pfad)
                With Einstellungen
                    ' CByte throws for text that is not a number or lies outside 0 to 255. Fields
                    ' read before the failing line keep their new values; the rest keep the old
                    ' ones.
                    .byVersionDateiRechnungen = CByte(STR_Reader.ReadLine())
                    .byVersionDateiArztBesuche = CByte(STR_Reader.ReadLine())
                    .byVersionDateiKosten = CByte(STR_Reader.ReadLine())
                    .byVersionDateiImpfen = CByte(STR_Reader.ReadLine())
                End With

                STR_Reader.Close()
                ' Setting the reader to Nothing after closing keeps the Finally from closing it a
                ' second time.
                STR_Reader = Nothing
            Catch ex As Exception
                MsgBox(ex.Message.ToString & vbCrLf & vbCrLf & "Source: " & ex.StackTrace.ToString, vbCritical, "Fehler bei Einstellungen_nutzer einlesen...")
                Beep()
            Finally
                If STR_Reader IsNot Nothing Then STR_Reader.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the invoice file version. Each older layout is read, saved, then read again by
    ''' a recursive call that dispatches on whatever version Rechnungen_speichern has left in the
    ''' settings. Layout 9 is only read, and any other value reads nothing.
    ''' </summary>
    Public Sub Rechnungen_einlesen()

        Select Case Einstellungen.byVersionDateiRechnungen
            Case 0
                Rechnungen_einlesen_0()
                Rechnungen_speichern()
                Rechnungen_einlesen()
            Case 1
                Rechnungen_einlesen_1()
                Rechnungen_speichern()
                Rechnungen_einlesen()
            Case 2
                Rechnungen_einlesen_2()
                Rechnungen_speichern()
                Rechnungen_einlesen()
            Case 3
                Rechnungen_einlesen_3()
                Rechnungen_speichern()
                Rechnungen_einlesen()
            Case 4
                Rechnungen_einlesen_4()
                Rechnungen_speichern()
                Rechnungen_einlesen()
            Case 5
                Rechnungen_einlesen_5()
                Rechnungen_speichern()
                Rechnungen_einlesen()
            Case 6
                Rechnungen_einlesen_6()
                Rechnungen_speichern()
                Rechnungen_einlesen()
            Case 7
                Rechnungen_einlesen_7()
                Rechnungen_speichern()
                Rechnungen_einlesen()
            Case 8
                Rechnungen_einlesen_8()
                Rechnungen_speichern()
                Rechnungen_einlesen()

            Case 9
                Rechnungen_einlesen_9()

        End Select
        ' Runs at every level of the recursion after the inner call returns, so the settings are
        ' saved once per layout step.
        Einstellungen_speichern()

    End Sub

End Class
