Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports Beihilfe

''' <summary>
''' Print jobs: each job through the program's starter,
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
    ''' Insurer forms: AXA writes the grand total at 183/258 mm; UKV's care benefit box differs
    ''' between yes and no; on HUK, Max's ambulant and prescription blocks both run on into the same
    ''' next column, so Erika still fits on the form.
    ''' </summary>
    <Fact>
    Public Sub Versicherungsformulare_Gesamtsumme_Pflegeleistungen_Folgespalte()
        Daten(13, 3, 2)
        Versicherung("AXA")
        Drucken()
        Dim mm As Double = Sammler.Seiten(0).Width / 210
        ' the page image is the printable area, so 258 mm on the form lie at about 248 mm here, below the person totals
        Dim Gesamtsumme As New Rectangle(CInt(150 * mm), CInt(246 * mm), CInt(35 * mm), CInt(8 * mm))
        Assert.True(Schwarz(Sammler.Seiten(0).Clone(Gesamtsumme, Sammler.Seiten(0).PixelFormat)).Width > 0)

        Daten(13, 3, 2)
        Versicherung("Union Krankenversicherung")
        Form.chk_Einreichung_BKK_Pflegestufe.Checked = True
        Drucken()
        Form.chk_Einreichung_BKK_Pflegeleistungen.Checked = Not Form.chk_Einreichung_BKK_Pflegeleistungen.Checked
        Versicherung("Union Krankenversicherung")
        Drucken()
        Form.chk_Einreichung_BKK_Pflegestufe.Checked = False
        Assert.False(Gleich(Sammler.Seiten(0), Sammler.Seiten(1)))

        Daten(13, 11, 1)
        For i As Integer = 5 To 10 : Rechnungen(i).ReTypBeihilfe = "R" : Next
        Versicherung("HUK")
        Meldungen_beantworten(DialogResult.No, DialogResult.No)
        Auslösen(Form, "btn_Druck_Einreichung_Click")
        Assert.DoesNotContain(Meldungen, Function(m) m.Contains("mehr Personen"))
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

    Private ReadOnly Property Hauptmenü As frm_Hauptmenü
        Get
            Return Beihilfe.My.MyProject.Forms.frm_Hauptmenü
        End Get
    End Property

    ''' <summary>Runs a list starter and collects the pages its preview shows.</summary>
    Private Sub Seiten_sammeln(f As Form, Handler As String)
        Hauptmenü.cbo_Drucker.Text = New PrinterSettings().PrinterName
        Sammler = New Seitensammler
        Uhr.Start()
        Auslösen(f, Handler)
        Uhr.Stop()
    End Sub

    ''' <summary>Bounds of the dark (text) pixels of a page, in pixels.</summary>
    Private Shared Function Schwarz(Seite As Bitmap) As Rectangle
        Dim x1 As Integer = Seite.Width, y1 As Integer = Seite.Height, x2 As Integer = -1, y2 As Integer = -1
        For y As Integer = 0 To Seite.Height - 1
            For x As Integer = 0 To Seite.Width - 1
                Dim c As Color = Seite.GetPixel(x, y)
                If c.R < 90 AndAlso c.G < 90 AndAlso c.B < 90 Then
                    x1 = Math.Min(x1, x) : y1 = Math.Min(y1, y) : x2 = Math.Max(x2, x) : y2 = Math.Max(y2, y)
                End If
            Next
        Next
        Return Rectangle.FromLTRB(x1, y1, x2 + 1, y2 + 1)
    End Function

    ''' <summary>
    ''' The forecast prints the evaluation shown (Beihilfe on opening): 40 applied invoices fill page
    ''' 1 and go on on page 2; a second print starts again at the first row.
    ''' </summary>
    <Fact>
    Public Sub Prognose_gedruckt()
        Neuer_Datenordner()
        For i As Integer = 0 To 39
            With Rechnungen(i)
                .dtReDatum = New Date(2026, 1, 1).AddDays(i) : .ReGeber = "Dr. Zahn" : .RePatient = "Antragsteller" : .ReTypBeihilfe = "A"
                .dblReSumme = 100 : .dblBeihilfe_erstattungsfähig = 100 : .dtBeihilfe_beantragt_am = .dtReDatum.AddDays(3)
            End With
        Next
        maxAlleRechnungen = 39
        Dim Prognose As frm_Prognose = Beihilfe.My.MyProject.Forms.frm_Prognose
        Auslösen(Hauptmenü, "btn_Prognose_Click")
        Try
            Seiten_sammeln(Prognose, "btn_Drucke_Click")
            Uhr.Start()
            Auslösen(Prognose, "btn_Drucke_Click")
            Uhr.Stop()
        Finally
            Prognose.Hide()
            Hauptmenü.Enabled = True
        End Try
        Seiten_prüfen(4)
        Assert.True(Tiefster_Text(Sammler.Seiten(0)) > 0.6)
        Assert.False(Gleich(Sammler.Seiten(0), Sammler.Seiten(1)))
        Assert.True(Gleich(Sammler.Seiten(0), Sammler.Seiten(2)))
    End Sub

    ''' <summary>
    ''' With an address shown, the print button prints its C4 envelope: sender, name and street as
    ''' vertical text in a narrow column 30-45 mm from the left, from 50 mm down; with the address
    ''' closed it prints the list again, whose text runs across the page. Printed while a new address
    ''' is typed, the list leaves the address that is saved in its place.
    ''' </summary>
    <Fact>
    Public Sub Umschlag_der_gezeigten_Adresse()
        Neuer_Datenordner()
        Kundendaten.Antragsteller_Name = "Muster" : Kundendaten.Antragsteller_Vorname = "Max" : Kundendaten.Antragsteller_Ort = "Bonn"
        Adresse(0).Name = "Dr. Zahn" : Adresse(0).Weg = "Hauptstrasse 5" : Adresse(0).Fachrichtung = "Zahnarzt"
        Adresse(1).Name = "Dr. Zeh"
        maxAdressen = 1
        Dim Adressen As frm_Adressen = Beihilfe.My.MyProject.Forms.frm_Adressen
        Auslösen(Hauptmenü, "btn_Adressen_Click")
        Dim Umschlag, Liste As Rectangle
        Try
            Testumgebung.Auslösen(Adressen, "DaGr_Adressen_CellClick", Adressen.DaGr_Adressen, New DataGridViewCellEventArgs(1, 0))
            Seiten_sammeln(Adressen, "btn_Drucke_Click")
            Umschlag = Schwarz(Sammler.Seiten.Single())
            Adressen.btn_Adresse_schließen.PerformClick()
            Seiten_sammeln(Adressen, "btn_Drucke_Click")
            Liste = Schwarz(Sammler.Seiten.Single())
            ' the list printed while a new address is typed leaves the shown one's place to it
            Testumgebung.Auslösen(Adressen, "DaGr_Adressen_CellClick", Adressen.DaGr_Adressen, New DataGridViewCellEventArgs(1, 0))
            Adressen.btn_NeuerDatensatz.PerformClick()
            Seiten_sammeln(Adressen, "btn_Drucke_Click")
            Adressen.tb_Adresse_Name.Text = "Dr. Ohr"
            Meldungen_beantworten(DialogResult.Yes)
            Adressen.btn_Adresse_speichern.PerformClick()
        Finally
            Adressen.Hide()
            Hauptmenü.Enabled = True
        End Try
        Dim mm As Double = Sammler.Seiten(0).Width / 210
        Assert.InRange(Umschlag.Left / mm, 28, 36)
        Assert.InRange(Umschlag.Right / mm, 38, 46)
        Assert.InRange(Umschlag.Top / mm, 46, 52)
        Assert.True(Umschlag.Height > 3 * Umschlag.Width)
        Assert.True(Liste.Width > Liste.Height)
        Assert.Equal("Dr. Zeh", Adresse(1).Name)
        Assert.Equal("Dr. Ohr", Adresse(2).Name)
    End Sub

    ''' <summary>
    ''' An invoice taken into the costs as a general voucher on a new place prints in the cost list
    ''' at once (its texts are empty, as read from the file).
    ''' </summary>
    <Fact>
    Public Sub Kostenliste_nach_Rechnung_in_die_Kosten()
        Neuer_Datenordner()
        With Rechnungen(0)
            .dtReDatum = New Date(Today.Year, 3, 4) : .ReGeber = "Dr. Zahn" : .RePatient = "Antragsteller" : .ReTypBeihilfe = "A" : .dblReSumme = 120
        End With
        maxAlleRechnungen = 0
        Dim Fahrtkosten As frm_Fahrtkosten = Beihilfe.My.MyProject.Forms.frm_Fahrtkosten
        Auslösen(Hauptmenü, "btn_Rechnungen_Click")
        Try
            DS = 0
            Form.Datensatz_setzen(0)
            Auslösen(Form, "btn_zur_Verwaltung_Click")
            Meldungen_beantworten()
            Fahrtkosten.btn_zur_Verwaltung.PerformClick()
        Finally
            Fahrtkosten.Hide()
            Form.Hide()
        End Try
        Hauptmenü.btn_Fahrtkosten_click(Hauptmenü.btn_Kosten, EventArgs.Empty)
        Try
            Meldungen_beantworten()
            Seiten_sammeln(Beihilfe.My.MyProject.Forms.frm_Kosten, "btn_Drucke_Click")
        Finally
            Beihilfe.My.MyProject.Forms.frm_Kosten.Hide()
            Hauptmenü.Enabled = True
        End Try
        Assert.Equal("1-R-0", Kosten(0).strBelegNr)
        Assert.Empty(Meldungen)
        Seiten_prüfen(1)
    End Sub

End Class
