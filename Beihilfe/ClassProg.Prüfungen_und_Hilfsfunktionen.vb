' Holds start-up and helper routines of ClassProg: an online version comparison that can offer an
' update, an online licence blacklist lookup that can downgrade the program to demo mode and exit,
' text helpers for e-mail checks, date formatting and capitalising names, a single-instance check,
' and writing the cost records to a text file. The online checks and the cost writer read shared
' flags and settings fields and persist them through Einstellungen_speichern. The text helpers
' depend only on their argument, except that the name capitaliser hands hyphenated input to its
' sibling.
Option Explicit On
Imports System.Net
Imports System.Text
Imports System.IO
Imports System.Math
Partial Public Class ClassProg
    Public Sub VersionsPrüfung_Programm()
        If flag_Internet_ok Then
            Try
                Dim strVersionLokal As String() = Split(strVersion, ".")
                Dim strVersionString As String() = Split(strVersionInternet, ".")
                Dim flag As Boolean = False
                Dim i As Integer
                If strVersion = strVersionInternet Then
                    Einstellungen_speichern()
                Else
                    ' A version with fewer than four parts makes an index fail here, which lands
                    ' in the Catch and shows the generic error message; Val turns non-numeric
                    ' parts into 0.
                    For i = 0 To 3
                        If Val(strVersionString(i)) > Val(strVersionLokal(i)) Then
                            flag = True
                            Exit For
                        ElseIf Val(strVersionLokal(i)) > Val(strVersionString(i)) Then
                            Einstellungen_speichern()
                            Exit Sub
                        End If
                    Next
                    If flag Then
                        Beep()
                        frm_Hauptmenü.btn_Update.Visible = True
                        ' The Chr(10) line breaks put the online version on its own line on the
                        ' button.
                        frm_Hauptmenü.btn_Update.Text = "Update auf Version" + Chr(10) + strVersionInternet + Chr(10) + "durchführen"
                        Dim strInhalt As String
                        ' The release-notes text is fetched only after a newer version is
                        ' detected; an empty result shows no message box.
                        strInhalt = funcInternetStringladen(ProgVariablen.WebSiteBeihilfe, ProgVariablen.InternetUpdateInhaltDatei)
                        If strInhalt <> "" Then
                            Beep()
                            MessageBox.Show(strInhalt, "Update Information " + strVersion, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If

                    End If
                End If
            Catch
                Beep()
                MessageBox.Show("Unbekannter Fehler in der Versionsprüfung Programm", "Update Information",
                                               MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Looks up a text file named after the applicant's surname and first name under the blacklist
    ''' folder of the program's website. Only content of exactly "####" triggers the downgrade; any
    ''' exception, such as the web error raised when no such file exists, is swallowed and the
    ''' program continues unchanged.
    ''' </summary>
    Public Sub Blacklist_prüfen()
        Dim strPfad As String
        Dim wc = New System.Net.WebClient

        Try
            strPfad = ProgVariablen.WebSiteBeihilfe + "/Blacklist/" + Kundendaten.Antragsteller_Name + "-" + Kundendaten.Antragsteller_Vorname + ".txt"
            If wc.DownloadString(strPfad) = "####" Then
                ' Removes the licence data file named after the licence key, then clears the
                ' full-version flag and the printed-order setting so the program runs as demo.
                File.Delete(ProgVariablen.PfadDaten_allgemein + ProgVariablen.Lizenz + ".dat")
                If File.Exists(ProgVariablen.PfadDaten_allgemein + ProgVariablen.Lizenz + ".dat") Then
                    File.Delete(ProgVariablen.PfadDaten_allgemein + ProgVariablen.Lizenz + ".dat")
                End If
                flag_Vollversion = False
                Einstellungen.BestellungGedruckt = False
                Beep()
                MsgBox("Sie haben die Lizenz für das aktuelle Jahr nicht verlängert." + vbLf + vbLf + "Das Programm ist zur Demo-Version zurückgestuft worden." + vbLf + vbLf + "Das Programm wird beendet.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, strPI)
                ' Settings are saved before End so the demo state persists; End terminates the
                ' process at once.
                Einstellungen_speichern()
                End
            End If

        Catch ex As Exception
        End Try
    End Sub

    Function funcIsValidEmail(ByVal email As String) As Boolean
        Dim strCharakter As String
        If Trim(email) = "" Then
            funcIsValidEmail = True 'bei Empfänger kann die E-Mail auch leer sein
            Exit Function
        End If
        funcIsValidEmail = False

        If Not email.Contains("@") Then
        Else
            Dim flagZeichenUngueltig As Boolean
            Dim flagFehler As Boolean
            Dim intApostrophZaehler As Byte
            funcIsValidEmail = False

            If email <> "" And InStr(1, email, "@") > 0 And InStr(1, email, ".") > 0 Then
                intApostrophZaehler = 0
                flagZeichenUngueltig = False

                ' Scans each character and counts "@"; the range tests reject space through comma,
                ' "/", ":" through "?", "[" through "^", the backtick and anything comparing at or
                ' above "{".
                For i = 1 To Len(email)
                    strCharakter = Mid(email, i, 1)
                    If strCharakter = "@" Then intApostrophZaehler = intApostrophZaehler + 1
                    If strCharakter >= " " And strCharakter <= "," Then flagZeichenUngueltig = True
                    If strCharakter = "/" Or strCharakter = "`" Or strCharakter >= "{" Then flagZeichenUngueltig = True
                    If strCharakter >= ":" And strCharakter <= "?" Then flagZeichenUngueltig = True
                    If strCharakter >= "[" And strCharakter <= "^" Then flagZeichenUngueltig = True
                Next

                If intApostrophZaehler = 1 And Not flagZeichenUngueltig Then

                    flagFehler = False

                    Dim strListe As String()
                    strListe = Split(email, "@")
                    Dim strLinks As String = strListe(0)
                    Dim strRechts As String = strListe(1)
                    If strLinks = "" Or strRechts = "" Then flagFehler = True
                    If Mid(strRechts, 1, 1) = "." Then flagFehler = True
                    If Right(strRechts, 1) = "." Then flagFehler = True
                    ' The result is set True here even when a part check above failed; the
                    ' flagFehler test after the block turns it back to False.
                    funcIsValidEmail = True
                End If
            End If
            If flagFehler Then funcIsValidEmail = False
        End If
        Return funcIsValidEmail
    End Function
    ''' <summary>
    ''' Expects an eight-character ddmmyyyy string and inserts dots, e.g. "01022024" becomes
    ''' "01.02.2024"; any other length, including empty, yields "".
    ''' </summary>
    Function funcDatum_mit_Punkte(ByVal Datum As String) As String
        funcDatum_mit_Punkte = ""
        If Datum = "" Or Len(Datum) <> 8 Then
            funcDatum_mit_Punkte = ""
        Else
            funcDatum_mit_Punkte = Datum.Substring(0, 2) & "." & Datum.Substring(2, 2) & "." & Datum.Substring(4)
            funcDatum_mit_Punkte = funcDatum_mit_Punkte
        End If
    End Function
    ''' <summary>
    ''' Reverse of funcDatum_mit_Punkte: keeps characters 0-1, 3-4 and 6 onward, e.g. "01.02.2024"
    ''' becomes "01022024". Non-empty input must be at least six characters long or Substring
    ''' throws.
    ''' </summary>
    Function funcDatum_ohne_Punkte(ByVal Datum As String) As String
        funcDatum_ohne_Punkte = ""
        If Datum <> "" Then
            funcDatum_ohne_Punkte = Datum.Substring(0, 2) & Datum.Substring(3, 2) & Datum.Substring(6)
            funcDatum_ohne_Punkte = funcDatum_ohne_Punkte
        End If
    End Function

    ''' <summary>
    ''' Input shorter than two characters or ending in "-" is returned untouched and untrimmed.
    ''' Trimmed text containing a hyphen goes to funcGroßbuchstaben_mit_Bindestrich; otherwise each
    ''' space-separated word gets its first character upper-cased, while empty pieces, pieces
    ''' starting with a number and the listed name particles and abbreviations stay as they are.
    ''' Example: "hans von müller" becomes "Hans von Müller".
    ''' </summary>
    Function funcGroßbuchstaben(ByVal a As String) As String
        If Len(a) < 2 Then
            funcGroßbuchstaben = a
        Else
            If a.EndsWith("-") Then
                funcGroßbuchstaben = a
            Else
                a = Trim(a)
                If InStr(a, "-") > 0 Then
                    funcGroßbuchstaben = funcGroßbuchstaben_mit_Bindestrich(a)
                Else
                    Dim strGroß As String()

                    strGroß = Split(a, " ")
                    Try
                        For i = LBound(strGroß) To UBound(strGroß)
                            ' Val is non-zero for words starting with digits, such as a house
                            ' number "12a", so those stay unchanged; the particle test is
                            ' case-sensitive, so "Von" is not matched and keeps its capital.
                            If strGroß(i) = "" OrElse Val(strGroß(i)) <> 0 Then

                            ElseIf strGroß(i) = "von" Or strGroß(i) = "der" Or strGroß(i) = "van" Or strGroß(i) = "de" Or strGroß(i) = "vom" Or strGroß(i) = "und" Or strGroß(i) = "zu" _
                                  Or strGroß(i) = "vor" Or strGroß(i) = "an" Or strGroß(i) = "am" Or strGroß(i) = "auf" Or strGroß(i) = "sen." Or strGroß(i) = "jun." Or strGroß(i) = "aus" _
                                  Or strGroß(i) = "dem" Or strGroß(i) = "z." Or strGroß(i) = "Hd." Or strGroß(i) = "di" Or strGroß(i) = "u." Or strGroß(i) = "e.V." Or strGroß(i) = "der" _
                                  Or strGroß(i) = "die" Or strGroß(i) = "das" Or strGroß(i) = "é" Or strGroß(i) = "des" Or strGroß(i) = "c/o" Or strGroß(i) = "für" Or strGroß(i) = "den" Or strGroß(i) = "in" Or strGroß(i) = "z.H." Or strGroß(i) = "mbH" Or _
                                  strGroß(i) = "V." Or strGroß(i) = "a." Or strGroß(i) = "a." Or strGroß(i) = "d." Or strGroß(i) = "zum" Or strGroß(i) = "aD" Or strGroß(i) = "med." Or strGroß(i) = "dent." Then
                            Else
                                ' The Mid statement overwrites only the first character; the rest
                                ' of the word keeps its case.
                                Mid(strGroß(i), 1, 1) = UCase(Mid(strGroß(i), 1, 1))
                            End If
                        Next
                    Catch
                    End Try
                    ' If any step inside the Try fails, the words processed so far are still
                    ' joined and returned.
                    funcGroßbuchstaben = Trim(Join(strGroß, " "))
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Same rules as funcGroßbuchstaben but splitting on "-" only, so spaces inside a segment are
    ''' not word breaks: "anna-maria müller" becomes "Anna-Maria müller". Input without a hyphen or
    ''' shorter than two characters comes back unchanged.
    ''' </summary>
    Function funcGroßbuchstaben_mit_Bindestrich(ByVal a As String) As String
        If Len(a) < 2 Or InStr(a, "-") = 0 Then
            funcGroßbuchstaben_mit_Bindestrich = a
        Else
            a = Trim(a)
            Dim strGroß As String()
            strGroß = Split(a, "-")
            For i = LBound(strGroß) To UBound(strGroß)
                If strGroß(i) = "" OrElse Val(strGroß(i)) <> 0 Then

                ElseIf strGroß(i) = "von" Or strGroß(i) = "der" Or strGroß(i) = "van" Or strGroß(i) = "de" Or strGroß(i) = "vom" Or strGroß(i) = "und" Or strGroß(i) = "zu" _
                                Or strGroß(i) = "vor" Or strGroß(i) = "an" Or strGroß(i) = "am" Or strGroß(i) = "auf" Or strGroß(i) = "sen." Or strGroß(i) = "jun." Or strGroß(i) = "aus" _
                                Or strGroß(i) = "dem" Or strGroß(i) = "z." Or strGroß(i) = "Hd." Or strGroß(i) = "di" Or strGroß(i) = "u." Or strGroß(i) = "e.V." Or strGroß(i) = "der" _
                                Or strGroß(i) = "die" Or strGroß(i) = "das" Or strGroß(i) = "é" Or strGroß(i) = "des" Or strGroß(i) = "c/o" Or strGroß(i) = "für" Or strGroß(i) = "den" Or strGroß(i) = "in" Or strGroß(i) = "z.H." Or strGroß(i) = "mbH" Or _
                                strGroß(i) = "V." Or strGroß(i) = "a." Or strGroß(i) = "a." Or strGroß(i) = "d." Or strGroß(i) = "zum" Or strGroß(i) = "aD" Or strGroß(i) = "med." Or strGroß(i) = "dent." Then
                Else
                    Mid(strGroß(i), 1, 1) = UCase(Mid(strGroß(i), 1, 1))
                End If
            Next
            funcGroßbuchstaben_mit_Bindestrich = Trim(Join(strGroß, "-"))
        End If
    End Function
    ''' <summary>
    ''' Counts running processes with the same name as this one; the current process is included, so
    ''' a lone instance yields 1 and returns False, and any count above one means another instance
    ''' exists.
    ''' </summary>
    Public Function AppPrevInstance(Optional ByVal bShowMsg As Boolean = True, Optional ByVal bAppActivate As Boolean = True) As Boolean
        If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then
            If bShowMsg Then MsgBox("Das Programm:" + vbLf + vbLf + ProgVariablen.Programmtext + vbLf + vbLf + "wird bereits ausgeführt und kann nur einmal gestartet werden!")
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Overwrites Kosten_neu.txt in the general data folder using the system default encoding. Each
    ''' entry from index 0 to maxKosten inclusive becomes 27 value lines followed by a "*" line, so
    ''' the field order here is the file layout and adding or reordering a field changes it.
    ''' </summary>
    Public Sub Kosten_speichern()
        Dim pfad As String
        Dim strZeile As String
        Dim fileOUT As StreamWriter = Nothing
        pfad = ProgVariablen.PfadDaten_allgemein + "Kosten_neu.txt"
        Try
            fileOUT = My.Computer.FileSystem.OpenTextFileWriter(pfad, False, System.Text.Encoding.Default)
            For i As Integer = 0 To maxKosten
                fileOUT.WriteLine(Kosten(i).BelegNr)
                fileOUT.WriteLine(Kosten(i).Jahr)
                fileOUT.WriteLine(Kosten(i).Entfernung)
                fileOUT.WriteLine(Kosten(i).DS_Quelle)
                fileOUT.WriteLine(Kosten(i).dblKosten)
                fileOUT.WriteLine(Kosten(i).dblBeihilfe_erstattet)
                fileOUT.WriteLine(Kosten(i).dblVers_erstattet)
                fileOUT.WriteLine(Kosten(i).dblKosten_nichterstattet)
                fileOUT.WriteLine(Kosten(i).dblFK_Taxi)
                fileOUT.WriteLine(Kosten(i).dblFK_ÖPNV)
                fileOUT.WriteLine(Kosten(i).dblfrei)
                fileOUT.WriteLine(Kosten(i).KostenArt)
                fileOUT.WriteLine(Kosten(i).KostenGrund)
                fileOUT.WriteLine(Kosten(i).Patient)
                fileOUT.WriteLine(Kosten(i).Rechnungsgeber)
                fileOUT.WriteLine(Kosten(i).Bemerkung)
                fileOUT.WriteLine(Kosten(i).kostenScanDokument)
                fileOUT.WriteLine(Kosten(i).Belegart)
                fileOUT.WriteLine(Kosten(i).strBelegNr)
                fileOUT.WriteLine(Kosten(i).Beihilfeberechtigter)
                fileOUT.WriteLine(Kosten(i).strfrei)
                ' Converting to a short date string and back drops the time of day, so the written
                ' value is the date at midnight in the current culture's format.
                fileOUT.WriteLine(CDate(Kosten(i).dtDatum.ToShortDateString()))
                fileOUT.WriteLine(Kosten(i).flag_Steuerrelevant)
                fileOUT.WriteLine(Kosten(i).flag_Zuzahlungsrelevant)
                fileOUT.WriteLine(Kosten(i).flag_im_Archiv)
                fileOUT.WriteLine(Kosten(i).byFahrtkostenArt)
                fileOUT.WriteLine(Kosten(i).byQuelle)
                strZeile = "*"
                fileOUT.WriteLine(strZeile)
            Next
            fileOUT.Close()

        Catch ex As Exception
            If fileOUT IsNot Nothing Then fileOUT.Close()
            MsgBox(ex.Message.ToString() & vbNewLine & vbNewLine & "Source: " & ex.StackTrace.ToString(), MsgBoxStyle.Critical, "Fehler bei Kosten speichern...")
            Beep()
        Finally
            ' Finally runs after success and after failure alike, so the cost-file version number
            ' 52 is stored and settings are saved even when writing broke off partway.
            If fileOUT IsNot Nothing Then fileOUT.Close()
            Einstellungen.byVersionDateiKosten = 52
            Einstellungen_speichern()

        End Try
    End Sub

End Class
