' Stand-in for Microsoft Outlook's interop library (Microsoft.Office.Interop.Outlook), which no
' package registry serves; Outlook is a host program and there is no COM here. It holds only the
' members that Beihilfe calls to enter a doctor's appointment into the calendar.
' Where the appointments land: AppointmentItem.Save appends the appointment as an iCalendar entry
' (a VCALENDAR block holding one VEVENT) to the text file
'     <My Documents>\Outlook\Kalender.ics
' (Environment.SpecialFolder.MyDocuments; on Linux/Mono that is the home folder), which a user can
' read or import into any calendar program. As in Outlook, Save stores the item as it is at that
' moment: changes made after the last Save (Beihilfe sets Duration after it) are not stored, and a
' new appointment lasts 30 minutes, Outlook's default. No reminder sound is played here.
Imports System.IO
Imports System.Text

Namespace Global.Microsoft.Office.Interop.Outlook

    Public Enum OlDefaultFolders
        olFolderCalendar = 9
    End Enum

    ''' <summary>
    ''' The calendar program. Its only folder is the calendar.
    ''' </summary>
    Public Class Application
        Public Function GetNamespace(Type As String) As [NameSpace]
            Return New [NameSpace]()
        End Function
    End Class

    Public Class [NameSpace]
        Public Function GetDefaultFolder(FolderType As OlDefaultFolders) As MAPIFolder
            Return New MAPIFolder()
        End Function
    End Class

    Public Class MAPIFolder
        Public ReadOnly Property Items As New Items()
    End Class

    Public Class Items
        ''' <summary>
        ''' A new, not yet stored appointment of the calendar.
        ''' </summary>
        Public Function Add(Optional Type As Object = Nothing) As Object
            Return New AppointmentItem()
        End Function
    End Class

    Public Class AppointmentItem
        Public Property Subject As String = ""
        Public Property Start As Date
        Public Property AllDayEvent As Boolean
        Public Property Duration As Integer = 30
        Public Property ReminderMinutesBeforeStart As Integer = 15
        Public Property ReminderPlaySound As Boolean
        Public Property ReminderSet As Boolean = True

        Private ReadOnly _UID As String = Guid.NewGuid().ToString()

        ''' <summary>
        ''' Appends the appointment, as it is now, to Kalender.ics in the folder Outlook of the
        ''' user's documents.
        ''' </summary>
        Public Sub Save()
            Dim Ordner As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Outlook")
            Dim Text As New StringBuilder()
            Directory.CreateDirectory(Ordner)
            Text.Append("BEGIN:VCALENDAR" & vbCrLf & "VERSION:2.0" & vbCrLf & "PRODID:-//Beihilfe//Outlook-Ersatz//DE" & vbCrLf)
            Text.Append("BEGIN:VEVENT" & vbCrLf)
            Text.Append("UID:" & _UID & vbCrLf)
            Text.Append("DTSTAMP:" & Date.UtcNow.ToString("yyyyMMdd'T'HHmmss'Z'") & vbCrLf)
            If AllDayEvent Then
                Text.Append("DTSTART;VALUE=DATE:" & Start.ToString("yyyyMMdd") & vbCrLf)
                Text.Append("DTEND;VALUE=DATE:" & Start.Date.AddDays(Math.Max(1, Duration \ 1440)).ToString("yyyyMMdd") & vbCrLf)
            Else
                Text.Append("DTSTART:" & Start.ToString("yyyyMMdd'T'HHmmss") & vbCrLf)
                Text.Append("DTEND:" & Start.AddMinutes(Duration).ToString("yyyyMMdd'T'HHmmss") & vbCrLf)
            End If
            Text.Append("SUMMARY:" & Subject.Replace("\", "\\").Replace(";", "\;").Replace(",", "\,").Replace(vbCrLf, "\n").Replace(vbLf, "\n") & vbCrLf)
            If ReminderSet Then
                Text.Append("BEGIN:VALARM" & vbCrLf & "ACTION:DISPLAY" & vbCrLf & "DESCRIPTION:Erinnerung" & vbCrLf)
                Text.Append("TRIGGER:-PT" & ReminderMinutesBeforeStart & "M" & vbCrLf & "END:VALARM" & vbCrLf)
            End If
            Text.Append("END:VEVENT" & vbCrLf & "END:VCALENDAR" & vbCrLf)
            File.AppendAllText(Path.Combine(Ordner, "Kalender.ics"), Text.ToString(), New UTF8Encoding(False))
        End Sub
    End Class

End Namespace
