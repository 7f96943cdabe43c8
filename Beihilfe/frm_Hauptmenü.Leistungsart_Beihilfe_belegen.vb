Imports System.IO

Partial Public Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Belegt die Leistungsarten der Beihilfe in frm_Rechnungen aus Daten_allgemein\Dateiname. Jede
    ''' Zeile ist ein Eintrag "Kürzel  Text" (zwei Leerzeichen trennen).
    ''' </summary>
    Public Sub Listfeld_Leistungsart_Beihilfe_belegen(Dateiname As String)
        With frm_Rechnungen.lst_Leistungsart_Beihilfe
            ' The list is cleared first, so it stays empty when the file is missing.
            .Items.Clear()
            If File.Exists(ProgVariablen.PfadDaten_allgemein & Dateiname) Then
                Dim reader As StreamReader = Nothing
                Try
                    ' Encoding.Default reads the file with the system's ANSI code page.
                    reader = My.Computer.FileSystem.OpenTextFileReader(ProgVariablen.PfadDaten_allgemein & Dateiname, System.Text.Encoding.Default)
                    Do While Not reader.EndOfStream
                        Dim strZeile As String = reader.ReadLine()
                        ' Blank lines are skipped; every other line is added unchanged.
                        If strZeile <> "" Then .Items.Add(strZeile)
                    Loop
                Catch ex As Exception
                    Beep()
                    ' The message names the file, so the user can tell which list failed.
                    MsgBox(ex.Message.ToString & vbNewLine & vbNewLine & Dateiname, MsgBoxStyle.Critical, "Fehler in Leistungsarten einlesen...")
                Finally
                    ' Lines read before an error stay in the list. The reader is closed in every
                    ' case.
                    If reader IsNot Nothing Then reader.Close()
                End Try
            End If
        End With
    End Sub

End Class
