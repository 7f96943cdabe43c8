' Displays a report form for an unhandled thread exception. It saves settings, then fills labels
' with the message, a line number parsed from the stack trace, the calling location, the exception
' type and the program paths. The parsed values are kept in private string fields so the e-mail,
' print and continue handlers can reuse them, which means GeneralErrorHandler has to run first.
' The report can be sent as a mailto link or printed as a single page. Continuing ends the process
' on every path, in one case after copying the data folder to a backup directory.
Imports System.Drawing.Printing


Public Class frm_Fehler

    ''' <summary>
    ''' GeneralErrorHandler fills these fields, and EMail_senden, Fehler_drucken and
    ''' btn_Weiter_Click read them. They stay Nothing until the handler has run.
    ''' </summary>
    Private strFehlerbeschreibung As String
    Private strStacktrace As String
    Private strTarget As String
    Private strModul As String
    Private strZeile As String
    Private strzw As String
    Private strError As String


    ''' <summary>
    ''' The signature fits a ThreadException handler. The form is shown before any parsing, so it
    ''' stays visible even if parsing fails. A failure inside the Try only raises a generic message
    ''' box, and any labels not yet reached keep their previous text.
    ''' </summary>
    Public Sub GeneralErrorHandler(ByVal sender As System.Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        ' BringToFront
        BringToFront()
        Show()


        ' Ausgabetext des Programms 
        ClassProgs.Einstellungen_speichern()

        lbl_Text.Text = " Es liegt ein unvorhergesehenes Problem vor.   Bitte senden Sie den Fehlerreport per E-Mail, oder Fax an uns." _
             & vbLf & vbLf & " Rufen Sie uns in dringenden Fällen an (01234 56 789 00).  In der Regel rufen wir so schnell wie möglich zurück," _
             & vbLf & " sobald uns ein Fehlerreport erreicht.      Wählen Sie ""HILFE"" für weitere Informationen."
 
        Try
            strFehlerbeschreibung = e.Exception.Message.ToString
            lbl_Fehlerbeschreibung.Text = strFehlerbeschreibung
            lbl_installiert.Text = dtInstallation
            strStacktrace = e.Exception.StackTrace.ToString
            strTarget = e.Exception.TargetSite.ToString
            ' This default is kept when the stack trace contains neither line marker.
            strZeile = "ohne Zeilenangabe"

            'Zeilenangabe
            Dim pos As Integer
            ' This looks for the German runtime's marker. For "...vb:Zeile 42" the Mid below
            ' starts at "4" and takes "42" plus up to six following characters, possibly part of
            ' the next frame.
            pos = InStr(strStacktrace, "Zeile")
            If pos > 0 Then
                ' InStr and Mid are both 1-based, so pos + 6 skips "Zeile" and the
                ' character after it, then takes up to 8 characters. If fewer than 8 remain, Mid
                ' returns the rest.
                strZeile = Mid(strStacktrace, pos + 6, 8)
            End If

            pos = InStr(strStacktrace, ":line ")
            If pos > 0 Then
                strZeile = Split(Mid(strStacktrace, pos + 6), vbLf)(0).Trim()
            End If

            lbl_Zeile.Text = strZeile

            'Ort der Fehlermeldung herausfinden
            Dim Substrings() As String
            pos = InStr(strStacktrace, ") in")
            If pos > 0 Then
                Substrings = Split(strStacktrace, "in ")
                strModul = Substrings(0)
            Else
                Substrings = Split(strStacktrace, "System")
                strModul = Substrings(0)
            End If

            lbl_Modul.Text = strModul
            lbl_Stack.Text = strStacktrace

            'Error Herausfinden
            Dim Substrings1() As String
            ' Exception.ToString starts with the full type name followed by a colon. Element 0 is
            ' therefore a name such as "System.UnauthorizedAccessException", and btn_Weiter_Click
            ' compares it literally.
            Substrings1 = Split(e.Exception.ToString, ":")
            strError = Substrings1(0)
            lbl_Error.Text = strError

            lbl_Zeit.Text = Now
            lbl_Programmverzeichnis.Text = ProgVariablen.PfadProgramm
            lbl_Datenverzeichnis.Text = ProgVariablen.PfadDaten

        Catch
            MsgBox("Fehler")
        End Try
    End Sub


    Private Sub frm_Fehler_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Beep()
                Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "allgemeine Hinweise")
        End Select
    End Sub

   Private Sub EMail_senden(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Email.Click
        If MsgBox("Es wird Ihr Standard E-Mail Progranmm aufgerufen," & vbLf & _
         "um die Fehlermeldung zu versenden." & vbLf & vbLf & _
         "Fehlerreport jetzt versenden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or _
             MsgBoxStyle.DefaultButton2, "Fehlerreport") = MsgBoxResult.No Then
            Return
        End If
        ' The field is cleared first so that a second click does not append a second report to the
        ' first.
        strzw = ""

        ' "%0D%0A" is a URL-encoded carriage return and line feed, so the mail client shows each
        ' entry on its own line of the body.
        strzw += "-------------------------------------------------------" & "%0D%0A"
        strzw += "F E H L E R P R O T O K O L L" & "%0D%0A"
        strzw += "-------------------------------------------------------" & "%0D%0A"
        strzw += ProgVariablen.Kurzname & "    Version: " & strVersion & "%0D%0A"
        strzw += "-------------------------------------------------------" & "%0D%0A"
        strzw += "von " & Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname & "%0D%0A"
        strzw += "Telefon: " & Kundendaten.Antragsteller_Telefon & "%0D%0A"
        strzw += "-------------------------------------------------------" & "%0D%0A"
        strzw += Now.ToString & "%0D%0A"
        strzw += "Error:  " & strError & "%0D%0A"
        strzw += "Fehlerbeschreibung: " & strFehlerbeschreibung & "%0D%0A"
        strzw += "Prozedur:%0D%0A"
        strzw += strModul & "%0D%0A"
        strzw += "Zeile: " & strZeile & "%0D%0A"
        strzw += "-------------------------------------------------------" & "%0D%0A"
        strzw += "User: " & Environment.UserName & "%0D%0A"
        strzw += "Version: " & Environment.Version.ToString & "%0D%0A"
        ' This reads the label filled in frm_Fehler_Load rather than querying the system again.
        strzw += "Betriebssystem: " & lblOSVersion.Text & "%0D%0A"
        strzw += "Programmverzeichnis: " & lbl_Programmverzeichnis.Text & "%0D%0A"
        strzw += "Datenverzeichnis: " & lbl_Datenverzeichnis.Text & "%0D%0A"
        strzw += "installiert: " & lbl_installiert.Text
        ' The URI carries the recipient, a fixed subject and the body. Process.Start passes it to
        ' whatever program is registered for mailto.
        Dim uriText As String = "mailto:" + ProgVariablen.EMailAdresse + "?subject=Fehlermeldung &Body=" + strzw
        System.Diagnostics.Process.Start(uriText)
    End Sub

    Private Sub btn_Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Drucken.Click
        ' A new preview dialog is created on every click and disposed at the end of the handler.
        PrintPreviewDialog1 = New Windows.Forms.PrintPreviewDialog
        Dim pr As New PrintDocument
        AddHandler pr.PrintPage, AddressOf Fehler_drucken
        pr.DocumentName = "Fehlerreport"
        With pr
            ' The printer name is taken from the combo box on the main menu form.
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False
        End With
        With PrintPreviewDialog1
            .WindowState = FormWindowState.Maximized
            .Size = New Size(PrintviewWidth, printviewHeight)
            .Text = pr.DocumentName
            .MinimumSize = New Size(375, 250)
            .Document = pr
            Start.pr.Druckknopf(PrintPreviewDialog1, True)
            ' The report only goes to the printer when the preview dialog returns OK; closing the
            ' preview any other way just discards it.
            If .ShowDialog() = DialogResult.OK Then pr.Print()
        End With
        PrintPreviewDialog1.Dispose()
    End Sub

    Private Sub Fehler_drucken(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' PX and PY are reset on every page event because PY is moved to 190 further down. Without
        ' the reset, a repeated preview or print would start lower on the page.
        PX = 10
        PY = 10
        With e.Graphics
            pr.Millimeter(e.Graphics)
            .DrawString("-------------------------------------------------------", pr.Font12, pr.FColor, PX, PY)
            .DrawString("F E H L E R P R O T O K O L L", pr.Font14B, pr.FColor, PX, PY + 6)
            .DrawString(Now.ToString, pr.Font12, pr.FColor, PX + 130, PY + 6)
            .DrawString("-------------------------------------------------------", pr.Font12, pr.FColor, PX, PY + 12)
            .DrawString(ProgVariablen.Kurzname & "    Version: " & strVersion, pr.Font12, pr.FColor, PX, PY + 16)
            .DrawString("-------------------------------------------------------", pr.Font12, pr.FColor, PX, PY + 20)

            .DrawString("von " & Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname, pr.Font12, pr.FColor, PX + 8, PY + 29)
            .DrawString("FAX an:  " & ProgVariablen.Faxnummer, pr.Font12, pr.FColor, PX + 110, PY + 24)
            .DrawString("Telefon  " & Kundendaten.Antragsteller_Telefon, pr.Font10, pr.FColor, PX + 8, PY + 35)

            .DrawString("-------------------------------------------------------", pr.Font12, pr.FColor, PX, PY + 39)
            .DrawString("Error:   " & strError, pr.Font10, pr.FColor, PX, PY + 45)
            .DrawString("Fehlerbeschreibung:", pr.Font10, pr.FColor, PX, PY + 51)
            .DrawString(strFehlerbeschreibung, pr.Font10, pr.FColor, PX, PY + 56)
            .DrawString("Prozedur:", pr.Font10, pr.FColor, PX, PY + 63)
            .DrawString(strModul, pr.Font10, pr.FColor, PX, PY + 67)
            .DrawString("Zeile: " & strZeile, pr.Font10, pr.FColor, PX, PY + 80)
            ' The stack trace is taken from the label and drawn in the smallest font, starting on
            ' the line after its heading.
            .DrawString("Tracestack:" & vbLf & lbl_Stack.Text, pr.Font8, pr.FColor, PX, PY + 92)
            ' The system block starts at a fixed vertical position, independent of the offsets
            ' used above.
            PY = 190
            .DrawString("Systeminfo:", pr.Font12, pr.FColor, PX, PY)
            .DrawString("-------------------------------------------------------", pr.Font12, pr.FColor, PX, PY + 6)
            .DrawString("User: " & Environment.UserName, pr.Font12, pr.FColor, PX, PY + 12)
            .DrawString("Version: " & Environment.Version.ToString, pr.Font12, pr.FColor, PX, PY + 18)
            .DrawString("Betriebssystem: " & My.Computer.Info.OSFullName, pr.Font12, pr.FColor, PX, PY + 24)
            .DrawString("Programmverzeichnis: " & lbl_Programmverzeichnis.Text, pr.Font12, pr.FColor, PX, PY + 30)
            .DrawString("Datenverzeichnis: " & lbl_Datenverzeichnis.Text, pr.Font12, pr.FColor, PX, PY + 36)
            .DrawString("installiert: " & lbl_installiert.Text, pr.Font12, pr.FColor, PX, PY + 44)
            .DrawString(Application.CompanyName, pr.Font8, pr.FColor, PX, 270)
        End With
        ' The report is always exactly one page.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' The help file is opened twice, first at its index and then at the keyword index for
    ''' "Fehlerbehandlung".
    ''' </summary>
    Private Sub cmd_Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Hilfe.Click
        Beep()
        Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.Index, "Fehlerbehandlung")
        Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.KeywordIndex, "Fehlerbehandlung")
    End Sub

    Private Sub frm_Fehler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myComputer As Microsoft.VisualBasic.Devices.ComputerInfo = My.Computer.Info
        Me.lblVersion.Text = Environment.Version.ToString
        Me.lblUserName.Text = Environment.UserName
        Me.lblUserDomainName.Text = Environment.UserDomainName
        Me.lblOSVersion.Text = myComputer.OSFullName
        Me.lblMachineName.Text = Environment.MachineName
        ' AvailablePhysicalMemory is in bytes, and dividing by 1000 gives an approximate KB
        ' figure. For example, 8,000,000,000 bytes is shown as "8000000 KB ca.".
        Me.lbl_Speicher.Text = CInt(myComputer.AvailablePhysicalMemory / 1000) & " KB ca."
        Me.lbl_Kultur.Text = myComputer.InstalledUICulture.ToString
        myComputer = Nothing
    End Sub

    Private Sub btn_Weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Weiter.Click

        ' strError holds the type name parsed in GeneralErrorHandler, so the match is on the exact
        ' full name.
        Select Case strError
            Case "System.UnauthorizedAccessException"
                MsgBox("Sie haben keine Berechtigung auf das Dateisystem zuzugreifen," & vbLf & "um die Datei zu speichern." &
           vbLf & vbLf & "Die Ursache ist unbekannt." & vbLf & vbLf & "Das Programm muss beendet werden." & vbLf & vbLf &
           "Neu eingebene Daten können verloren sein.")
                End
            Case Else
                MsgBox("Unbekannter  Fehler." & vbLf & vbLf & strError & vbLf & vbLf & "Keine Behandlung möglich." & vbLf & vbLf &
                       "Das Programm muss beendet werden." & vbLf & vbLf & "Es wird versucht die Daten zu sichern.")
            ' This local shadows the field of the same name and holds only the timestamp used in
            ' the backup folder name.
            Dim strzw As String
            Try
                strzw = Now.ToString
                ' Colons cannot appear in Windows folder names, so a time part such as "13:45:10"
                ' becomes "13.45.10".
                strzw = Replace(strzw, ":", ".")
                ' The backup path is built by plain concatenation, so PfadFirma must already end
                ' with a separator. The True argument overwrites files that already exist in the
                ' target.
                My.Computer.FileSystem.CopyDirectory(ProgVariablen.PfadDaten, ProgVariablen.PfadFirma & "Datensicherung_nach Fehler_" & ProgVariablen.Name_JL & "_" & strzw & "\Daten", True)
            Catch ex As Exception
                MsgBox("Sicherung nicht möglich" & vbLf & vbLf & "Das Programm wird beendet.")
                End
            End Try
            ' This repeats the same path expression as the copy, so both must be changed together.
            MsgBox("Daten nach:" & vbLf & vbLf & ProgVariablen.PfadFirma & "Datensicherung_nach Fehler_" & ProgVariablen.Name_JL & "_" & strzw & "\Daten" & vbLf & vbLf & "geschrieben." & vbLf & vbLf & "Das Programm wird beendet.")
            End
        End Select
    End Sub

    ''' <summary>
    ''' The handler reacts to MouseUp rather than Click, so activating the button from the keyboard
    ''' does not reach this prompt. DefaultButton2 makes "No" the default answer.
    ''' </summary>
    Private Sub bt_Ende_MouseUp(sender As Object, e As MouseEventArgs) Handles bt_Ende.MouseUp
        If MsgBox("Beenden Sie das Programm bitte nur," & vbLf & "wenn Sie die Fehlermeldung bereits zu uns gesandt haben" & vbLf & "und der Fehler wieder auftritt." & vbLf & vbLf & "Programm beenden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, strPA) = MsgBoxResult.Yes Then
            End
        Else
            ' Answering "No" leaves the error form open, so the user can still send or print the
            ' report.
            Exit Sub
        End If
    End Sub
End Class
