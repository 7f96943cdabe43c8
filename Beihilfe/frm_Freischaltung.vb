Imports System.Drawing.Printing

Public Class frm_Freischaltung

    ''' <summary>
    ''' PD serves both the preview and the real print, and WithEvents binds PD_PrintPage and
    ''' PD_EndPrint to it, so both passes run through the same handlers.
    ''' </summary>
    Private WithEvents PD As New PrintDocument

    ''' <summary>
    ''' Die Vollversion gilt nur mit einer gültigen Lizenzdatei des Herstellers
    ''' (PfadDaten_allgemein &amp; ProgVariablen.Lizenz &amp; ".dat"). Wie deren Inhalt geprüft wird, ist
    ''' nicht Teil dieses Programms: keine Datei wird als gültig anerkannt, und ohne Datei gilt
    ''' ohnehin die Demoversion. Das Programm läuft deshalb immer als Demoversion.
    ''' </summary>
    Public Sub Lizenz_prüfen()
        flag_Vollversion = False
    End Sub

    Private Sub frm_Freischaltung_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' The status is rebuilt each time the form is shown, because the order state can change
        ' while it is hidden.
        If Me.Visible Then Status_anzeigen()
    End Sub

    ''' <summary>
    ''' Programmstatus_setzen schreibt den Status in die Statuszeile des Hauptmenüs und zeigt
    ''' btn_Bestellung nur, solange keine Bestellung gedruckt wurde.
    ''' </summary>
    Private Sub Status_anzeigen()
        ' This must run before ToolStripStatusVersion.Text is read below, since the label copies
        ' the status line that this call writes.
        ClassProgs.Programmstatus_setzen()
        lbl_Programmstatus.Text = "Programmstatus:" & lf2 & frm_Hauptmenü.ToolStripStatusVersion.Text & lf2 &
                                  "installiert seit: " & dtInstallation.ToShortDateString
        ' Both conditions must hold: the order hint appears only in the demo version and only
        ' until an order has been printed.
        If Not flag_Vollversion And Not Einstellungen.BestellungGedruckt Then
            lbl_Programmstatus.Text &= lf2 & "Zur kostenlosen Freischaltung zu einer Vollversion im lfd. Jahr" & vbLf &
                                       "senden Sie uns bitte Ihre Registrierung/Bestellung."
        End If
    End Sub

    Private Sub btn_Bestellung_Click(sender As Object, e As EventArgs) Handles btn_Bestellung.Click
        ' Die Lizenz wird auf Name, Vorname und Geburtstag des Antragstellers ausgestellt.
        If Kundendaten.Antragsteller_Name = "" Or Kundendaten.Antragsteller_Vorname = "" Then
            Beep()
            MsgBox("Bitte erst Ihre persönlichen Daten eingeben.", MsgBoxStyle.Exclamation, strPI)
            Exit Sub
        End If

        With PD
            .DocumentName = "Bestellung"
            ' The printer chosen in the main menu is set before the preview, so the print started
            ' after OK goes to it.
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = False
        End With

        Dim PrintPreviewDialog1 As New PrintPreviewDialog
        With PrintPreviewDialog1
            .Size = New Size(PrintviewWidth, printviewHeight)
            .Text = PD.DocumentName
            .MinimumSize = New Size(375, 250)
            .Document = PD
            pr.Druckknopf(PrintPreviewDialog1, True)
            ' PD.Print renders the pages a second time for the printer, and only this pass gets
            ' past the IsPreview check in PD_EndPrint.
            If .ShowDialog() = DialogResult.OK Then PD.Print()
        End With
    End Sub

    ''' <summary>
    ''' Erst der Druck, nicht die Vorschau, schließt die Bestellung ab (auch über den Druckknopf
    ''' der Vorschau).
    ''' </summary>
    Private Sub PD_EndPrint(sender As Object, e As PrintEventArgs) Handles PD.EndPrint
        ' Building the preview also raises EndPrint, so without this check merely viewing the
        ' order would count as printed.
        If PD.PrintController.IsPreview Then Exit Sub

        Einstellungen.BestellungGedruckt = True
        ClassProgs.Einstellungen_speichern()
        ' Called again so the label drops the order hint at once.
        Status_anzeigen()

        MsgBox("Bitte senden Sie die Bestellung/Registrierung unterschrieben an:" & lf2 &
               ProgVariablen.Firma & vbLf & ProgVariablen.Adresse & vbLf & ProgVariablen.EMailAdresse, MsgBoxStyle.Information, strPI)
    End Sub

    Private Sub PD_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PD.PrintPage
        pr.Millimeter(e.Graphics)
        ' PX and PY are shared position fields, so they are reset on every page; otherwise a print
        ' after a preview would start where the preview ended.
        PX = 25
        PY = 20

        With e.Graphics
            ' Absender
            .DrawString(Kundendaten.Antragsteller_Anrede & " " & Kundendaten.Antragsteller_Vorname & " " & Kundendaten.Antragsteller_Name, pr.Font10, pr.FColor, PX, PY)
            ' The sender lines sit 5 apart, so with PY = 20 the e-mail line lands at 40.
            .DrawString(Kundendaten.Antragsteller_Weg, pr.Font10, pr.FColor, PX, PY + 5)
            .DrawString(Kundendaten.Antragsteller_PLZ & " " & Kundendaten.Antragsteller_Ort, pr.Font10, pr.FColor, PX, PY + 10)
            .DrawString("Tel.: " & Kundendaten.Antragsteller_Telefon, pr.Font10, pr.FColor, PX, PY + 15)
            .DrawString("E-Mail: " & Kundendaten.Antragsteller_EMail, pr.Font10, pr.FColor, PX, PY + 20)

            ' Empfänger
            .DrawString(ProgVariablen.Firma & vbLf & ProgVariablen.Adresse, pr.Font10, pr.FColor, PX, PY + 35)
            ' The date is right-aligned at 185, on the same row as the recipient block (PY + 35 =
            ' 55).
            pr.Right(Date.Today.ToShortDateString, 185, PY + 35, pr.Font10, e)

            ' The body starts at a fixed 100, whatever the height of the address block above.
            PY = 100
            .DrawString("Bestellung/Registrierung", pr.Font14B, pr.FColor, PX, PY)
            .DrawString("Hiermit bitte ich um die Freischaltung des Programms" & vbLf &
                        ProgVariablen.Programmtext & "  (Version " & strVersion & ")" & vbLf &
                        "zur Vollversion für das Jahr " & Date.Today.Year & ".", pr.Font10, pr.FColor, PX, PY + 12)

            .DrawString("Die Lizenz wird ausgestellt auf:", pr.Font10B, pr.FColor, PX, PY + 35)
            .DrawString("Name:", pr.Font10, pr.FColor, PX, PY + 42)
            ' The values at PX + 40 = 65 form a second column beside their labels.
            .DrawString(Kundendaten.Antragsteller_Name, pr.Font10B, pr.FColor, PX + 40, PY + 42)
            .DrawString("Vorname:", pr.Font10, pr.FColor, PX, PY + 48)
            .DrawString(Kundendaten.Antragsteller_Vorname, pr.Font10B, pr.FColor, PX + 40, PY + 48)
            .DrawString("Geburtstag:", pr.Font10, pr.FColor, PX, PY + 54)
            .DrawString(Kundendaten.Antragesteller_dtGeburt.ToShortDateString, pr.Font10B, pr.FColor, PX + 40, PY + 54)
            .DrawString("installiert seit:", pr.Font10, pr.FColor, PX, PY + 60)
            .DrawString(dtInstallation.ToShortDateString, pr.Font10B, pr.FColor, PX + 40, PY + 60)

            ' The signature line lies at PY + 100 = 200, with its caption just below at 201.
            pr.LineH(PX, PY + 100, 80, e)
            .DrawString("Datum, Unterschrift", pr.Font8, pr.FColor, PX, PY + 101)
        End With

        ' The order always fits on one page.
        e.HasMorePages = False
    End Sub

    Private Sub btn_schließen_Click(sender As Object, e As EventArgs) Handles btn_schließen.Click
        ' Hide keeps the form and PD for the next call; the main menu is re-enabled and its button
        ' color reset.
        Me.Hide()
        With frm_Hauptmenü
            .btn_Lizenz.BackColor = Color.Gainsboro
            .Enabled = True
            .Show()
        End With
    End Sub

End Class
