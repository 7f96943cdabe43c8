Imports System.Drawing.Printing

Partial Public Class frm_Kosten
    Inherits Form

    ''' <summary>
    ''' Alle Listen laufen über dasselbe PD. Vor jedem AddHandler werden alle Druckhandler gelöst,
    ''' sonst würde eine frühere Liste auf jeder Seite mitgedruckt.
    ''' </summary>
    Private Sub Druckhandler_löschen()
        RemoveHandler PD.PrintPage, AddressOf Kosten_drucken
        RemoveHandler PD.PrintPage, AddressOf FahrtKosten_Liste_Steuer_drucken
        RemoveHandler PD.PrintPage, AddressOf allgemeine_Liste_drucken
    End Sub

    ''' <summary>
    ''' Anlage zur Steuererklärung: Fahrten zu Heilbehandlungen (Liste 11, Hochformat). Wie
    ''' Kosten_drucken: u ist die nächste Gridzeile, v die Seite, w summiert die km; alle drei
    ''' bleiben zwischen den PrintPage-Aufrufen stehen und werden nach der letzten Zeile auf 0
    ''' gesetzt.
    ''' </summary>
    Public Sub FahrtKosten_Liste_Steuer_drucken(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ClassProgs.Kopf_Drucken(e, 11, v, "", "")
        ClassProgs.DemoDruck(e, False, False)
        With e.Graphics
            pr.Millimeter(e.Graphics)
            v += 1
            For u = u To DaGr_Kosten.RowCount
                If u = DaGr_Kosten.RowCount Then
                    ' Summenzeile unter den Spalten km und Fahrkosten
                    pr.LineH(10, PY, 190, e)
                    .DrawString("Summe", pr.Font10B, pr.FColor, PX + 70, PY + 1)
                    pr.Right(w.ToString, PX + 158, PY + 1, pr.Font10B, e)
                    pr.Right(dbl_Gesamtsumme.ToString("C"), PX + 188, PY + 1, pr.Font10B, e)
                    e.HasMorePages = False
                    .DrawString(strWerbung, pr.Font8, Brushes.Black, PX, 285)
                    u = 0
                    v = 0
                    w = 0
                    Exit Sub
                End If
                ' Hochformat: Zeilen bis 265 mm, darunter Summe und Fußzeile
                If PY > 265 Then Exit For
                If DaGr_Kosten.Rows(u).Visible = True Then
                    DS = CInt(DaGr_Kosten.Item(0, u).Value)
                    With Kosten(DS)
                        e.Graphics.DrawString(.dtDatum.ToShortDateString, pr.Font8, pr.FColor, PX, PY)
                        e.Graphics.DrawString(.Patient, pr.Font8, pr.FColor, PX + 20, PY)
                        e.Graphics.DrawString(.Rechnungsgeber, pr.Font8, pr.FColor, PX + 70, PY)
                        e.Graphics.DrawString(.Belegart, pr.Font8, pr.FColor, PX + 123, PY)
                        pr.Right(.Entfernung.ToString, PX + 158, PY, pr.Font8, e)
                        pr.Right(.dblKosten.ToString("C"), PX + 188, PY, pr.Font8, e)
                        w += .Entfernung
                    End With
                    PY += 6
                    pr.LineH(10, PY - 0.5, 190, e)
                End If
            Next
            e.HasMorePages = True
        End With
    End Sub

    ''' <summary>
    ''' Anlage zur Steuererklärung: nicht erstattete Kosten (Liste 12, Querformat), Seitenführung
    ''' mit u und v wie Kosten_drucken. Die Summen sind die der sichtbaren Zeilen
    ''' (Summen_addieren). Nicht erstattete Beträge sind negativ gespeichert und werden als Betrag
    ''' gedruckt.
    ''' </summary>
    Public Sub allgemeine_Liste_drucken(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ClassProgs.Kopf_Drucken(e, 12, v, "", "")
        ClassProgs.DemoDruck(e, True, False)
        With e.Graphics
            pr.Millimeter(e.Graphics)
            v += 1
            For u = u To DaGr_Kosten.RowCount
                If u = DaGr_Kosten.RowCount Then
                    pr.LineH(10, PY, 277, e)
                    .DrawString("Summe", pr.Font10B, pr.FColor, PX + 160, PY + 1)
                    pr.Right(dbl_Gesamtsumme.ToString("C"), PX + 250, PY + 1, pr.Font10B, e)
                    pr.Right(Math.Abs(dbl_nichterstattet).ToString("C"), PX + 275, PY + 1, pr.Font10B, e)
                    e.HasMorePages = False
                    .DrawString(strWerbung, pr.Font8, Brushes.Black, PX, 200)
                    u = 0
                    v = 0
                    w = 0
                    Exit Sub
                End If
                ' Querformat: Zeilen bis 190 mm
                If PY > 190 Then Exit For
                If DaGr_Kosten.Rows(u).Visible = True Then
                    DS = CInt(DaGr_Kosten.Item(0, u).Value)
                    With Kosten(DS)
                        e.Graphics.DrawString(.dtDatum.ToShortDateString, pr.Font8, pr.FColor, PX, PY)
                        e.Graphics.DrawString(.Rechnungsgeber, pr.Font8, pr.FColor, PX + 20, PY)
                        e.Graphics.DrawString(.Patient, pr.Font8, pr.FColor, PX + 70, PY)
                        e.Graphics.DrawString(.Belegart, pr.Font8, pr.FColor, PX + 110, PY)
                        e.Graphics.DrawString(.KostenArt, pr.Font8, pr.FColor, PX + 130, PY)
                        e.Graphics.DrawString(.KostenGrund, pr.Font8, pr.FColor, PX + 160, PY)
                        pr.Right(.dblKosten.ToString("C"), PX + 250, PY, pr.Font8, e)
                        pr.Right(Math.Abs(.dblKosten_nichterstattet).ToString("C"), PX + 275, PY, pr.Font8, e)
                    End With
                    PY += 6
                    pr.LineH(10, PY - 0.5, 277, e)
                End If
            Next
            e.HasMorePages = True
        End With
    End Sub

End Class
