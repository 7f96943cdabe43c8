Imports System.IO

Public Class frm_Ende

    ''' <summary>
    ''' Ein Button je Laufwerk A: bis Z:. ClassProg.Drive_setzen(2) beschriftet die bereiten Laufwerke
    ''' der Reihe nach mit "X:\(Name)", färbt Wechseldatenträger grün und macht sie sichtbar.
    ''' </summary>
    Friend btnArray_Geräte(25) As System.Windows.Forms.Button

    ''' <summary>
    ''' Statt eines Laufwerks ein beliebiges Verzeichnis für die zusätzliche Sicherung wählen.
    ''' </summary>
    Private btn_Verzeichnis As System.Windows.Forms.Button

    Private Sub frm_Ende_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub

        If btnArray_Geräte(0) Is Nothing Then
            For i As Integer = 0 To 25
                btnArray_Geräte(i) = New System.Windows.Forms.Button
                With btnArray_Geräte(i)
                    .Location = New Point(10 + (i Mod 4) * 155, 25 + (i \ 4) * 45)
                    .Size = New Size(150, 40)
                    .FlatStyle = FlatStyle.Flat
                    .Cursor = Cursors.Hand
                End With
                grp_Laufwerke.Controls.Add(btnArray_Geräte(i))
                AddHandler btnArray_Geräte(i).Click, AddressOf Laufwerk_Click
            Next
            btn_Verzeichnis = New System.Windows.Forms.Button With {.Text = "Verzeichnis wählen ...", .Location = New Point(10 + 2 * 155, 25 + 6 * 45),
                                                                     .Size = New Size(305, 40), .FlatStyle = FlatStyle.Flat, .Cursor = Cursors.Hand}
            grp_Laufwerke.Controls.Add(btn_Verzeichnis)
            AddHandler btn_Verzeichnis.Click, AddressOf Verzeichnis_Click
        End If

        ' Laufwerke können seit dem letzten Aufruf gewechselt haben.
        For i As Integer = 0 To 25
            btnArray_Geräte(i).Visible = False
            btnArray_Geräte(i).BackColor = Color.Gainsboro
        Next
        ClassProgs.Drive_setzen(2)
    End Sub

    ''' <summary>
    ''' Zippt die Daten aller Nutzer wie Datensicherunganlegen, aber nach X:\Datensicherung_Beihilfe\.
    ''' Der Ordnername enthält strNameSicherung, so findet Drive_setzen(1) die Sicherung beim Restaurieren.
    ''' </summary>
    Private Sub Laufwerk_Click(sender As Object, e As EventArgs)
        Dim strLaufwerk As String = CType(sender, Button).Text.Substring(0, 3)
        Sicherung_anlegen(strLaufwerk & strNameSicherung & "\", CType(sender, Button).Text)
    End Sub

    ''' <summary>
    ''' Die Sicherung in ein gewähltes Verzeichnis; btn_Selber_Suchen im Hauptmenü findet sie dort.
    ''' </summary>
    Private Sub Verzeichnis_Click(sender As Object, e As EventArgs)
        Using Dialog As New FolderBrowserDialog With {.Description = "Verzeichnis für die zusätzliche Datensicherung wählen"}
            If Dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            Sicherung_anlegen(Dialog.SelectedPath & "\", Dialog.SelectedPath)
        End Using
    End Sub

    Private Sub Sicherung_anlegen(strZiel As String, strAnzeige As String)
        Dim strZipDatei As String = strZiel & strNameSicherung & "_" & Format(Now, "yyyy-MM-dd_HH-mm-ss") & ".zip"

        If MsgBox("Datensicherung auf " & strAnzeige & " anlegen?" & lf2 & strZipDatei, MsgBoxStyle.Question + MsgBoxStyle.YesNo, strPA) = MsgBoxResult.No Then Exit Sub

        Try
            Directory.CreateDirectory(strZiel)
        Catch ex As Exception
            MsgBox("Das Gerät zur Sicherung ist nicht bereit.", MsgBoxStyle.Exclamation, strPI)
            Exit Sub
        End Try

        Cursor = Cursors.WaitCursor
        Zipper.zippen(ProgVariablen.PfadFirma & "Beihilfe\Daten\", strZipDatei)
        Cursor = Cursors.Default

        If File.Exists(strZipDatei) Then
            MsgBox("Datensicherung angelegt:" & lf2 & strZipDatei, MsgBoxStyle.Information, strPI)
        End If
    End Sub

    Private Sub btn_Programm_beenden_Click(sender As Object, e As EventArgs) Handles btn_Programm_beenden.Click
        Cursor = Cursors.WaitCursor

        ' Spaltenbreiten der Kostentabelle sichern; btn_Kosten im Hauptmenü liest sie wieder ein.
        Try
            Dim STR_Writer As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(ProgVariablen.PfadDaten & "DaGr_Kosten_Spalten.txt", False, System.Text.Encoding.Default)
            For Each Spalte As DataGridViewColumn In frm_Kosten.DaGr_Kosten.Columns
                STR_Writer.WriteLine(Spalte.Width)
            Next
            STR_Writer.Close()
        Catch ex As Exception
            Beep()
        End Try

        frm_Hauptmenü.Programmende()
    End Sub

    Private Sub btn_zurück_Click(sender As Object, e As EventArgs) Handles btn_zurück.Click
        Me.Hide()
        With frm_Hauptmenü
            .btn_Ende.BackColor = Color.Gainsboro
            .Enabled = True
            .Show()
        End With
    End Sub

End Class
