Imports System.Reflection
Imports Beihilfe

' The program's globals and the default form instances are shared, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: a fresh data folder as the program's first start makes it, and answers for the
''' message boxes that the program shows on its way.
''' </summary>
Friend Module Testumgebung

    ''' <summary>The texts of the message boxes answered since the last Meldungen_beantworten.</summary>
    Friend Meldungen As New List(Of String)
    Private Antworten As New Queue(Of DialogResult)
    Private WithEvents Uhr As New Timer With {.Interval = 50}

    ''' <summary>
    ''' A new, empty data folder: paths, first installation, settings and data read as at the
    ''' program's start, for user 1 in the demo version.
    ''' </summary>
    Friend Sub Neuer_Datenordner()
        Start.ProgVariablen.PfadFirma = Path.Combine(Path.GetTempPath(), "BeihilfeTest_" & Guid.NewGuid().ToString("N")) & "/"
        Pfade_setzen()
        Einstellungen = New Einstellungen1
        Kundendaten = New Kundendaten1
        Kontodaten = New _Kontodaten
        DatenVersicherung = New DatenVersicherung1
        Array.Clear(Rechnungen, 0, Rechnungen.Length)
        Array.Clear(Besuche, 0, Besuche.Length)
        Array.Clear(Adresse, 0, Adresse.Length)
        Array.Clear(Kosten, 0, Kosten.Length)
        Array.Clear(Medikamente, 0, Medikamente.Length)
        maxAlleRechnungen = -1
        maxBesuche = -1
        maxAdressen = -1
        maxKosten = -1
        maxMedikamente = -1
        Erstinstallation()
        ClassProgs.Einstellungen_einlesen()
        byNutzer_im_Programm = 1
        strNutzer = Einstellungen.Nutzer_Name1
        Daten_einlesen()
    End Sub

    ''' <summary>
    ''' Answers the next message boxes in this order, OK for any beyond them, and records their
    ''' texts in Meldungen.
    ''' </summary>
    Friend Sub Meldungen_beantworten(ParamArray Antwort() As DialogResult)
        Antworten = New Queue(Of DialogResult)(Antwort)
        Meldungen.Clear()
        Uhr.Start()
    End Sub

    ''' <summary>Raises the form's handler by its name, as the event would (sender: the form).</summary>
    Friend Sub Auslösen(f As Form, Handler As String, Optional sender As Object = Nothing, Optional e As EventArgs = Nothing)
        f.GetType().GetMethod(Handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {If(sender, f), If(e, EventArgs.Empty)})
    End Sub

    Private Sub Uhr_Tick(sender As Object, e As EventArgs) Handles Uhr.Tick
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Meldungen.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Antworten.Count > 0, Antworten.Dequeue(), DialogResult.OK)
                Exit For
            End If
        Next
    End Sub

End Module
