''' <summary>
''' Shows one person's vaccination records in a grid and writes edits back through arrays shared
''' with frm_Hauptmenü. Impfstatus_anzeigen first saves any pending edits, then has
''' frm_Hauptmenü.Impfdaten_einlesen load the records into Impfungen(0..maxImpfungen) and copies
''' them into the grid. Cell edits and row deletions set flag_geändert and turn the save button red.
''' Impfdaten_übernehmen copies the grid rows back into Impfungen and stores them for strPerson.
''' Hiding the form also saves pending edits.
''' </summary>
Public Class frm_Impfstatus

    ''' <summary>
    ''' Person, deren Impfstatus die Tabelle zeigt ("Antragsteller", "Ehegatte", "Kind1" bis "Kind6").
    ''' </summary>
    Private strPerson As String = ""
    ''' <summary>
    ''' Set by cell edits and row deletion, and cleared after loading or saving.
    ''' </summary>
    Private flag_geändert As Boolean
    ''' <summary>
    ''' True only while code fills the grid, so those added rows do not count as user edits.
    ''' </summary>
    Private flag_Tabelle_füllen As Boolean

    Private Sub frm_Impfstatus_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            Impfstatus_anzeigen()
        Else
            ' Auch Hauptmenü_Reset blendet die Form aus; Änderungen werden dabei gespeichert.
            If flag_geändert Then Impfdaten_übernehmen()
        End If
    End Sub

    ''' <summary>
    ''' Liest und zeigt den Impfstatus der Person, die Impfperson nennt.
    ''' </summary>
    Public Sub Impfstatus_anzeigen()
        ' Pending edits are saved before the shared Impfungen array is overwritten and strPerson
        ' changes, so they go to the previous person.
        If flag_geändert Then Impfdaten_übernehmen()

        strPerson = Impfperson
        frm_Hauptmenü.Impfdaten_einlesen(strPerson)

        With Kundendaten
            ' For any other value the label keeps its previous text.
            Select Case strPerson
                Case "Antragsteller"
                    lbl_Person.Text = "Impfstatus:  " & .Antragsteller_Vorname & " " & .Antragsteller_Name
                Case "Ehegatte"
                    lbl_Person.Text = "Impfstatus:  " & .Ehegatte_Vorname & " " & .Ehegatte_Name
                Case "Kind1"
                    lbl_Person.Text = "Impfstatus:  " & .Kind1_Vorname & " " & .Kind1_Nachname
                Case "Kind2"
                    lbl_Person.Text = "Impfstatus:  " & .Kind2_Vorname & " " & .Kind2_Nachname
                Case "Kind3"
                    lbl_Person.Text = "Impfstatus:  " & .Kind3_Vorname & " " & .Kind3_Nachname
                Case "Kind4"
                    lbl_Person.Text = "Impfstatus:  " & .Kind4_Vorname & " " & .Kind4_Nachname
                Case "Kind5"
                    lbl_Person.Text = "Impfstatus:  " & .Kind5_Vorname & " " & .Kind5_Nachname
                Case "Kind6"
                    lbl_Person.Text = "Impfstatus:  " & .Kind6_Vorname & " " & .Kind6_Nachname
            End Select
        End With

        flag_Tabelle_füllen = True
        DaGr_Impfungen.Rows.Clear()
        With frm_Hauptmenü
            ' maxImpfungen is the last used index, so -1 adds no rows and 2 adds three.
            For i As Integer = 0 To .maxImpfungen
                DaGr_Impfungen.Rows.Add(.Impfungen(i).Impfung, .Impfungen(i).Datum, .Impfungen(i).Auffrischung, .Impfungen(i).Bemerkung)
            Next
        End With
        flag_Tabelle_füllen = False

        flag_geändert = False
        btn_Impfdaten_speichern.BackColor = Color.Gainsboro
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Übernimmt die Zeilen der Tabelle (ohne Impfung = leere Zeile) und speichert sie für strPerson.
    ''' </summary>
    Private Sub Impfdaten_übernehmen()
        ' Commits a cell still being edited so that its value is read below.
        DaGr_Impfungen.EndEdit()
        With frm_Hauptmenü
            ' Rows are renumbered from 0 and rows without a vaccination name are dropped. For
            ' example, grid rows A, empty, B become Impfungen(0)=A and Impfungen(1)=B, with
            ' maxImpfungen=1.
            .maxImpfungen = -1
            For Each Zeile As DataGridViewRow In DaGr_Impfungen.Rows
                ' IsNewRow excludes the grid's blank input row.
                If Not Zeile.IsNewRow AndAlso CStr(Zeile.Cells("xImpfung").Value) <> "" Then
                    .maxImpfungen += 1
                    .Impfungen(.maxImpfungen).Impfung = CStr(Zeile.Cells("xImpfung").Value)
                    .Impfungen(.maxImpfungen).Datum = CStr(Zeile.Cells("xDatum").Value)
                    .Impfungen(.maxImpfungen).Auffrischung = CStr(Zeile.Cells("xAuffrischung").Value)
                    .Impfungen(.maxImpfungen).Bemerkung = CStr(Zeile.Cells("xBemerkung").Value)
                End If
            Next
            .Impfdaten_speichern_neu(strPerson)
        End With
        flag_geändert = False
        btn_Impfdaten_speichern.BackColor = Color.Gainsboro
    End Sub

    Private Sub DaGr_Impfungen_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DaGr_Impfungen.CellValueChanged
        If flag_Tabelle_füllen Then Exit Sub
        flag_geändert = True
        btn_Impfdaten_speichern.BackColor = Color.Tomato
    End Sub

    Private Sub btn_Impfdaten_speichern_Click(sender As Object, e As EventArgs) Handles btn_Impfdaten_speichern.Click
        Impfdaten_übernehmen()
    End Sub

    Private Sub btn_Zeile_löschen_Click(sender As Object, e As EventArgs) Handles btn_Zeile_löschen.Click
        With DaGr_Impfungen
            ' The row leaves only the grid. The shared array changes on the next save.
            If .CurrentRow Is Nothing OrElse .CurrentRow.IsNewRow Then Exit Sub
            If MsgBox("Impfung " & CStr(.CurrentRow.Cells("xImpfung").Value) & " löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, strPA) = MsgBoxResult.No Then Exit Sub
            .Rows.Remove(.CurrentRow)
        End With
        flag_geändert = True
        btn_Impfdaten_speichern.BackColor = Color.Tomato
    End Sub

    Private Sub btn_schließen_Click(sender As Object, e As EventArgs) Handles btn_schließen.Click
        ' Hiding rather than closing raises VisibleChanged, which saves pending edits.
        Me.Hide()
    End Sub

End Class
