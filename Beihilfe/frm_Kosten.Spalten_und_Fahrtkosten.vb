Partial Public Class frm_Kosten
    Inherits Form

    ''' <summary>
    ''' Setzt die vier Summenfelder über ihre Spalten im Grid (6 Summe, 7 nicht erstattet,
    ''' 8 steuerrelevant, 9 zuzahlungsrelevant), so wie Spalten_Rechnungen_setzen bei den Rechnungen.
    ''' Gezählt werden nur sichtbare Spalten; die Spalte des Beihilfeberechtigten nur bei 2 Nutzern,
    ''' weil der Aufrufer im Hauptmenü sie erst nach diesem Aufruf ein- oder ausblendet.
    ''' </summary>
    Public Sub Spalten_Kosten_setzen()
        Dim Summenfelder() As Label = {lbl_Gesamtsumme, lbl_Summe_nichterstattet, lbl_Summe_steuerrelevant, lbl_Summe_zuzahlungsrelevant}
        Dim xPos As Integer
        Dim flag_sichtbar As Boolean

        With DaGr_Kosten
            xPos = .Left + 1
            If .RowHeadersVisible Then xPos += .RowHeadersWidth
            For i As Integer = 0 To .ColumnCount - 1
                If i >= 6 And i <= 9 Then
                    Summenfelder(i - 6).Location = New Point(xPos, 41)
                    Summenfelder(i - 6).Size = New Size(.Columns(i).Width, 19)
                End If
                If .Columns(i).Name = "xBeihilfeberechtigter" Then
                    flag_sichtbar = (Einstellungen.byNutzer = 2)
                Else
                    flag_sichtbar = .Columns(i).Visible
                End If
                If flag_sichtbar Then xPos += .Columns(i).Width
            Next
        End With

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Rechnet die Fahrtkosten des Belegs DS nach dem gewählten Verkehrsmittel:
    ''' PKW = Entfernung x km-Pauschale (Art 3), Taxi (Art 2) und ÖPNV (Art 1) mit den Preisen aus
    ''' der Adresse (Fahrtkosten_Preise_setzen). Die Belegart-Texte sind die, die Datensatz_setzen
    ''' wieder erkennt. Nicht erstattet wird als negativer Betrag geführt.
    ''' </summary>
    Private Sub Fahrtkosten_setzen()
        If flag_Datensatz_setzen Then Exit Sub
        Dim dblBetrag As Double

        With Kosten(DS)
            If rdb_PKW.Checked Then
                .byFahrtkostenArt = 3
                lbl_Belegart.Text = "PKW"
                dblBetrag = .Entfernung * Einstellungen.dbl_KM_Pauschale
            ElseIf rdb_Taxi.Checked Then
                .byFahrtkostenArt = 2
                lbl_Belegart.Text = "Taxi"
                dblBetrag = .dblFK_Taxi
            ElseIf rdb_ÖPNV.Checked Then
                .byFahrtkostenArt = 1
                lbl_Belegart.Text = "ÖPNV"
                dblBetrag = .dblFK_ÖPNV
            Else
                ' keine Fahrtkosten: Beträge und Belegart bleiben wie sie sind
                .byFahrtkostenArt = 0
                Exit Sub
            End If
        End With

        tb_Kostenart.Text = "Fahrtkosten"
        tb_Summe.Text = dblBetrag.ToString("C")
        tb_Summe_nicht_erstattet.Text = (dblBetrag * (-1)).ToString("C")
        btn_Kosten_speichern.BackColor = Color.Tomato
        btn_Kosten_speichern.Enabled = True
    End Sub

End Class
