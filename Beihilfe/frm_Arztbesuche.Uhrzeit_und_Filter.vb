Partial Public Class frm_Arztbesuche
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Legt die Stundenknöpfe 07 bis 20 in grp_Termin an, unter "Stunde setzen...." und links von
    ''' grp_Minute. Ein Klick setzt die Stunde und zeigt die Minutenwahl.
    ''' </summary>
    Private Sub Uhrzeit_bilden()
        ReDim btnArray_Geräte(13)
        For i As Integer = 0 To 13
            btnArray_Geräte(i) = New System.Windows.Forms.Button
            With btnArray_Geräte(i)
                .Text = Format(i + 7, "00")
                .Size = New Size(40, 30)
                .Location = New Point(8 + i * 43, 28)
                .Font = grp_Minute.Font
                .BackColor = Color.Coral
                .Cursor = Cursors.Hand
            End With
            AddHandler btnArray_Geräte(i).Click, AddressOf Stunde_Click
            grp_Termin.Controls.Add(btnArray_Geräte(i))
        Next
    End Sub

    Private Sub Stunde_Click(sender As Object, e As EventArgs)
        strStunde = CType(sender, System.Windows.Forms.Button).Text
        grp_Minute.Visible = True
        If strMinute <> "" Then Termin_bilden()
    End Sub

    ''' <summary>
    ''' Bildet den Termin "HH:mm" aus Stunde und Minute. So wird er gespeichert, an ":" getrennt
    ''' (Datensatz_setzen) und als Uhrzeit gelesen (Outlook, Google).
    ''' </summary>
    Private Sub Termin_bilden()
        If strStunde = "" Or strMinute = "" Then Exit Sub
        strUhrzeitTermin = strStunde & ":" & strMinute
        grp_Termin.Text = "Termin: " & strUhrzeitTermin
        btn_Termin_löschen.Visible = True
        If Not flag_Datensatz_setzen Then btn_Arztbesuch_speichern.BackColor = Color.Tomato
    End Sub

    ''' <summary>
    ''' Blendet alle Zeilen aus, deren Zelle in der Spalte nicht dem Suchbegriff entspricht. Frühere
    ''' Filter bleiben bestehen, bis "Tabelle Reset". Anzahl und Fahrtkosten zählen die sichtbaren
    ''' Zeilen, die auch "Auswahl ins Archiv" verarbeitet.
    ''' </summary>
    Public Sub GridBesuche_Filtern(Suchbegriff As String, Spalte As Integer)
        Dim iZ As Integer
        FKosten = 0
        With DaGr_Besuche
            .Visible = False
            Application.DoEvents()
            Cursor = Cursors.WaitCursor
            For i As Integer = 0 To .RowCount - 1
                If Suchbegriff <> CStr(.Item(Spalte, i).Value) Then
                    .Rows(i).Visible = False
                ElseIf .Rows(i).Visible Then
                    iZ += 1
                    FKosten += CDbl(.Item("xKosten", i).Value)
                End If
            Next
            .ClearSelection()
            .Visible = True
        End With
        lbl_Fahrtkosten.Text = "Fahrtkosten: " & FKosten.ToString("N2") & " €"
        lbl_Besuche.Text = "angezeigte Besuche: " & iZ
        btn_Reset_Grid.Enabled = True
        btn_Reset_Grid.BackColor = Color.LightGreen
        btn_Ins_Archiv_verschieben.Visible = True
        Cursor = Cursors.Default
        Application.DoEvents()
    End Sub

End Class
