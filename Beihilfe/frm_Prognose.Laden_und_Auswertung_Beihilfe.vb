Partial Public Class frm_Prognose
    Inherits System.Windows.Forms.Form

    Private Sub frm_Prognose_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Monatsnamen für die Grafik, Index 1 bis 12 wie die Monatssummen in Grafik_zeigen
        ReDim Monat(12)
        For i As Integer = 1 To 12
            Monat(i) = MonthName(i, True)
        Next

        ' Die Gruppen sind im Designer zusammengeschoben: Tabellen so breit wie ihre Spalten,
        ' Versicherung an der Stelle der Beihilfe, BRE-Tabelle unter der BRE-Rechnung
        grp_Beihilfe.Width = 1150
        DaGr_Beihilfe.Size = New Size(1135, grp_Beihilfe.Height - DaGr_Beihilfe.Top - 6)
        grp_Vers.Bounds = grp_Beihilfe.Bounds
        DaGr_Vers.Size = DaGr_Beihilfe.Size
        ' Die Personenauswahl liegt über der BRE-Rechnung
        grp_BRE2.Top = grp_BRE_Auswahl_Patienten.Bottom
        grp_BRE.Bounds = New Rectangle(grp_BRE2.Left, grp_BRE2.Bottom + 5, 1170, grp_Beihilfe.Bottom - grp_BRE2.Bottom - 5)
        DaGr_BRE.Size = New Size(1153, grp_BRE.Height - DaGr_BRE.Top - 6)
        Chart.Location = New Point(btn_Grafik_schließen.Left, btn_Grafik_schließen.Bottom + 10)
        Chart.Size = New Size(1250, 580)
        grp_Grafik.Bounds = New Rectangle(8, 5, Chart.Right + 13, Chart.Bottom + 10)
        grp_Grafik.BringToFront()

        ' Mono sortiert eine Spalte nur dann nach Datum, wenn ihre Zellvorlage den Typ Date hat
        DaGr_Beihilfe.Columns(1).CellTemplate.ValueType = GetType(Date)
        DaGr_Vers.Columns(1).CellTemplate.ValueType = GetType(Date)
        ClassProgs.Betragsspalten_sortieren(DaGr_Vers)

        ' Mono verkleinert diese Felder beim Skalieren unter eine Textzeile und zeichnet dann keinen Text
        For Each Feld As Label In {lbl_Beihilfe_RE_Summe, lbl_Beihilfe_Abzug, lbl_Beihilfe_beihilfefähig, lbl_Beihilfe_erwartet, lbl_Beihilfe_erstattet,
                                   lbl_Beihilfe_erstattet_Prozent, lbl_Vers_RE_Summe, lbl_Vers_erwartet_Summe, lbl_Vers_erstattet, lbl_Vers_Prozent_erstattet, lbl_Vers_Diff,
                                   lbl_Einreichen}
            Feld.Height = Feld.Font.Height + 2
        Next

    End Sub

    Private Sub btn_schließen_Click(sender As Object, e As EventArgs) Handles btn_schließen.Click

        grp_Grafik.Visible = False
        ' Ohne Grafikart zeichnet btn_Prognose_Click beim Setzen von rdb_alle keine Grafik
        strGrafikart = ""
        Me.Hide()
        ' Das Hauptmenü wurde beim Öffnen gesperrt (btn_Prognose_Click)
        frm_Hauptmenü.Enabled = True

    End Sub

    Private Sub btn_Auswertung_Beihilfe_Click(sender As Object, e As EventArgs) Handles btn_Auswertung_Beihilfe.Click

        btn_Grafik.Visible = True
        ' Ein zweiter Klick auf die gefilterte Tabelle ("Auswertung (Tabelle Reset)") füllt sie neu
        btn_Auswertung_Beihilfe.BackColor = Color.LightGreen
        btn_Auswertung_Beihilfe.Text = "Auswertung Beihilfe"

        btn_Auswertung_Versicherung.Text = "Auswertung Versicherung"
        btn_Auswertung_Versicherung.BackColor = Color.PeachPuff
        btn_BRE.BackColor = Color.PeachPuff

        Grid_Beihilfe_füllen()

        grp_Beihilfe.Visible = True
        grp_Vers.Visible = False
        grp_BRE_Auswahl_Patienten.Visible = False
        grp_BRE.Visible = False
        grp_BRE2.Visible = False
        flag_Prognose = False
        flag_Beihilfe_auswertung = True
        flag_Vers_Auswertung = False
        lbl_Info_Prognose_Beihilfe.Visible = True

    End Sub

    ''' <summary>
    ''' Füllt DaGr_Beihilfe mit allen bei der Beihilfe beantragten Rechnungen (auch Archiv).
    ''' Abzug = Re-Summe - beihilfefähig, erwartet = beihilfefähig x Anspruch % der Person.
    ''' </summary>
    Private Sub Grid_Beihilfe_füllen()
        Dim dblErwartet As Double
        Dim intErst_Prozent As Integer

        dblSumme_Rechnungen_Beihilfe = 0
        dblBeihilfe_Abzug = 0
        dbl_Beihilfe_beihilfefähig = 0
        dbl_Beihilfe_erstattet = 0
        dbl_Beihilfe_erwartet = 0
        intBeihilfe_erstattet_Prozent = 0
        Anzahl_Positionen = 0

        With DaGr_Beihilfe
            .Visible = False
            .Rows.Clear()
            Cursor = Cursors.WaitCursor
            For i As Integer = 0 To maxAlleRechnungen
                With Rechnungen(i)
                    If .dtBeihilfe_beantragt_am <> Nothing Then
                        ClassProgs.Einzel_Einstellung_Person_laden(i)
                        dblErwartet = .dblBeihilfe_erstattungsfähig * Prozentsatz_Beihilfe / 100
                        intErst_Prozent = 0
                        If .dblBeihilfe_erstattungsfähig <> 0 Then intErst_Prozent = CInt(.dblBeihilfe_erst_Summe * 100 / .dblBeihilfe_erstattungsfähig)
                        DaGr_Beihilfe.Rows.Add(i, .dtBeihilfe_beantragt_am, .RePatient, .ReGeber, .dtReDatum, .ReTypBeihilfe, .dblReSumme,
                                               .dblReSumme - .dblBeihilfe_erstattungsfähig, .dblBeihilfe_erstattungsfähig, dblErwartet,
                                               .dblBeihilfe_erst_Summe, Prozentsatz_Beihilfe, intErst_Prozent, .dtReDatum.Year)
                        Anzahl_Positionen += 1
                        dblSumme_Rechnungen_Beihilfe += .dblReSumme
                        dblBeihilfe_Abzug += .dblReSumme - .dblBeihilfe_erstattungsfähig
                        dbl_Beihilfe_beihilfefähig += .dblBeihilfe_erstattungsfähig
                        dbl_Beihilfe_erwartet += dblErwartet
                        dbl_Beihilfe_erstattet += .dblBeihilfe_erst_Summe
                        intBeihilfe_erstattet_Prozent += intErst_Prozent
                    End If
                End With
            Next
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Descending)
            .ClearSelection()
            .Visible = True
        End With

        Summen_Beihilfe_anzeigen()
        Cursor = Cursors.Default
        Application.DoEvents()
    End Sub

    Private Sub btn_BRE_Prognose_Click(sender As Object, e As EventArgs) Handles btn_BRE.Click

        btn_Grafik.Visible = False
        btn_BRE.BackColor = Color.LightGreen
        btn_Auswertung_Beihilfe.Text = "Auswertung Beihilfe"
        btn_Auswertung_Beihilfe.BackColor = Color.PeachPuff
        btn_Auswertung_Versicherung.Text = "Auswertung Versicherung"
        btn_Auswertung_Versicherung.BackColor = Color.PeachPuff

        grp_Beihilfe.Visible = False
        grp_Vers.Visible = False
        grp_BRE_Auswahl_Patienten.Visible = True
        grp_BRE.Visible = True
        grp_BRE2.Visible = True
        flag_Prognose = True
        flag_Beihilfe_auswertung = False
        flag_Vers_Auswertung = False
        lbl_Info_Prognose_Beihilfe.Visible = False

        ' Werte der gewählten Person laden und die Tabelle füllen
        rdb_BRE_CheckedChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Jahreszeile der BRE-Prognose gewählt (rdb_BRE1 Vorjahr, rdb_BRE0 laufendes Jahr, rdb_BRE2 nächstes Jahr).
    ''' </summary>
    Private Sub rdb_BRE_Jahr_Click(sender As Object, e As EventArgs) Handles rdb_BRE0.Click, rdb_BRE1.Click, rdb_BRE2.Click
        Grid_BRE_füllen()
    End Sub

    Private Sub nurZahlen(sender As Object, e As KeyPressEventArgs) Handles tb_BRE1.KeyPress, tb_BRE2.KeyPress, tb_BRE3.KeyPress,
        tb_Selbstbehalt1.KeyPress, tb_Selbstbehalt2.KeyPress, tb_Selbstbehalt3.KeyPress
        ' nur Ziffern, Komma und Rückschritt zulassen
        e.KeyChar = CChar(ClassProgs.funcCheckEingabeKey(CStr(e.KeyChar), "Euro"))
    End Sub

    Private Sub btn_Grafik_Click(sender As Object, e As EventArgs) Handles btn_Grafik.Click
        ' Nicht leer, damit der Personen-Handler die Grafik für die gewählte Person zeichnet
        strGrafikart = "alle"
        rdb_Antragsteller_CheckedChanged(sender, e)
    End Sub

    Private Sub btn_Grafik_schließen_Click(sender As Object, e As EventArgs) Handles btn_Grafik_schließen.Click
        grp_Grafik.Visible = False
    End Sub

End Class
