Imports System.IO

Partial Public Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Eine Impfung im Impfstatus einer Person. Die Daten sind Text, so wie sie eingegeben wurden.
    ''' </summary>
    Public Structure Impfung1
        Friend Impfung As String
        Friend Datum As String
        Friend Bemerkung As String
        Friend Auffrischung As String
    End Structure

    ''' <summary>
    ''' Impfstatus der Person, die zuletzt mit Impfdaten_einlesen gelesen wurde (0 bis maxImpfungen).
    ''' </summary>
    Public Impfungen(200) As Impfung1
    Public maxImpfungen As Integer = -1

    ''' <summary>
    ''' Liest PfadDaten\Impfdaten_[Person].txt, ein Feld je Zeile. Version 0 (byVersionDateiImpfen = 0):
    ''' je Impfung 3 Zeilen Impfung, Datum, Bemerkung. Version 1: dazu als 4. Zeile die nächste
    ''' Auffrischung. Ohne Datei ist der Impfstatus leer.
    ''' </summary>
    Public Sub Impfdaten_einlesen(Person As String)
        Dim Pfad As String = ProgVariablen.PfadDaten & "Impfdaten_" & Person & ".txt"
        Dim id As Integer = 0

        If File.Exists(Pfad) Then
            Dim STR_Reader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(Pfad, System.Text.Encoding.Default)
            Try
                While Not STR_Reader.EndOfStream
                    Impfungen(id).Impfung = STR_Reader.ReadLine()
                    Impfungen(id).Datum = STR_Reader.ReadLine()
                    Impfungen(id).Bemerkung = STR_Reader.ReadLine()
                    If Einstellungen.byVersionDateiImpfen = 0 Then
                        Impfungen(id).Auffrischung = ""
                    Else
                        Impfungen(id).Auffrischung = STR_Reader.ReadLine()
                    End If
                    id += 1
                End While
            Catch ex As Exception
                Beep()
                MsgBox("Es wurde ein Datenfehler festgestellt beim Impfstatus." & vbLf & vbLf &
                       "Eventuell hilft eine Datenrestauration.", MsgBoxStyle.Exclamation, "Datenfehler")
            Finally
                STR_Reader.Close()
            End Try
        End If

        maxImpfungen = id - 1

    End Sub

    ''' <summary>
    ''' Schreibt Impfungen(0 bis maxImpfungen) im Format der Version 1 nach PfadDaten\Impfdaten_[Person].txt.
    ''' </summary>
    Public Sub Impfdaten_speichern_neu(Person As String)
        Dim Pfad As String = ProgVariablen.PfadDaten & "Impfdaten_" & Person & ".txt"

        Try
            Dim STR_Writer As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(Pfad, False, System.Text.Encoding.Default)
            For id As Integer = 0 To maxImpfungen
                With Impfungen(id)
                    STR_Writer.WriteLine(.Impfung)
                    STR_Writer.WriteLine(.Datum)
                    STR_Writer.WriteLine(.Bemerkung)
                    STR_Writer.WriteLine(.Auffrischung)
                End With
            Next
            STR_Writer.Close()
        Catch ex As Exception
            Beep()
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical, "Fehler beim Speichern des Impfstatus")
        End Try

    End Sub

End Class
