' Stand-in for the maker's website (ProgVariablen.WebSiteBeihilfe), a server that can't be had.
' A small web server on this machine only (http://localhost:<Port>/, default 8780, the default of
' the setting WebSiteBeihilfe) that serves the files of a folder (default: Dateien beside this
' project) to the paths Beihilfe asks for:
'     /Version_Beihilfe.txt          the newest version, read at the program's start
'     /Version_Beihilfe_Inhalt.txt   the update note that the version check shows
'     /Formulare/<Name>              forms that CheckFormular_vorhanden downloads when missing
'     /download-updates.html, /      the pages the program opens in the browser
' The authorities' forms can't be had either: a PDF form that the folder lacks is answered with
' Formulare/Platzhalter.pdf, a blank placeholder page. Anything else missing gets 404, and the
' program takes its own "not found" path. Each request is written to the console.
' Start:  mono stubs/Webseite/bin/Webseite.exe [Port] [Ordner]      Stop: Ctrl+C or kill

Module Programm

    Sub Main(Argumente As String())
        Dim Port As String = If(Argumente.Length > 0, Argumente(0), "8780")
        Dim Ordner As String = Path.GetFullPath(If(Argumente.Length > 1, Argumente(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "Dateien")))

        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://localhost:" & Port & "/")
        Listener.Start()
        Console.WriteLine("Webseite: http://localhost:" & Port & "/ aus " & Ordner)

        Do
            Dim Kontext As HttpListenerContext = Listener.GetContext()
            Dim Anfrage As String = Uri.UnescapeDataString(Kontext.Request.Url.AbsolutePath)
            Dim Datei As String = Path.Combine(Ordner, If(Anfrage = "/", "index.html", Anfrage.TrimStart("/"c)))
            If Not File.Exists(Datei) AndAlso Anfrage.StartsWith("/Formulare/") AndAlso Anfrage.EndsWith(".pdf", StringComparison.OrdinalIgnoreCase) Then
                Datei = Path.Combine(Ordner, "Formulare", "Platzhalter.pdf")
            End If

            With Kontext.Response
                If Anfrage.Contains("..") OrElse Not File.Exists(Datei) Then
                    .StatusCode = 404
                Else
                    Select Case Path.GetExtension(Datei).ToLower
                        Case ".txt" : .ContentType = "text/plain; charset=utf-8"
                        Case ".html" : .ContentType = "text/html; charset=utf-8"
                        Case ".pdf" : .ContentType = "application/pdf"
                        Case Else : .ContentType = "application/octet-stream"
                    End Select
                    Dim Inhalt As Byte() = File.ReadAllBytes(Datei)
                    .ContentLength64 = Inhalt.Length
                    .OutputStream.Write(Inhalt, 0, Inhalt.Length)
                End If
                Console.WriteLine(Now.ToString("HH:mm:ss") & "  " & .StatusCode & "  " & Anfrage)
                .Close()
            End With
        Loop
    End Sub

End Module
