Imports System.Drawing.Printing

Partial Public Class frm_Arztbesuche
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Druckzeile ist die nächste Gridzeile, Druckseite die Seite (ab 0). Beide bleiben zwischen
    ''' den PrintPage-Aufrufen stehen und werden erst nach der letzten Zeile auf 0 gesetzt. Zeile
    ''' wird anderswo als Schleifenvariable benutzt und taugt dafür nicht.
    ''' </summary>
    Private Druckzeile, Druckseite As Integer

    ''' <summary>
    ''' Liste der Arztbesuche (Kopf 2, Querformat), eine Seite je Aufruf; nur sichtbare Zeilen von
    ''' DaGr_Besuche. Spalten wie Adressenliste_drucken.
    ''' </summary>
    Sub Arztbesuche_drucken(sender As Object, e As PrintPageEventArgs)
        ClassProgs.Kopf_Drucken(e, 2, Druckseite, "", "")
        ClassProgs.DemoDruck(e, True, False)
        PX = 15
        pr.Millimeter(e.Graphics)
        Druckseite += 1
        With DaGr_Besuche
            ' Läuft bis RowCount: das ist die Endmarke, die die Fußzeile schreibt und den Druck beendet.
            For Druckzeile = Druckzeile To .RowCount
                If Druckzeile = .RowCount Then
                    e.HasMorePages = False
                    e.Graphics.DrawString(strWerbung, pr.Font8, Brushes.Black, PX, 200)
                    Druckzeile = 0
                    Druckseite = 0
                    Exit Sub
                Else
                    ' Ab 190 mm ist die Seite voll; dieselbe Zeile kommt zuerst auf die nächste Seite.
                    If PY > 190 Then
                        Exit For
                    Else
                        If .Rows(Druckzeile).Visible = True Then
                            ' Spalte 0 ist der Index in Besuche, nicht die Gridposition.
                            DS = CType(.Item(0, Druckzeile).Value, Integer)
                            pr.Right(CStr(DS), PX, PY, pr.Font10, e)
                            With e.Graphics
                                .DrawString(Besuche(DS).Besuchsdatum.ToShortDateString, pr.Font8, pr.FColor, PX + 2, PY)
                                .DrawString(Besuche(DS).Termin, pr.Font8, pr.FColor, PX + 2, PY + 3)
                                .DrawString(Besuche(DS).Besuchbei, pr.Font8, pr.FColor, PX + 25, PY)
                                .DrawString(Besuche(DS).BesuchPatient, pr.Font8, pr.FColor, PX + 25, PY + 3)
                                .DrawString(Besuche(DS).Besuchsgrund, pr.Font8, pr.FColor, PX + 85, PY)
                                .DrawString(Besuche(DS).BesuchArbeit, pr.Font8, pr.FColor, PX + 85, PY + 3)
                                .DrawString(Besuche(DS).BesuchMedikamente, pr.Font8, pr.FColor, PX + 155, PY)
                                If Besuche(DS).BefundScan <> Nothing Then
                                    ' nur der Dateiname, ohne Pfad
                                    .DrawString(Besuche(DS).BefundScan.Substring(Besuche(DS).BefundScan.LastIndexOf("\") + 1), pr.Font8, pr.FColor, PX + 155, PY + 3)
                                End If
                                If Besuche(DS).dblFahrtkosten > 0 Then
                                    pr.Right(Besuche(DS).dblFahrtkosten.ToString("C"), PX + 255, PY, pr.Font8, e)
                                End If
                                pr.LineH(10, PY + 6.5, 275, e)
                                ' Jeder Besuch belegt 7 mm: zwei Zeilen und der Trennstrich.
                                PY = PY + 7
                            End With
                        End If
                    End If
                End If
            Next
        End With
        e.HasMorePages = True
    End Sub

End Class
