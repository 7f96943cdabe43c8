Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SeaShell: öffnet frm_Fahrtkosten, das die Rechnung als Fahrtkosten- oder allgemeinen Beleg
    ''' in die Kostenverwaltung übernimmt. LightSalmon (Rechnung ist schon dort, Datensatz_setzen
    ''' hat DSKosten gesetzt): der Beleg wird aus der Kostenverwaltung gelöscht.
    ''' </summary>
    Private Sub btn_zur_Verwaltung_Click(sender As Object, e As EventArgs) Handles btn_zur_Verwaltung.Click
        If btn_zur_Verwaltung.BackColor = Color.LightSalmon Then
            If MsgBox("Soll der Beleg " & Kosten(DSKosten).strBelegNr & " aus der Kostenverwaltung gelöscht werden?",
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo, strPA) = MsgBoxResult.No Then Exit Sub
            frm_Kosten.Kosten_default_setzen(DSKosten)
            ClassProgs.Kosten_speichern()
            Rechnungen(DS).flag_inKosten = False
            ClassProgs.Rechnungen_speichern()
            btn_zur_Verwaltung.BackColor = Color.SeaShell
            btn_zur_Verwaltung.Image = My.Resources.Resources.dateiSpeichern
            btn_zur_Verwaltung.Text = "Beleg in die Kosten-" & vbCrLf & "verwaltung aufnehmen"
        Else
            ' Die Entfernung des Rechnungsgebers für die Fahrt mit dem PKW
            For i As Integer = 0 To maxAdressen
                If Adresse(i).Name = cbo_von.Text Then
                    frm_Fahrtkosten.lbl_Entfernung.Text = Adresse(i).intKM & " km"
                    Exit For
                End If
            Next
            ' Die Form wird nur versteckt: ohne gewählte Fahrtart übernimmt "als allgemeiner Beleg"
            ' die Rechnung, nicht die Fahrt vom letzten Mal.
            frm_Fahrtkosten.rdb_PKW.Checked = False
            frm_Fahrtkosten.rdb_Taxi.Checked = False
            frm_Fahrtkosten.rdb_ÖPNV.Checked = False
            ' frm_Fahrtkosten gibt die Rechnung beim Schließen wieder frei.
            grp_Rechnungen.Enabled = False
            frm_Fahrtkosten.Show()
        End If
    End Sub

End Class
