Partial Public Class frm_Kosten
    Inherits Form

    ''' <summary>
    ''' Liest die Listen Kostenart und Kostengrund und richtet Tabelle und die Gruppe der
    ''' zumutbaren Belastung ein, die der Designer nur als Platzhalter anlegt.
    ''' </summary>
    Private Sub frm_Kosten_Load(sender As Object, e As EventArgs) Handles Me.Load
        Kostenarten_einlesen()
        Kostengrund_einlesen()

        With DaGr_Kosten.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Gray
            .ForeColor = Color.White
            .Font = New Font(DaGr_Kosten.Font, FontStyle.Bold)
        End With
        DaGr_Kosten.Size = New Size(ScreenWidth - 100, ScreenHeight - 200)

        With grp_Selbstbehalt
            .Location = New Point(352, 64)
            .Size = New Size(820, 600)
        End With
    End Sub

    Private Sub btn_schließen_Click(sender As Object, e As EventArgs) Handles btn_schließen.Click
        Druckhandler_löschen()
        grp_Kosten.Visible = False
        grp_Selbstbehalt.Visible = False
        ' Die Umschaltungen in der Tabelle (steuerrelevant, Zuzahlung, Archiv) werden hier gesichert.
        ClassProgs.Kosten_speichern()

        Me.Hide()
        frm_Hauptmenü.Show()
        frm_Hauptmenü.Enabled = True
        frm_Hauptmenü.btn_Kosten.BackColor = Color.LightGray
    End Sub

    Private Sub DaGr_Kosten_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DaGr_Kosten.CellMouseDoubleClick
        If e.RowIndex = -1 Or e.Button <> MouseButtons.Left Then Exit Sub
        DS = CInt(DaGr_Kosten.Item(0, e.RowIndex).Value)
        grp_Selbstbehalt.Visible = False
        grp_Kosten.Text = " Kostenpunkt " & Kosten(DS).strBelegNr & " bearbeiten"
        Datensatz_setzen()
        grp_Kosten.Visible = True
    End Sub

    ''' <summary>
    ''' Im Auswahlmodus (Knopf Coral) erscheint mit der ersten gewählten Zeile der Knopf, der die
    ''' Auswahl verschiebt oder löscht.
    ''' </summary>
    Private Sub DaGr_Kosten_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DaGr_Kosten.CellContentClick
        If btn_für_Archiv_auswählen.BackColor = Color.Coral Then btn_Ins_Archiv_verschieben.Visible = True
    End Sub

    Private Sub DaGr_Kosten_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles DaGr_Kosten.ColumnWidthChanged
        Spalten_Kosten_setzen()
        btn_Reset_Grid.Enabled = True
        btn_Reset_Grid.BackColor = Color.LightGreen
    End Sub

    ''' <summary>
    ''' Im Archivmodus werden die gewählten Belege endgültig gelöscht, sonst ins Archiv verschoben.
    ''' </summary>
    Private Sub btn_Ins_Archiv_verschieben_Click(sender As Object, e As EventArgs) Handles btn_Ins_Archiv_verschieben.Click
        If flag_Modus_archiv = False Then
            If MsgBox("Auswahl in das Archiv verschieben?", MsgBoxStyle.Question + MsgBoxStyle.YesNo +
                      MsgBoxStyle.DefaultButton2, strPA) = MsgBoxResult.Yes Then
                With DaGr_Kosten
                    For n = 0 To .RowCount - 1
                        If .Rows(n).Selected Then
                            DS = CInt(DaGr_Kosten.Item(0, n).Value)
                            Kosten(DS).flag_im_Archiv = True
                        End If
                    Next
                End With
            End If
        Else
            If MsgBox("Auswahl endgültig löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo +
                      MsgBoxStyle.DefaultButton2, strPA) = MsgBoxResult.Yes Then
                With DaGr_Kosten
                    For n = 0 To .RowCount - 1
                        If .Rows(n).Selected Then
                            DS = CInt(DaGr_Kosten.Item(0, n).Value)
                            Kosten_default_setzen(DS)
                        End If
                    Next
                End With
            End If
        End If

        ClassProgs.Kosten_speichern()
        ClassProgs.Kosten_einlesen()
        DaGr_Kosten.MultiSelect = False
        btn_Ins_Archiv_verschieben.Visible = False
        btn_für_Archiv_auswählen.Text = "Funktion: Verschiebung ins Archiv"
        btn_für_Archiv_auswählen.BackColor = Color.LightGreen
        DaGr_Kosten_füllen()
    End Sub

    ''' <summary>
    ''' Jede Änderung an einem Feld des Belegs gibt das Speichern frei, nur nicht, während
    ''' Datensatz_setzen die Felder aus dem Beleg füllt.
    ''' </summary>
    Private Sub Eingabe_geändert(sender As Object, e As EventArgs) Handles cbo_Patient.TextChanged, cbo_Rechnungsgeber.TextChanged,
        chk_Steuerrelevant.CheckedChanged, chk_Zuzahlungsrelevant.CheckedChanged, dtp_Datum.ValueChanged, lbl_Scanverknüpfung.TextChanged,
        tb_BelegNr.TextChanged, tb_Bemerkung.TextChanged, tb_Entfernung.TextChanged, tb_Jahr.TextChanged, tb_Kostengrund.TextChanged, tb_Summe.TextChanged
        If flag_Datensatz_setzen Then Exit Sub
        btn_Kosten_speichern.BackColor = Color.Tomato
        btn_Kosten_speichern.Enabled = True
    End Sub

    Private Sub nurZahlen(sender As Object, e As KeyPressEventArgs) Handles tb_BelegNr.KeyPress, tb_Jahr.KeyPress
        e.KeyChar = CChar(ClassProgs.funcCheckEingabeKey(CStr(e.KeyChar), "Zahlen0-9"))
    End Sub

    Private Sub nurEuro(sender As Object, e As KeyPressEventArgs) Handles tb_Summe.KeyPress, tb_Einkünfte.KeyPress
        e.KeyChar = CChar(ClassProgs.funcCheckEingabeKey(CStr(e.KeyChar), "Euro"))
    End Sub

    Private Sub tb_Jahr_Enter(sender As Object, e As EventArgs) Handles tb_Jahr.Enter
        tb_Jahr.BackColor = Color.Yellow
    End Sub

    Private Sub tb_Jahr_Leave(sender As Object, e As EventArgs) Handles tb_Jahr.Leave
        tb_Jahr.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Die Fahrtart gilt dem Beleg, der in grp_Kosten offen ist; vorher (der Designer setzt "keine
    ''' Fahrtkosten") gibt es keinen, dessen Fahrtkostenart zu setzen wäre.
    ''' </summary>
    Private Sub rdb_Fahrtkosten_Click(sender As Object, e As EventArgs) Handles rdb_PKW.Click, rdb_Taxi.Click, rdb_ÖPNV.Click, rdb_keine_Fahrtkosten.Click,
        rdb_PKW.CheckedChanged, rdb_ÖPNV.CheckedChanged, rdb_keine_Fahrtkosten.CheckedChanged
        If Not grp_Kosten.Visible Then Exit Sub
        Fahrtkosten_setzen()
    End Sub

    ''' <summary>
    ''' Zumutbare Belastung nach § 33 Abs. 3 EStG, stufenweise (neues Urteil): jeder Satz gilt nur
    ''' für den Teil der Einkünfte in seiner Stufe (bis 15.340, bis 51.130, darüber). Ohne Kinder
    ''' nach Grund- oder Splittingtabelle 5/6/7 bzw. 4/5/6 %, mit 1 bis 2 Kindern 2/3/4 %, ab 3
    ''' Kindern 1/1/2 %. Beispiel Splitting, 40.000: 613,60 + 1.233,00 = 1.846,60.
    ''' </summary>
    Private Sub zumutbare_Belastung_berechnen(sender As Object, e As EventArgs) Handles tb_Einkünfte.Leave,
        rdb_Grundtabelle.CheckedChanged, rdb_Splittingtabelle.CheckedChanged, rdb_Kinder0.CheckedChanged, rdb_Kinder1.CheckedChanged, rdb_Kinder3.CheckedChanged
        tb_Einkünfte.BackColor = Color.White
        If Not IsNumeric(tb_Einkünfte.Text) Then Exit Sub
        Dim dblEinkünfte As Double = CDbl(tb_Einkünfte.Text)
        Dim Prozent() As Integer
        Dim Stufe() As Double

        If rdb_Kinder3.Checked Then
            Prozent = {1, 1, 2}
        ElseIf rdb_Kinder1.Checked Then
            Prozent = {2, 3, 4}
        ElseIf rdb_Grundtabelle.Checked Then
            Prozent = {5, 6, 7}
        Else
            Prozent = {4, 5, 6}
        End If
        Stufe = {Math.Min(dblEinkünfte, 15340) * Prozent(0) / 100,
                 Math.Max(Math.Min(dblEinkünfte, 51130) - 15340, 0) * Prozent(1) / 100,
                 Math.Max(dblEinkünfte - 51130, 0) * Prozent(2) / 100}

        lbl_Prozent_Stufe1.Text = CStr(Prozent(0))
        lbl_Prozent_Stufe2.Text = CStr(Prozent(1))
        lbl_Prozent_Stufe3.Text = CStr(Prozent(2))
        lbl_zumutbar_Stufe1.Text = Stufe(0).ToString("C")
        lbl_zumutbar_Stufe2.Text = Stufe(1).ToString("C")
        lbl_zumutbar_Stufe3.Text = Stufe(2).ToString("C")
        lbl_Summe_zumutbare_Belastung.Text = (Stufe(0) + Stufe(1) + Stufe(2)).ToString("C")
        lbl_Summe_Selbstbehalt.Text = lbl_Summe_zumutbare_Belastung.Text
    End Sub

    Private Sub cmd_Hilfe_MouseUp(sender As Object, e As MouseEventArgs) Handles cmd_Hilfe.MouseUp
        Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei)
    End Sub

End Class
