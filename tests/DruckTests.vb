Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports Beihilfe

''' <summary>
''' Print jobs (B9 and the print parts of B5, B8, B10): each job through the program's starter,
''' its pages rendered by a PreviewPrintController instead of the printer, then read back. Mono
''' prints and previews only with a valid printer, so the machine needs one (the CUPS queue "PDF").
''' </summary>
Public Class DruckTests

    ''' <summary>Collects the pages of all print jobs a starter runs one after another.</summary>
    Private Class Seitensammler
        Inherits PreviewPrintController
        Friend ReadOnly Seiten As New List(Of Bitmap)
        Public Overrides Sub OnEndPrint(document As PrintDocument, e As PrintEventArgs)
            MyBase.OnEndPrint(document, e)
            For Each Seite As PreviewPageInfo In GetPreviewPageInfo()
                Seiten.Add(New Bitmap(Seite.Image))
            Next
        End Sub
    End Class

    Private Sammler As Seitensammler
    ''' <summary>Collects the pages of the preview that a list starter shows, then closes it.</summary>
    Private WithEvents Uhr As New Timer With {.Interval = 100}

    Private ReadOnly Property Form As frm_Rechnungen
        Get
            Return Beihilfe.My.MyProject.Forms.frm_Rechnungen
        End Get
    End Property

    Private Shared Sub Auslösen(f As Form, Handler As String)
        f.GetType().GetMethod(Handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Max (50/50 %) with nA invoices and Erika (70/30 %) with nE, all to be submitted, at the
    ''' authority Bereich; the form's print document renders into the Seitensammler.
    ''' </summary>
    Private Sub Daten(Bereich As Byte, nA As Integer, nE As Integer)
        Neuer_Datenordner()
        With Kundendaten
            .Antragsteller_Name = "Muster" : .Antragsteller_Vorname = "Max" : .Antragsteller_Ort = "Bonn"
            .Antragsteller_Erst_Prozent_Beihilfe = 50 : .Antragsteller_Erst_Prozent_Vers = 50
            .Ehegatte_Name = "Muster" : .Ehegatte_Vorname = "Erika" : .Ehegatte_BH_Berechtigt = True
            .Ehegatte_Erst_Prozent_Beihilfe = 70 : .Ehegatte_Erst_Prozent_Vers = 30
            .Kind1_Vorname = "" : .Kind2_Vorname = "" : .Kind3_Vorname = "" : .Kind4_Vorname = "" : .Kind5_Vorname = "" : .Kind6_Vorname = ""
            .Beihilfebereich = Bereich
        End With
        DatenVersicherung.VersicherungName = "Debeka"
        For i As Integer = 0 To nA + nE - 1
            With Rechnungen(i)
                .dtReDatum = New Date(2026, 1 + i Mod 12, 1 + i) : .ReNummer = "R" & i : .ReGeber = "Dr. Zahn"
                .RePatient = If(i < nA, "Antragsteller", "Ehegatte") : .ReTypBeihilfe = "A" : .ReTypVers = "A" : .RePatNr = "" : .ReBemerkung = ""
                .dblReSumme = 100 + i : .dblBeihilfe_erstattungsfähig = .dblReSumme
                .flag_Beihilfe_einreichen = True : .flag_Vers_einreichen = True
            End With
        Next
        maxAlleRechnungen = nA + nE - 1
        Einstellungen.AnzahlAusdrucke = 1
        Beihilfe.My.MyProject.Forms.frm_Hauptmenü.cbo_Drucker.Text = New PrinterSettings().PrinterName
        Sammler = New Seitensammler
        CType(GetType(frm_Rechnungen).GetField("PD", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form), PrintDocument).PrintController = Sammler
        Auslösen(Form, "btn_Einreichungen_Click")
    End Sub

    ''' <summary>"Drucken" in the submission panel; the question whether to mark them is answered No.</summary>
    Private Sub Drucken()
        Meldungen_beantworten(DialogResult.No)
        Auslösen(Form, "btn_Druck_Einreichung_Click")
    End Sub

    ''' <summary>The insurer form of the policy holder, or the plain letter.</summary>
    Private Sub Versicherung(Name As String)
        DatenVersicherung.VersicherungName = Name
        Auslösen(Form, "btn_Einreichung_Versicherung_Click")
        Auslösen(Form, "btn_Beihilfeberechtigter_Click")
        Auslösen(Form, If(Name = "", "Druck_formlose_Liste", "Drucke_Formular_versicherung"))
    End Sub

    ''' <summary>
    ''' Lowest text (dark pixel) as a share of the page height, and whether the red "Demoversion"
    ''' is on the page. Text placed in millimetres reaches the lower half of every page here; with
    ''' libgdiplus reading millimetres as pixels it would stay in the top quarter.
    ''' </summary>
    Private Shared Function Tiefster_Text(Seite As Bitmap) As Double
        For y As Integer = Seite.Height - 1 To 0 Step -2
            For x As Integer = 0 To Seite.Width - 1 Step 2
                Dim c As Color = Seite.GetPixel(x, y)
                If c.R < 90 AndAlso c.G < 90 AndAlso c.B < 90 Then Return y / Seite.Height
            Next
        Next
        Return 0
    End Function

    Private Shared Function Demoversion(Seite As Bitmap) As Boolean
        For y As Integer = 0 To Seite.Height - 1 Step 3
            For x As Integer = 0 To Seite.Width - 1 Step 3
                Dim c As Color = Seite.GetPixel(x, y)
                If c.R > 200 AndAlso c.R - c.G > 30 AndAlso c.R - c.B > 30 Then Return True
            Next
        Next
        Return False
    End Function

    Private Shared Function Gleich(a As Bitmap, b As Bitmap) As Boolean
        For y As Integer = 0 To a.Height - 1 Step 2
            For x As Integer = 0 To a.Width - 1 Step 2
                If a.GetPixel(x, y) <> b.GetPixel(x, y) Then Return False
            Next
        Next
        Return True
    End Function

    Private Sub Seiten_prüfen(Seiten As Integer)
        Assert.Equal(Seiten, Sammler.Seiten.Count)
        For Each Seite As Bitmap In Sammler.Seiten
            Assert.True(Demoversion(Seite))
            Assert.True(Tiefster_Text(Seite) > 0.3)
        Next
    End Sub

    ''' <summary>
    ''' Authorities: Bayern, Berlin with carry-over, KV BW with 17 positions on one page and with 26
    ''' on two, Brandenburg application and sums, Thüringen, München, the generic sums sheet (Hamburg).
    ''' </summary>
    <Theory>
    <InlineData(13, 3, 2, 1), InlineData(4, 14, 12, 2), InlineData(21, 9, 8, 1), InlineData(21, 14, 12, 2),
        InlineData(22, 3, 2, 2), InlineData(23, 3, 2, 1), InlineData(36, 3, 2, 1), InlineData(1, 3, 2, 1)>
    Public Sub Beihilfeantrag_gedruckt(Bereich As Byte, nA As Integer, nE As Integer, Seiten As Integer)
        Daten(Bereich, nA, nE)
        Auslösen(Form, "btn_Einreichung_Beihilfe_Click")
        Drucken()
        Seiten_prüfen(Seiten)
        Assert.Contains("Beihilfe eingereicht", Meldungen(0))
    End Sub

    ''' <summary>Insurers: Debeka, DKV, HUK (watermark over its form), the plain letter.</summary>
    <Theory>
    <InlineData("Debeka"), InlineData("DKV"), InlineData("HUK"), InlineData("")>
    Public Sub Versicherungsantrag_gedruckt(Name As String)
        Daten(13, 3, 2)
        Versicherung(Name)
        Drucken()
        Seiten_prüfen(1)
        Assert.Contains("Versicherung eingereicht", Meldungen(0))
    End Sub

    ''' <summary>
    ''' The second print shows what the first showed: Consal's second copy keeps the total, and the
    ''' letter after an LKH form carries nothing of it (its handler is removed); LKH prints the sum.
    ''' The invoice list shows all rows after a loop over the grid (Kosten's "zur Quelle") and keeps
    ''' its heading after the tax list.
    ''' </summary>
    <Fact>
    Public Sub Zweiter_Ausdruck_gleicht_dem_ersten()
        Daten(41, 3, 2)
        Einstellungen.AnzahlAusdrucke = 2
        Auslösen(Form, "btn_Einreichung_Beihilfe_Click")
        Drucken()
        Assert.True(Gleich(Sammler.Seiten(0), Sammler.Seiten(1)))

        Daten(13, 3, 2)
        Versicherung("")
        Drucken()
        Versicherung("Landeskrankenhilfe")
        Drucken()
        Assert.Equal(510.0, dblVers_GesamtSumme_Einreichungen)
        Versicherung("")
        Drucken()
        Assert.True(Gleich(Sammler.Seiten(0), Sammler.Seiten(2)))

        Daten(13, 3, 2)
        Uhr.Start()
        Meldungen_beantworten(DialogResult.No, DialogResult.No, DialogResult.No)
        Auslösen(Form, "btn_Drucke_Click")
        Form.DS_von_Kosten_setzen(Form.DaGr_Rechnungen.Item(0, 4).Value)
        Auslösen(Form, "btn_Drucke_Click")
        Auslösen(Beihilfe.My.MyProject.Forms.frm_Kosten, "btn_Druck_Steuerliste_Click")
        Auslösen(Form, "btn_Drucke_Click")
        Uhr.Stop()
        Assert.True(Gleich(Sammler.Seiten(0), Sammler.Seiten(1)))
        Assert.True(Gleich(Sammler.Seiten(0), Sammler.Seiten(3)))
    End Sub

    ''' <summary>Invoice list with scans and without, open invoices and the main menu's table of applications.</summary>
    <Fact>
    Public Sub Listen_gedruckt()
        Daten(13, 3, 2)
        With Antrag
            .dtEingereicht = Date.Today : .dblSummebeantragt = 510 : .dblSumme_erwartet = 300 : .flag_Beihilfe_eingereicht = True
        End With
        ClassProgs.Antrag_speichern("Beihilfe " & Date.Today.ToShortDateString & ".txt")
        ClassProgs.Grid_Anträge_füllen()
        Auslösen(Form, "btn_Einreichungen_Schließen_Click")
        Rechnungen(0).ReScanLink = "/Scans/R0.pdf"
        Uhr.Start()
        Meldungen_beantworten(DialogResult.Yes, DialogResult.No)
        Auslösen(Form, "btn_Drucke_Click")
        Auslösen(Form, "btn_Drucke_Click")
        Auslösen(Form, "btn_offene_Rechnungen_Click")
        Auslösen(Beihilfe.My.MyProject.Forms.frm_Hauptmenü, "lbl_Tabelle_drucken_Click")
        Uhr.Stop()
        Seiten_prüfen(4)
    End Sub

    ''' <summary>Takes the pages a preview shows (field pageInfo in .NET, page_infos in Mono), then closes it.</summary>
    Private Sub Uhr_Tick(sender As Object, e As EventArgs) Handles Uhr.Tick
        For Each f As Form In Application.OpenForms
            If TypeOf f Is PrintPreviewDialog AndAlso f.Visible Then
                Dim Seiten As PreviewPageInfo() = GetType(PrintPreviewControl).GetField(If(Type.GetType("Mono.Runtime") Is Nothing, "pageInfo", "page_infos"),
                    BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(CType(f, PrintPreviewDialog).PrintPreviewControl)
                If Seiten Is Nothing Then Exit Sub
                For Each Seite As PreviewPageInfo In Seiten
                    Sammler.Seiten.Add(New Bitmap(Seite.Image))
                Next
                f.Close()
                Exit For
            End If
        Next
    End Sub

End Class
