' Stand-in for Google's calendar client (Google.Apis.Calendar.v3 with Google.Apis and
' Google.Apis.Auth), which no package registry serves in full; Google's calendar server and its
' sign-in can't be reached from here. It holds only the members that Beihilfe calls to enter a
' doctor's appointment into the Google calendar, in the namespaces Beihilfe imports.
' The sign-in is a plain stand-in: AuthorizeAsync gives the credential of the named user at once,
' without a browser or the network, and stores no token. The client file the caller opens
' (Google_Credentials.json, a placeholder shipped with this stand-in) must exist; its content is
' not needed, for no server is asked.
' Where the appointments land: EventsResource.InsertRequest.Execute appends the event as an
' iCalendar entry (a VCALENDAR block holding one VEVENT) to the text file
'     <My Documents>\Google-Kalender\<calendar id>.ics    (Beihilfe uses the calendar "primary")
' (Environment.SpecialFolder.MyDocuments; on Linux/Mono that is the home folder), which a user can
' read or import into any calendar program.
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Threading.Tasks

Namespace Global.Google.Apis.Auth.OAuth2

    ''' <summary>
    ''' The client id and secret of the program. The stand-in asks no server, so it keeps none.
    ''' </summary>
    Public Class ClientSecrets
    End Class

    Public Class GoogleClientSecrets
        Public ReadOnly Property Secrets As New ClientSecrets()

        ''' <summary>
        ''' Takes the client file. Its content is not needed here; the stream is closed, as the
        ''' library closes it after reading it.
        ''' </summary>
        Public Shared Function Load(stream As Stream) As GoogleClientSecrets
            stream.Close()
            Return New GoogleClientSecrets()
        End Function
    End Class

    ''' <summary>
    ''' The signed-in user. Without a server there is no token to carry.
    ''' </summary>
    Public Class UserCredential
    End Class

    Public Class GoogleWebAuthorizationBroker
        ''' <summary>
        ''' Signs the user in: here at once, without browser and network.
        ''' </summary>
        Public Shared Function AuthorizeAsync(clientSecrets As ClientSecrets, scopes As IEnumerable(Of String), user As String,
                                              taskCancellationToken As CancellationToken, Optional dataStore As Global.Google.Apis.Util.Store.FileDataStore = Nothing) As Task(Of UserCredential)
            Return Task.FromResult(New UserCredential())
        End Function
    End Class

End Namespace

Namespace Global.Google.Apis.Util.Store

    ''' <summary>
    ''' The folder for the sign-in token. The stand-in's sign-in has no token, so nothing is stored
    ''' in it and the folder is not made.
    ''' </summary>
    Public Class FileDataStore
        Public Sub New(folder As String, fullPath As Boolean)
        End Sub
    End Class

End Namespace

Namespace Global.Google.Apis.Services

    Public MustInherit Class BaseClientService

        Public Class Initializer
            Public Property HttpClientInitializer As Global.Google.Apis.Auth.OAuth2.UserCredential
            Public Property ApplicationName As String
        End Class

        Friend ReadOnly ApplicationName As String

        Protected Sub New(initializer As Initializer)
            ApplicationName = initializer.ApplicationName
        End Sub
    End Class

End Namespace

Namespace Global.Google.Apis.Calendar.v3

    Public Class CalendarService
        Inherits Global.Google.Apis.Services.BaseClientService

        Public Class Scope
            Public Const CalendarEvents As String = "https://www.googleapis.com/auth/calendar.events"
        End Class

        Public ReadOnly Property Events As EventsResource

        Public Sub New(initializer As Initializer)
            MyBase.New(initializer)
            Events = New EventsResource(Me)
        End Sub
    End Class

    Public Class EventsResource
        Private ReadOnly _Service As CalendarService

        Friend Sub New(service As CalendarService)
            _Service = service
        End Sub

        Public Function Insert(body As Data.Event, calendarId As String) As InsertRequest
            Return New InsertRequest(_Service, body, calendarId)
        End Function

        Public Class InsertRequest
            Private ReadOnly _Service As CalendarService
            Private ReadOnly _Event As Data.Event
            Private ReadOnly _CalendarId As String

            Friend Sub New(service As CalendarService, body As Data.Event, calendarId As String)
                _Service = service
                _Event = body
                _CalendarId = calendarId
            End Sub

            ''' <summary>
            ''' Appends the event to &lt;My Documents&gt;\Google-Kalender\&lt;calendar id&gt;.ics.
            ''' </summary>
            Public Function Execute() As Data.Event
                Dim Ordner As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Google-Kalender")
                Dim Text As New StringBuilder()
                Directory.CreateDirectory(Ordner)
                Text.Append("BEGIN:VCALENDAR" & vbCrLf & "VERSION:2.0" & vbCrLf & "PRODID:-//" & _Service.ApplicationName & "//Google-Kalender-Ersatz//DE" & vbCrLf)
                Text.Append("BEGIN:VEVENT" & vbCrLf)
                Text.Append("UID:" & Guid.NewGuid().ToString() & vbCrLf)
                Text.Append("DTSTAMP:" & Date.UtcNow.ToString("yyyyMMdd'T'HHmmss'Z'") & vbCrLf)
                Text.Append("DTSTART:" & _Event.Start.DateTime.Value.ToString("yyyyMMdd'T'HHmmss") & vbCrLf)
                Text.Append("DTEND:" & _Event.End.DateTime.Value.ToString("yyyyMMdd'T'HHmmss") & vbCrLf)
                Text.Append("SUMMARY:" & _Event.Summary.Replace("\", "\\").Replace(";", "\;").Replace(",", "\,").Replace(vbCrLf, "\n").Replace(vbLf, "\n") & vbCrLf)
                Text.Append("END:VEVENT" & vbCrLf & "END:VCALENDAR" & vbCrLf)
                File.AppendAllText(Path.Combine(Ordner, _CalendarId & ".ics"), Text.ToString(), New UTF8Encoding(False))
                Return _Event
            End Function
        End Class
    End Class

End Namespace

Namespace Global.Google.Apis.Calendar.v3.Data

    Public Class [Event]
        Public Property Summary As String
        Public Property Start As EventDateTime
        Public Property [End] As EventDateTime
    End Class

    Public Class EventDateTime
        Public Property DateTime As Date?
    End Class

End Namespace
