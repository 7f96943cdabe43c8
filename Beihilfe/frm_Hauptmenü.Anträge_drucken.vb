Imports System.Drawing.Printing

Partial Public Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nächste Gridzeile und Seite (ab 0) der Antragstabelle. Beide bleiben zwischen den
    ''' PrintPage-Aufrufen stehen und werden nach der letzten Zeile auf 0 gesetzt.
    ''' </summary>
    Private Zeile_Anträge_drucken, Seite_Anträge_drucken As Integer

    ''' <summary>
    ''' Druckt die Tabelle DaGr_Anträge (Kopf 7 "Status Anträge", Querformat), eine Seite je
    ''' Aufruf. Kopf_Drucken setzt PX auf 15, die Spalten folgen seinen Überschriften.
    ''' </summary>
    Private Sub pd_PrintPage(sender As Object, e As PrintPageEventArgs)
        ClassProgs.Kopf_Drucken(e, 7, Seite_Anträge_drucken, "", "")
        ClassProgs.DemoDruck(e, True, False)
        pr.Millimeter(e.Graphics)
        Seite_Anträge_drucken += 1
        With DaGr_Anträge
            For Zeile_Anträge_drucken = Zeile_Anträge_drucken To .RowCount
                If Zeile_Anträge_drucken = .RowCount Then
                    e.HasMorePages = False
                    e.Graphics.DrawString(strWerbung, pr.Font8, Brushes.Black, PX, 200)
                    Zeile_Anträge_drucken = 0
                    Seite_Anträge_drucken = 0
                    Exit Sub
                End If
                ' Querformat: ab 190 mm ist die Seite voll
                If PY > 190 Then Exit For
                If .Rows(Zeile_Anträge_drucken).Visible = True Then
                    With .Rows(Zeile_Anträge_drucken)
                        e.Graphics.DrawString(CDate(.Cells("xAntragvom").Value).ToShortDateString, pr.Font10, pr.FColor, PX, PY)
                        e.Graphics.DrawString(.Cells("xbei").Value.ToString, pr.Font10, pr.FColor, PX + 30, PY)
                        pr.Right(CDbl(.Cells("xSumme").Value).ToString("N2"), PX + 83, PY, pr.Font10, e)
                        pr.Right(CDbl(.Cells("xSummeErwartet").Value).ToString("N2"), PX + 113, PY, pr.Font10, e)
                        pr.Right(CDbl(.Cells("xSummeerhalten").Value).ToString("N2"), PX + 143, PY, pr.Font10, e)
                        pr.Right(CDbl(.Cells("xDifferenz").Value).ToString("N2"), PX + 173, PY, pr.Font10, e)
                        pr.Right(.Cells("xprozent").Value.ToString, PX + 190, PY, pr.Font10, e)
                        ' Offene Anträge haben kein Erstattungsdatum und keine Laufzeit.
                        If IsDate(.Cells("xErstattetam").Value) Then
                            e.Graphics.DrawString(CDate(.Cells("xErstattetam").Value).ToShortDateString, pr.Font10, pr.FColor, PX + 195, PY)
                            pr.Right(.Cells("xTage").Value.ToString, PX + 245, PY, pr.Font10, e)
                        End If
                    End With
                    PY += 6
                    pr.LineH(10, PY - 0.5, 277, e)
                End If
            Next
        End With
        e.HasMorePages = True
    End Sub

End Class
