Imports System.Drawing.Printing

Partial Public Class frm_Prognose
    Inherits System.Windows.Forms.Form

    ' nächste Tabellenzeile und Seite für den nächsten Aufruf von Prognose_drucken
    Private Druckzeile, Druckseite As Integer

    ''' <summary>
    ''' Druckt die gezeigte Tabelle: Auswertung Beihilfe, Auswertung Versicherung oder BRE-Prognose
    ''' (Vorschau mit Druckknopf, Querformat).
    ''' </summary>
    Private Sub btn_Drucke_Click(sender As Object, e As EventArgs) Handles btn_Drucke.Click
        ' The document and its PrintPage handler are created once and then reused, so later clicks
        ' do not attach the handler a second time.
        If PD Is Nothing Then
            PD = New PrintDocument
            AddHandler PD.PrintPage, AddressOf Prognose_drucken
        End If
        With PD
            .DocumentName = "Daten Prognose"
            ' If both flags are set, the insurer name wins. With neither flag set, the document is
            ' the premium-refund grid.
            If flag_Beihilfe_auswertung Then .DocumentName = "Beihilfeauswertung"
            If flag_Vers_Auswertung Then .DocumentName = "Auswertung Versicherung"
            ' The printer is taken from the main menu's printer box.
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = True
        End With

        ' A fresh preview dialog is built on each click, and the previous one is disposed first.
        If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
        PrintPreviewDialog1 = New PrintPreviewDialog
        With PrintPreviewDialog1
            .Size = New Size(PrintviewWidth, printviewHeight)
            .Text = PD.DocumentName
            .MinimumSize = New Size(375, 250)
            .Document = PD
            pr.Druckknopf(PrintPreviewDialog1, True)
            ' The preview renders the pages through Prognose_drucken. Print then runs it again,
            ' which depends on Druckzeile and Druckseite having been reset to 0 at the end of the
            ' preview.
            If .ShowDialog() = DialogResult.OK Then PD.Print()
        End With
    End Sub

    ''' <summary>
    ''' Eine Seite der gezeigten Tabelle unter ihrem Kopf: DaGr_Beihilfe mit Liste 4, DaGr_Vers mit
    ''' Liste 13, DaGr_BRE mit Liste 3. Nur sichtbare (nicht weggefilterte) Zeilen; Druckzeile und
    ''' Druckseite gehen über die Seiten und werden nach der letzten Zeile auf 0 gesetzt.
    ''' </summary>
    Private Sub Prognose_drucken(sender As Object, e As PrintPageEventArgs)
        ' The table is picked by the same flag order as the document name, so the insurer view
        ' wins when both flags are set.
        Dim Tabelle As DataGridView = DaGr_BRE
        Dim Liste As Byte = 3
        If flag_Beihilfe_auswertung Then Tabelle = DaGr_Beihilfe : Liste = 4
        If flag_Vers_Auswertung Then Tabelle = DaGr_Vers : Liste = 13

        ' The header gets the page number before the increment, so the first page is drawn with 0.
        ClassProgs.Kopf_Drucken(e, Liste, Druckseite)
        ClassProgs.DemoDruck(e, True, False)
        pr.Millimeter(e.Graphics)
        Druckseite += 1
        With Tabelle
            ' The field Druckzeile is the loop variable, so the position survives between pages.
            ' The extra pass at RowCount marks the end and resets both counters.
            For Druckzeile = Druckzeile To .RowCount
                If Druckzeile = .RowCount Then
                    e.HasMorePages = False
                    e.Graphics.DrawString(strWerbung, pr.Font8, Brushes.Black, PX, 200)
                    Druckzeile = 0
                    Druckseite = 0
                    Exit Sub
                End If
                ' Exit For leaves Druckzeile on the row that did not fit, so the next page starts
                ' there.
                If PY > 190 Then Exit For
                ' Rows hidden by a right-click filter are skipped, but the row counter still moves
                ' past them.
                If .Rows(Druckzeile).Visible = True Then
                    ' die Zellen so, wie die Tabelle sie zeigt, unter die Spalten des Kopfes
                    Select Case Liste
                        ' The aid and insurer lists share the positions of the first six columns
                        ' and differ after that.
                        Case 4, 13
                            pr.Right(Zelle(Tabelle, 0), PX + 4, PY, pr.Font8, e)
                            e.Graphics.DrawString(Zelle(Tabelle, 1), pr.Font8, pr.FColor, PX + 7, PY)
                            e.Graphics.DrawString(Zelle(Tabelle, 2), pr.Font8, pr.FColor, PX + 33, PY)
                            e.Graphics.DrawString(Zelle(Tabelle, 3), pr.Font8, pr.FColor, PX + 75, PY)
                            e.Graphics.DrawString(Zelle(Tabelle, 4), pr.Font8, pr.FColor, PX + 120, PY)
                            e.Graphics.DrawString(Zelle(Tabelle, 5), pr.Font8, pr.FColor, PX + 140, PY)
                            If Liste = 4 Then
                                pr.Right(Zelle(Tabelle, 6), PX + 168, PY, pr.Font8, e)
                                pr.Right(Zelle(Tabelle, 7), PX + 185, PY, pr.Font8, e)
                                pr.Right(Zelle(Tabelle, 8), PX + 205, PY, pr.Font8, e)
                                pr.Right(Zelle(Tabelle, 9), PX + 223, PY, pr.Font8, e)
                                pr.Right(Zelle(Tabelle, 10), PX + 241, PY, pr.Font8, e)
                                pr.Right(Zelle(Tabelle, 11), PX + 253, PY, pr.Font8, e)
                                pr.Right(Zelle(Tabelle, 12), PX + 268, PY, pr.Font8, e)
                            Else
                                pr.Right(Zelle(Tabelle, 6), PX + 170, PY, pr.Font8, e)
                                pr.Right(Zelle(Tabelle, 7), PX + 193, PY, pr.Font8, e)
                                pr.Right(Zelle(Tabelle, 8), PX + 201, PY, pr.Font8, e)
                                pr.Right(Zelle(Tabelle, 9), PX + 225, PY, pr.Font8, e)
                                pr.Right(Zelle(Tabelle, 10), PX + 235, PY, pr.Font8, e)
                                pr.Right(Zelle(Tabelle, 11), PX + 255, PY, pr.Font8, e)
                                e.Graphics.DrawString(Zelle(Tabelle, 12), pr.Font8, pr.FColor, PX + 260, PY)
                            End If
                        ' The premium-refund list starts at column 1 and leaves out column 0,
                        ' which holds the bill index.
                        Case 3
                            e.Graphics.DrawString(Zelle(Tabelle, 1), pr.Font8, pr.FColor, PX, PY)
                            e.Graphics.DrawString(Zelle(Tabelle, 2), pr.Font8, pr.FColor, PX + 22, PY)
                            e.Graphics.DrawString(Zelle(Tabelle, 3), pr.Font8, pr.FColor, PX + 59, PY)
                            e.Graphics.DrawString(Zelle(Tabelle, 4), pr.Font8, pr.FColor, PX + 110, PY)
                            pr.Right(Zelle(Tabelle, 5), PX + 140, PY, pr.Font8, e)
                            pr.Right(Zelle(Tabelle, 6), PX + 163, PY, pr.Font8, e)
                            pr.Right(Zelle(Tabelle, 7), PX + 173, PY, pr.Font8, e)
                            pr.Right(Zelle(Tabelle, 8), PX + 192, PY, pr.Font8, e)
                            pr.Right(Zelle(Tabelle, 9), PX + 208, PY, pr.Font8, e)
                            pr.Right(Zelle(Tabelle, 10), PX + 216, PY, pr.Font8, e)
                            pr.Right(Zelle(Tabelle, 11), PX + 226, PY, pr.Font8, e)
                            pr.Right(Zelle(Tabelle, 12), PX + 245, PY, pr.Font8, e)
                            e.Graphics.DrawString(Zelle(Tabelle, 13), pr.Font8, pr.FColor, PX + 250, PY)
                    End Select
                    ' Each row is 5 units high and gets a rule underneath it.
                    PY += 5
                    pr.LineH(10, PY - 0.5, 277, e)
                End If
            Next
        End With
        ' This line is reached only through the page-full exit, so another page follows.
        e.HasMorePages = True
    End Sub

    ''' <summary>Text der Zelle in der Spalte der Druckzeile, wie die Tabelle sie zeigt.</summary>
    Private Function Zelle(Tabelle As DataGridView, Spalte As Integer) As String
        ' FormattedValue returns the text as the grid shows it, so N2 strings and raw numbers
        ' print the way they look on screen.
        Return CStr(Tabelle.Item(Spalte, Druckzeile).FormattedValue)
    End Function

End Class
