Imports System.Drawing.Printing

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

#Region "Beihilfe Summenzusammenstellungen (BaWü, NVK, Bay. Beamtenkasse, Erlangen, VRK, Bundesbank, NRW, München)"

#Region "gemeinsame Druckroutinen"

    ''' <summary>
    ''' Startet ein Summenformular, das Blatt für Blatt gedruckt wird (wie Druck_einleiten_SA): jede
    ''' Vorschau und jeder PD.Print() ergibt ein Blatt, der Seitenhandler schreibt die Positionen ab
    ''' alle_Pos_gedruckt weiter. Nur der Ausdruck setzt die Positionen auf eingereicht.
    ''' </summary>
    Private Sub Druck_einleiten_Seite_für_Seite(Seitenhandler As PrintPageEventHandler, Dokumentname As String, Querformat As Boolean)

        ' Zählsystem, Belegnummer, Seite und Übertrag für das erste Blatt
        alle_zudruckende_Positionen = listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count
        ' Every counter restarts at zero, so the first handler call prints from position 0 as
        ' Beleg 1 on "Seite" 1 with no carry-over. Each page handler compares alle_Pos_gedruckt
        ' with alle_zudruckende_Positionen, and Beihilfe_Übertrag_oder_Summe_drucken uses the same
        ' comparison, so these values must stay in step.
        alle_Pos_gedruckt = 0
        allePosAntragsteller_gedruckt = 0 : allePosEhegatte_gedruckt = 0 : allePosKinder_gedruckt = 0
        BelegNr = 1
        Seite = 1
        Summe_Übertrag = 0

        ' The handler is attached before the first preview or print. Each later sheet attaches it
        ' again after Druckhandler_löschen, and the handlers end with HasMorePages = False, so
        ' each preview render or PD.Print() yields one sheet.
        AddHandler PD.PrintPage, Seitenhandler
        With PD
            .DocumentName = Dokumentname
            ' The printer is the one selected in the main menu's printer box at the time of the
            ' call.
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = Querformat

            ' In preview mode each sheet gets its own ShowDialog. Rendering the preview already
            ' runs the handler and advances alle_Pos_gedruckt, which is what lets the While loop
            ' below end.
            If flag_Druckvorschau = True Then
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    pr.Druckknopf(PrintPreviewDialog1, False)
                    ' The preview size comes from PrintviewWidth and printviewHeight; 375 by 250
                    ' is the smallest size the dialog can be resized to.
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)

                    .Document = PD
                    ' A preview closed with OK also sends that sheet to PD.Print(); any other
                    ' result just moves on to the next sheet.
                    If .ShowDialog = DialogResult.OK Then
                        PD.Print()
                    End If
                    ' jedes weitere Blatt in einer neuen Vorschau, bis alle Positionen gedruckt sind
                    While alle_Pos_gedruckt < alle_zudruckende_Positionen
                        ' Before each further sheet, Druckhandler_löschen runs and the same
                        ' handler is attached again.
                        Druckhandler_löschen()

                        AddHandler PD.PrintPage, Seitenhandler

                        .Document = PD
                        If .ShowDialog = DialogResult.OK Then
                            PD.Print()
                        End If
                    End While
                End With
            Else
                ' Example: with AnzahlAusdrucke = 2 and 45 positions, each copy runs the inner
                ' loop three times (20, 20 and 5 positions), giving six sheets. With 0 copies
                ' nothing is printed, but Beihilfe_eingereicht_setzen still runs below.
                For i As Integer = 1 To Einstellungen.AnzahlAusdrucke
                    ' jedes Exemplar beginnt wieder mit Beleg 1, Seite 1 und ohne Übertrag
                    alle_Pos_gedruckt = 0
                    allePosAntragsteller_gedruckt = 0 : allePosEhegatte_gedruckt = 0 : allePosKinder_gedruckt = 0
                    BelegNr = 1
                    Seite = 1
                    Summe_Übertrag = 0
                    ' Each PD.Print() here produces one sheet, and the loop stops once the handler
                    ' has advanced alle_Pos_gedruckt to the total.
                    While alle_Pos_gedruckt < alle_zudruckende_Positionen
                        Druckhandler_löschen()

                        AddHandler PD.PrintPage, Seitenhandler

                        PD.Print()
                        PD.Dispose()
                    End While
                Next i

                ' Runs once after all copies, outside the loop, and only in this non-preview
                ' branch.
                Beihilfe_eingereicht_setzen()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Startet ein Formular mit einem Blatt (wie Druck_einleiten_Zoll). Setzt der Seitenhandler
    ''' flag_FormularFehler (zu viele Positionen), folgt Antrag_überladen und nichts wird als
    ''' eingereicht gesetzt. Druckknopf: Formulare, die nur die Vorschau haben (Knöpfe wie
    ''' btn_BAA_Seite1), werden aus ihr gedruckt.
    ''' </summary>
    Private Sub Druck_einleiten_ein_Blatt(Seitenhandler As PrintPageEventHandler, Dokumentname As String, Querformat As Boolean, Optional Druckknopf As Boolean = False)

        ' Unlike the multi-sheet routine, this one resets no counters; the one-sheet handlers set
        ' BelegNr themselves, so the preview and each copy number their rows the same way.
        AddHandler PD.PrintPage, Seitenhandler

        With PD
            .DocumentName = Dokumentname
            .PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
            .DefaultPageSettings.Landscape = Querformat

            If flag_Druckvorschau = True Then
                If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
                PrintPreviewDialog1 = New PrintPreviewDialog
                With PrintPreviewDialog1
                    ' Druckknopf is passed through from the optional argument, which defaults to
                    ' False; only the NRW call passes True.
                    pr.Druckknopf(PrintPreviewDialog1, Druckknopf)
                    .Size = New Size(PrintviewWidth, printviewHeight)
                    .Text = PD.DocumentName
                    .MinimumSize = New Size(375, 250)

                    .Document = PD
                    If .ShowDialog = DialogResult.OK Then
                        PD.Print()
                    End If
                End With
                ' In preview mode the error check runs after the dialog closes, and nothing is set
                ' as submitted, whatever the dialog returned.
                If flag_FormularFehler Then Call Antrag_überladen()
            Else
                ' Each copy runs the handler again from scratch, because these handlers draw all
                ' positions from index 0 rather than resuming.
                For i As Integer = 1 To Einstellungen.AnzahlAusdrucke
                    PD.Print()
                    PD.Dispose()
                Next i

                ' The flag is read once, after all copies. Each Druck_einleiten_* caller clears it
                ' before printing, so a value left over from an earlier form does not carry over.
                If flag_FormularFehler Then
                    Call Antrag_überladen()
                Else
                    Call Beihilfe_eingereicht_setzen()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Alle Rechnungen der Einreichung in der Reihenfolge Antragsteller, Ehegatte, Kinder. Der
    ''' Index in dieser Liste ist der Stand von alle_Pos_gedruckt.
    ''' </summary>
    Private Function funcPositionen_Einreichung() As List(Of String)
        ' The list constructor copies listPosAntragsteller, so the AddRange calls below leave the
        ' source list unchanged. Example: 3 applicant, 2 spouse and 4 child positions give indices
        ' 0-2, 3-4 and 5-8.
        Dim Positionen As New List(Of String)(listPosAntragsteller)
        Positionen.AddRange(listPosEhegatte)
        Positionen.AddRange(listPosKinder)
        Return Positionen
    End Function

    ''' <summary>"A", "E" oder "K" für den Index in funcPositionen_Einreichung.</summary>
    Private Function funcPerson_Kürzel(Index As Integer) As String
        ' Works only on the list counts, in the same order as funcPositionen_Einreichung. With 3
        ' applicant and 2 spouse positions, index 2 gives "A", index 4 gives "E" (4 < 5) and index
        ' 5 gives "K".
        If Index < listPosAntragsteller.Count Then Return "A"
        If Index < listPosAntragsteller.Count + listPosEhegatte.Count Then Return "E"
        Return "K"
    End Function

    ''' <summary>
    ''' Eine Belegzeile der Rechnung DS ab PX/PY: Beleg-Nr., Person (bei Kindern mit der Nummer des
    ''' Kindes), Datum, Art, Rechnungsgeber, Betrag und Erstattung von anderer Seite. Zählt BelegNr
    ''' hoch und addiert den Betrag zu Summe_Übertrag.
    ''' </summary>
    Private Sub Beihilfe_Belegzeile_drucken(e As PrintPageEventArgs, Person As String)
        ' Reads the record Rechnungen(DS), so the caller must set DS before every call.
        With Rechnungen(DS)
            ' Called before lfdNrKind is read for child rows, so that line sees the state after
            ' loading for this record.
            ClassProgs.Einzel_Einstellung_Person_laden(DS)
            If Person = "K" Then Person = "K" & lfdNrKind

            ' The row shows the current BelegNr and then increments it. Consecutive calls
            ' therefore number 1, 2, 3 unless a handler resets or presets BelegNr.
            pr.Right(BelegNr.ToString, PX + 6, PY, pr.Font10, e)
            BelegNr += 1
            e.Graphics.DrawString(Person, pr.Font10, pr.FColor, PX + 8, PY)
            e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font10, pr.FColor, PX + 20, PY)
            e.Graphics.DrawString(.ReTypBeihilfe, pr.Font10, pr.FColor, PX + 45, PY)
            ' The issuer column stays blank for "Rezept"; otherwise it uses the smaller font, set
            ' 0.5 lower.
            If .ReGeber <> "Rezept" Then pr.Right(.ReGeber, PX + 125, PY + 0.5, pr.Font8, e)
            pr.Right(.dblReSumme.ToString("C"), PX + 150, PY, pr.Font10, e)
            ' A zero or negative third-party refund leaves the column empty. A positive one is
            ' formatted N2, without the currency sign that the C format puts on the amount.
            If .dblErstattung_von_anderer_Seite > 0 Then
                pr.Right(.dblErstattung_von_anderer_Seite.ToString("N2"), PX + 178, PY, pr.Font10, e)
            End If

            ' Summe_Übertrag thus holds the amounts of every row drawn since it was last zeroed:
            ' across sheets in the paged forms, and per person group in München.
            Summe_Übertrag += .dblReSumme
        End With
    End Sub

    ''' <summary>
    ''' Unten auf dem Blatt: folgen noch Positionen, Seitenzahl und Übertrag (Seite wird
    ''' hochgezählt), sonst die Gesamtsumme der Einreichung, rechtsbündig bei X.
    ''' </summary>
    Private Sub Beihilfe_Übertrag_oder_Summe_drucken(e As PrintPageEventArgs, X As Single, Y As Single)
        ' 182 is the page-number x for portrait pages; landscape pages use 265.
        Dim X_Seite As Single = 182
        If e.PageSettings.Landscape Then X_Seite = 265

        ' Outstanding positions mean another sheet follows. Example: 45 positions at 20 per sheet.
        ' After sheet 1 the counter is 20 < 45, so "Seite: 1" and the carry-over are drawn and
        ' Seite becomes 2. After sheet 3 it is 45, so the grand total is drawn with "Seite: 3".
        If alle_Pos_gedruckt < alle_zudruckende_Positionen Then
            e.Graphics.DrawString("Seite: " & Seite, pr.Font10B, pr.FColor, X_Seite, 5)
            ' A white box 30 by 5 is painted from 56 left of X first, so the "Übertrag:" label
            ' sits on white instead of over the form image at that spot.
            e.Graphics.FillRectangle(Brushes.White, X - 56, Y, 30, 5)
            e.Graphics.DrawString("Übertrag:", pr.Font10B, pr.FColor, X - 55, Y)
            pr.Right(Summe_Übertrag.ToString("C"), X, Y, pr.Font10, e)
            ' Incremented after drawing, so the next sheet's handler sees Seite > 1 and skips the
            ' first-sheet entries.
            Seite += 1
        Else
            ' nur bei mehreren Blättern eine Seitenzahl
            If Seite > 1 Then e.Graphics.DrawString("Seite: " & Seite, pr.Font10B, pr.FColor, X_Seite, 5)
            ' The grand total comes from dblBeihilfe_GesamtSumme_Einreichungen, not from
            ' Summe_Übertrag.
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), X, Y, pr.Font10B, e)
        End If
    End Sub

#End Region

#Region "Baden-Württemberg"

    ''' <summary>
    ''' The order is fixed: clear the error flag and handlers, check the blank form file, and only
    ''' then start printing. A missing file ends the action here without printing anything.
    ''' </summary>
    Private Sub Druck_einleiten_BaWü()
        flag_FormularFehler = False
        Druckhandler_löschen()

        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "BaWü_Summenzusammenstellung.jpg")
        If flag_Formular_Vorhanden = False Then Exit Sub

        ' Portrait (False); the BaWü handler prints up to 20 positions per sheet.
        Druck_einleiten_Seite_für_Seite(AddressOf Beihilfe_BaWü_drucken, "Beihilfeantrag Baden-Württemberg", False)
    End Sub

    ''' <summary>
    ''' Ein Blatt der Summenzusammenstellung mit höchstens 20 Positionen. Das erste Blatt trägt die
    ''' Kreuze "Ich beantrage" und "telefonische Auskünfte erlauben"; die Textfelder werden von
    ''' Hand ausgefüllt.
    ''' </summary>
    Private Sub Beihilfe_BaWü_drucken(sender As Object, e As PrintPageEventArgs)
        ' Rebuilt on every call, so the loop index i lines up with alle_Pos_gedruckt and with
        ' funcPerson_Kürzel.
        Dim Positionen As List(Of String) = funcPositionen_Einreichung()
        Dim gezaehlte_Pos As Integer = 0

        With e.Graphics
            pr.Millimeter(e.Graphics)

            Dim rec As New Rectangle(-2, -2, 210, 295)
            ' The blank form image is loaded from PfadFormulare for each sheet and disposed right
            ' after drawing; the rectangle starts at -2, -2.
            Dim Blankoformular As Image = Image.FromFile(ProgVariablen.PfadFormulare & "BaWü_Summenzusammenstellung.jpg")
            .DrawImage(Blankoformular, rec)
            Blankoformular.Dispose()
        End With

        ' Called after the form image is drawn and before any field text.
        ClassProgs.DemoDruck(e, False, False)

        PX = 15 : PY = 18
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font12, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragsteller_PK_Behörde, pr.Font12, pr.FColor, PX + 100, PY)
        End With
        ' The name, number and date header appears on every sheet, not only the first.
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, PX + 150, PY)

        ' Seite is 1 only on the first sheet, because Beihilfe_Übertrag_oder_Summe_drucken raises
        ' it whenever more positions follow.
        If Seite = 1 Then
            ' Ich beantrage
            If chk_BaWÜ_Kleinkind.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX, 35)
            If chk_BaWÜ_häuslichePflege.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX, 41)
            If chk_BaWÜ_Wohngruppe.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX, 47)
            If chk_BaWÜ_Todesfall.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX, 53)
            If chk_BaWÜ_KTG.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX, 59)

            ' telefonische Auskünfte erlauben: Krankenversicherung/Kostenträger (Zeilen 41, 47) und
            ' Behandler/Rechnungsaussteller (Zeilen 53, 59), Spalte Ja bzw. Nein
            If rdb_BaWü_Tel_Antragsteller_Ja.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 140, 41)
            If rdb_BaWü_Tel_Antragsteller_Nein.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 155, 41)
            If rdb_BaWü_Tel_Angehörige_Ja.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 140, 47)
            If rdb_BaWü_Tel_Angehörige_Nein.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 155, 47)
            If rdb_BaWü_Tel_Antragsteller_Ja_B.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 140, 53)
            If rdb_BaWü_Tel_Antragsteller_Nein_B.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 155, 53)
            If rdb_BaWü_Tel_Angehörige_Ja_B.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 140, 59)
            If rdb_BaWü_Tel_Angehörige_Nein_B.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 155, 59)
        End If

        ' 20 Zeilen ab 80 mm im Abstand 7,5 mm, die letzte bei 222,5 mm über der Summenzeile 232
        PY = 80
        ' Starts at alle_Pos_gedruckt, so each sheet resumes where the previous one stopped; the
        ' loop index and the counter advance together.
        For i As Integer = alle_Pos_gedruckt To Positionen.Count - 1
            ' Checked before counting, so a sheet holds at most 20 rows and the 21st position is
            ' left for the next sheet.
            If gezaehlte_Pos = 20 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1

            ' The position string is converted with CInt and becomes the index into Rechnungen
            ' that Beihilfe_Belegzeile_drucken reads.
            DS = CInt(Positionen(i))
            Beihilfe_Belegzeile_drucken(e, funcPerson_Kürzel(i))
            PY += 7.5
        Next i

        ' The carry-over or total goes at y 232, with x at the amount column, PX + 150.
        Beihilfe_Übertrag_oder_Summe_drucken(e, PX + 150, 232)

        ' Place and date appear only on the last sheet, once every position has been drawn.
        If alle_Pos_gedruckt >= alle_zudruckende_Positionen Then
            e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10B, pr.FColor, PX, 250)
        End If

        ' Always one page per print call; further sheets come from the loop in
        ' Druck_einleiten_Seite_für_Seite.
        e.HasMorePages = False
    End Sub

#End Region

#Region "NVK"

    ''' <summary>
    ''' Kurz- oder Langform nach flag_Antrag_kurz (wie SH VAK). Auf den Vordruck passen 20
    ''' Positionen.
    ''' </summary>
    Private Sub Druck_einleiten_NVK()
        flag_FormularFehler = False
        Druckhandler_löschen()

        ' Exactly 20 positions still pass; 21 or more end the action before anything is printed.
        If listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count > 20 Then

            MsgBox("Es sind mehr als 20 Positionen aktiviert." & lf2 &
                   "Auf dem Vordruck sind nicht soviele Positionen vorgesehen." & lf2 &
                   "Bitte deaktivieren einige Positionen für diesen Antrag.",
                   MsgBoxStyle.Exclamation,
                   strPI)

            ' Closes the submission view through its button before leaving.
            btn_Einreichungen_Schließen.PerformClick()

            Exit Sub

        End If

        ' Beihilfe_NVK_drucken makes the same flag_Antrag_kurz choice again, so the file checked
        ' here is the file drawn there.
        If flag_Antrag_kurz = True Then
            ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "NVK_Summen_kurz.jpg")
        Else
            ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "NVK_Summen_lang.jpg")
        End If
        If flag_Formular_Vorhanden = False Then Exit Sub

        ' One sheet only, because the NVK handler does not resume from alle_Pos_gedruckt.
        Druck_einleiten_ein_Blatt(AddressOf Beihilfe_NVK_drucken, "Zusammenfassung Summen NVK", False)
    End Sub

    ''' <summary>
    ''' Draws every position in one pass from index 0 and ignores the paging counters.
    ''' </summary>
    Private Sub Beihilfe_NVK_drucken(sender As Object, e As PrintPageEventArgs)
        Dim Positionen As List(Of String) = funcPositionen_Einreichung()
        Dim Zeilenabstand As Single = 8.3
        Dim PY_Zeilen As Single
        Dim PY_Summe As Single

        ' Reset here because Druck_einleiten_ein_Blatt does not reset it, while the preview render
        ' and each copy run this handler again.
        BelegNr = 1

        With e.Graphics

            pr.Millimeter(e.Graphics)

            ' This form's image is offset by -4 in both directions, where the other forms use -2.
            Dim rec As New Rectangle(-4, -4, 210, 295)

            ' Kurzform: Zeilen ab 70 mm im Abstand 8,3 mm; Langform: ab 60 mm im Abstand 7,8 mm
            If flag_Antrag_kurz = True Then
                Dim Blankoformular As Image = Image.FromFile(ProgVariablen.PfadFormulare & "NVK_Summen_kurz.jpg")
                .DrawImage(Blankoformular, rec)
                Blankoformular.Dispose()
                PY_Zeilen = 70 : PY_Summe = 236
            Else
                Dim Blankoformular As Image = Image.FromFile(ProgVariablen.PfadFormulare & "NVK_Summen_lang.jpg")
                .DrawImage(Blankoformular, rec)
                Blankoformular.Dispose()
                PY_Zeilen = 60 : PY_Summe = 216
                Zeilenabstand = 7.8
            End If

        End With 'e.Graphics

        ClassProgs.DemoDruck(e, False, False)

        PX = 15 : PY = 25
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font12, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragsteller_PK_Behörde, pr.Font12, pr.FColor, PX + 100, PY)
        End With
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, PX + 150, PY)

        ' 20 Positionen (geprüft in Druck_einleiten_NVK) enden bei 227,7 bzw. 208,2 mm
        PY = PY_Zeilen
        ' This loop has no row limit of its own; the count check in Druck_einleiten_NVK keeps the
        ' rows within the printed lines.
        For i As Integer = 0 To Positionen.Count - 1
            DS = CInt(Positionen(i))
            Beihilfe_Belegzeile_drucken(e, funcPerson_Kürzel(i))
            PY += Zeilenabstand
        Next i

        ' The total goes at 236 on the short form or 216 on the long form; the place and date line
        ' follows 20 below, at 256 or 236.
        pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), PX + 150, PY_Summe, pr.Font10B, e)

        e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10B, pr.FColor, PX, PY_Summe + 20)

        e.HasMorePages = False

    End Sub 'Beihilfe_NVK_drucken

#End Region

#Region "Bayerische Beamtenkrankenkasse"

    ''' <summary>
    ''' Seite 3 des Antrags mit Summenzusammenstellung, Abschnitt 10 (Ausland) und 11 (anteiliges
    ''' Pflegegeld). Reichen die Zeilen nicht, folgen weitere Blätter mit Übertrag.
    ''' </summary>
    Private Sub Druck_einleiten_Bayern_Beamtenkasse()
        flag_FormularFehler = False
        Druckhandler_löschen()

        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "BY_Beamtenkasse_S3.jpg")
        If flag_Formular_Vorhanden = False Then Exit Sub

        ' Portrait; the handler prints 16 positions per sheet and hands the carry-over to
        ' Beihilfe_Übertrag_oder_Summe_drucken.
        Druck_einleiten_Seite_für_Seite(AddressOf Beihilfe_BY_Beamtenkasse, "Beihilfeantrag Bayerische Beamtenkrankenkasse S. 3", False)
    End Sub

    ''' <summary>
    ''' Each call draws one sheet of page 3: the header, sections 10 and 11 on the first sheet only,
    ''' up to 16 positions from alle_Pos_gedruckt, then the carry-over or total.
    ''' </summary>
    Private Sub Beihilfe_BY_Beamtenkasse(sender As Object, e As PrintPageEventArgs)
        Dim Positionen As List(Of String) = funcPositionen_Einreichung()
        Dim gezaehlte_Pos As Integer = 0

        With e.Graphics
            pr.Millimeter(e.Graphics)

            Dim rec As New Rectangle(-2, -2, 208, 295)
            Dim Blankoformular As Image = Image.FromFile(ProgVariablen.PfadFormulare & "BY_Beamtenkasse_S3.jpg")
            .DrawImage(Blankoformular, rec)
            Blankoformular.Dispose()
        End With

        ClassProgs.DemoDruck(e, False, False)

        ' PX is 18 here, so every column of Beihilfe_Belegzeile_drucken sits 3 further right than
        ' on the BaWü form.
        PX = 18 : PY = 18
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font12, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragsteller_PK_Behörde, pr.Font12, pr.FColor, PX + 100, PY)
        End With

        ' Abschnitte 10 und 11 nur auf dem ersten Blatt
        If Seite = 1 Then
            ' 10. nur für Aufwendungen im Ausland
            If chk_Beihilfe_BY_BeamtenKK_Reise.Checked Then
                ' The travel period and country are printed from the text boxes as typed.
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX, 162)
                e.Graphics.DrawString(tb_Beihilfe_BY_Beamtenkasse_vom.Text, pr.Font10, pr.FColor, PX + 30, 162)
                e.Graphics.DrawString(tb_Beihilfe_BY_Beamtenkasse_bis.Text, pr.Font10, pr.FColor, PX + 65, 162)
                e.Graphics.DrawString(tb_Beihilfe_BY_Beamtenkasse_Land.Text, pr.Font10, pr.FColor, PX + 110, 162)
                If chk_Beihilfe_BY_BeamtenKK_dienstlicher_Anlass.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX, 169)
                If chk_Beihilfe_BY_BeamtenKK_privater_Anlass.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 80, 169)
                ' private Auslandskrankenversicherung: Ja oder Nein
                If chk_Beihilfe_BY_BeamtenKK_ReisePKV.Checked Then
                    e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 140, 176)
                Else
                    ' When the travel box is ticked, exactly one of Ja (PX + 140) or Nein (PX +
                    ' 155) is crossed.
                    e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 155, 176)
                End If
            End If

            ' 11. Aufwendungen für anteiliges Pflegegeld: Ja oder Nein
            If chk_Beihilfe_BY_BeamtenKK_Pflegeaufwendungen.Checked Then
                ' Ja is crossed for section 11. Person, relationship, carer and carer address
                ' follow on rows 7 apart, from 199 to 220.
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 140, 192)
                e.Graphics.DrawString(tb_Beihilfe_BY_Beamtenkasse_Person.Text, pr.Font10, pr.FColor, PX + 55, 199)
                e.Graphics.DrawString(tb_Beihilfe_BY_Beamtenkasse_Verwandtverhältnis.Text, pr.Font10, pr.FColor, PX + 55, 206)
                e.Graphics.DrawString(tb_Beihilfe_BY_Beamtenkasse_Pflegeperson.Text, pr.Font10, pr.FColor, PX + 55, 213)
                e.Graphics.DrawString(tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Weg.Text & ", " & tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Ort.Text, pr.Font10, pr.FColor, PX + 55, 220)
                If chk_Beihilfe_BY_BeamtenKK_anteiliges_Pflegegeld.Checked Then
                    e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX, 227)
                    e.Graphics.DrawString(tb_Beihilfe_BY_Beamtenkasse_Monate_Pflege.Text, pr.Font10, pr.FColor, PX + 100, 227)
                End If
                e.Graphics.DrawString(tb_Beihilfe_BY_Pflegeunterbrechung_vom.Text, pr.Font10, pr.FColor, PX + 55, 234)
                e.Graphics.DrawString(tb_Beihilfe_BY_Pflegeunterbrechung_bis.Text, pr.Font10, pr.FColor, PX + 100, 234)
                ' Rentenversicherungsbeiträge durch die Pflegeversicherung: Ja oder Nein
                If chk_Beihilfe_BY_BeamtenKK_Pflege_Rentenbeiträge.Checked Then
                    e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 140, 241)
                Else
                    e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 155, 241)
                End If
            Else
                ' Without care expenses only Nein is crossed, and the text fields of section 11
                ' stay empty.
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 155, 192)
            End If
        End If

        ' Summenzusammenstellung: 16 Zeilen ab 40 mm im Abstand 6,5 mm, die letzte bei 137,5 mm
        PY = 40
        For i As Integer = alle_Pos_gedruckt To Positionen.Count - 1
            ' At most 16 rows per sheet, 6.5 apart from 40.
            If gezaehlte_Pos = 16 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1

            DS = CInt(Positionen(i))
            Beihilfe_Belegzeile_drucken(e, funcPerson_Kürzel(i))
            PY += 6.5
        Next i

        ' The sum line at 145 sits between the last row at 137.5 and section 10 at 162.
        Beihilfe_Übertrag_oder_Summe_drucken(e, PX + 150, 145)

        If alle_Pos_gedruckt >= alle_zudruckende_Positionen Then
            ' Place and date go at 262, only on the last sheet.
            e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10B, pr.FColor, PX, 262)
        End If

        e.HasMorePages = False
    End Sub

#End Region

#Region "Erlangen"

    ''' <summary>
    ''' Ein Blatt im Querformat (Beihilfe_Erlangen_drucken). Mehr als 20 Positionen in einer Spalte
    ''' setzen dort flag_FormularFehler: dann Antrag_überladen statt eingereicht.
    ''' </summary>
    Private Sub Druck_einleiten_Erlangen()
        flag_FormularFehler = False
        Druckhandler_löschen()

        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Erlangen_Summen.jpg")
        If flag_Formular_Vorhanden = False Then Exit Sub

        ' Landscape (True), one sheet.
        Druck_einleiten_ein_Blatt(AddressOf Beihilfe_Erlangen_drucken, "Beihilfeantrag Erlangen", True)
    End Sub

#End Region

#Region "VRK"

    ''' <summary>
    ''' Die VRK hat keinen eigenen Vordruck für die Summen (der Kurzantrag ist ein .pdf): es wird die
    ''' allgemeine Zusammenstellung der Summen gedruckt.
    ''' </summary>
    Private Sub Druck_einleiten_VRK()
        ' Prints the general sum sheet instead of a VRK form; the two labels are then switched,
        ' hiding one hint and showing the other.
        Summen_Beleg_drucken_einleiten()
        lbl_Summen_nicht_ausfüllen.Visible = False
        lbl_Summen_nur_drucken.Visible = True
    End Sub

#End Region

#Region "Bundesbank"

    ''' <summary>
    ''' Aufstellung der Aufwendungen nach BBhV im Querformat (wie BADV), 20 Positionen je Blatt,
    ''' weitere Blätter mit Übertrag.
    ''' </summary>
    Private Sub Druck_einleiten_Bundesbank()
        flag_FormularFehler = False
        Druckhandler_löschen()

        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "Bundesbank_Summen_neu.jpg")
        If flag_Formular_Vorhanden = False Then Exit Sub

        ' Landscape (True); rows and carry-over come from the shared paging routine.
        Druck_einleiten_Seite_für_Seite(AddressOf Beihilfe_Bundesbank_drucken_neu, "Beihilfeantrag Bundesbank", True)
    End Sub

    Private Sub Beihilfe_Bundesbank_drucken_neu(sender As Object, e As PrintPageEventArgs)
        Dim Positionen As List(Of String) = funcPositionen_Einreichung()
        Dim gezaehlte_Pos As Integer = 0
        ' The horizontal step for the number boxes below.
        Dim offset As Single = 0

        With e.Graphics
            pr.Millimeter(e.Graphics)

            Dim rec As New Rectangle(-4, -2, 296, 210)
            Dim Blankoformular As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Bundesbank_Summen_neu.jpg")
            .DrawImage(Blankoformular, rec)
            Blankoformular.Dispose()
        End With

        ClassProgs.DemoDruck(e, False, False)

        PX = 23 : PY = 17
        e.Graphics.DrawString(Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname, pr.Font12, pr.FColor, PX, PY)
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, PX + 120, PY)

        ' die Beihilfenummer ein Zeichen je Kästchen (4,4 mm) ab 226 mm
        For i As Integer = 0 To Kundendaten.Antragsteller_PK_Behörde.Length - 1
            ' Example: an 8-character number puts its characters at 226, 230.4 and so on, up to
            ' 256.8.
            e.Graphics.DrawString(Kundendaten.Antragsteller_PK_Behörde.Substring(i, 1), pr.Font12, pr.FColor, 226 + offset, PY)
            offset += 4.4
        Next

        ' 20 Zeilen ab 40 mm im Abstand 7,8 mm, die letzte bei 188,2 mm über der Summenzeile 196
        PY = 40
        ' Resumes from alle_Pos_gedruckt, with at most 20 rows per sheet.
        For i As Integer = alle_Pos_gedruckt To Positionen.Count - 1
            If gezaehlte_Pos = 20 Then Exit For
            gezaehlte_Pos += 1
            alle_Pos_gedruckt += 1

            DS = CInt(Positionen(i))
            Beihilfe_Belegzeile_drucken(e, funcPerson_Kürzel(i))
            PY += 7.8
        Next i

        ' The carry-over or total goes at 196. The page number uses the landscape x of 265,
        ' because Landscape was set to True for this form.
        Beihilfe_Übertrag_oder_Summe_drucken(e, PX + 150, 196)

        e.HasMorePages = False
    End Sub

#End Region

#Region "NRW"

    ''' <summary>
    ''' Kurzantrag NRW (btn_NRW_Kurzantrag, Vorschau) mit Antragstellerdaten und bis zu 20
    ''' Positionen.
    ''' </summary>
    Private Sub Druck_einleiten_NRW()
        flag_FormularFehler = False
        Druckhandler_löschen()

        ' Same 20-position limit as NVK, since the NRW handler draws all rows from index 0 with no
        ' paging.
        If listPosAntragsteller.Count + listPosEhegatte.Count + listPosKinder.Count > 20 Then

            MsgBox("Es sind mehr als 20 Positionen aktiviert." & lf2 &
                   "Auf dem Vordruck sind nicht soviele Positionen vorgesehen." & lf2 &
                   "Bitte deaktivieren einige Positionen für diesen Antrag.",
                   MsgBoxStyle.Exclamation,
                   strPI)

            btn_Einreichungen_Schließen.PerformClick()

            Exit Sub

        End If

        ClassProgs.CheckFormular_vorhanden(ProgVariablen.PfadFormulare, "NRW_Kurzantrag.jpg")
        If flag_Formular_Vorhanden = False Then Exit Sub

        ' Portrait; True is passed as Druckknopf to the preview.
        Druck_einleiten_ein_Blatt(AddressOf Beihilfe_NRW_drucken, "Kurzantrag NRW", False, True)
    End Sub

    Private Sub Beihilfe_NRW_drucken(sender As Object, e As PrintPageEventArgs)
        Dim Positionen As List(Of String) = funcPositionen_Einreichung()

        ' Reset in the handler, so every render of this one-sheet form numbers from 1.
        BelegNr = 1

        pr.Millimeter(e.Graphics)
        Dim rectDraw As New Rectangle(-2, -1, 210, 295)
        Dim img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "NRW_Kurzantrag.jpg")
        e.Graphics.DrawImage(img, rectDraw)
        img.Dispose()

        ClassProgs.DemoDruck(e, False, False)

        ' The header fields lie on three rows 10 apart, with columns at PX, PX + 60 and PX + 120.
        PX = 20 : PY = 30
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_PK_Behörde, pr.Font12, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragsteller_Telefon, pr.Font12, pr.FColor, PX + 120, PY)
            e.Graphics.DrawString(.Antragsteller_Name, pr.Font10, pr.FColor, PX, PY + 10)
            e.Graphics.DrawString(.Antragsteller_Vorname, pr.Font10, pr.FColor, PX + 60, PY + 10)
            e.Graphics.DrawString(.Antragesteller_dtGeburt.ToShortDateString, pr.Font10, pr.FColor, PX + 120, PY + 10)
            e.Graphics.DrawString(.Antragsteller_Weg, pr.Font10, pr.FColor, PX, PY + 20)
            e.Graphics.DrawString(.Antragsteller_PLZ & " " & .Antragsteller_Ort, pr.Font10, pr.FColor, PX + 60, PY + 20)
        End With

        ' 20 Positionen (geprüft in Druck_einleiten_NRW) ab 80 mm im Abstand 7 mm enden bei 213 mm
        PX = 15 : PY = 80
        ' Every position is drawn from index 0; this loop relies on the count check in
        ' Druck_einleiten_NRW.
        For i As Integer = 0 To Positionen.Count - 1
            DS = CInt(Positionen(i))
            Beihilfe_Belegzeile_drucken(e, funcPerson_Kürzel(i))
            PY += 7
        Next i

        ' The total goes at 221, with place and date below it at 250.
        pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), PX + 150, 221, pr.Font10B, e)

        e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10B, pr.FColor, PX, 250)

        e.HasMorePages = False
    End Sub

#End Region

#Region "Stadt München"

    ' Seite 1: Antragsteller und Ehegatte (je höchstens 18, geprüft in Druck_einleiten_München),
    ' Seite 2: Kinder (nur gedruckt, wenn es Positionen für Kinder gibt).

    Private Sub Beihilfe_München_drucken_S1(sender As Object, e As PrintPageEventArgs)
        ' Both München variants share the two page builders and differ in the image file; the care
        ' variant also adds the new-account cross on page 1.
        München_Seite1_drucken(e, "München_ZusammenstellungSummen_S1.jpg")
        e.HasMorePages = False
    End Sub

    Private Sub Beihilfe_München_drucken_S2(sender As Object, e As PrintPageEventArgs)
        München_Seite2_drucken(e, "München_ZusammenstellungSummen_S2.jpg")
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Drawn after the page builder, so the cross lies on top of the form image.
    ''' </summary>
    Private Sub Beihilfe_München_Pflege_drucken_S1(sender As Object, e As PrintPageEventArgs)
        München_Seite1_drucken(e, "München_ZusammenstellungSummen_Pflege_S1.jpg")
        ' neues Konto für Pflege-Erstattungen
        If chk_München_neues_Konto.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, 15, 30)
        e.HasMorePages = False
    End Sub

    Private Sub Beihilfe_München_Pflege_drucken_S2(sender As Object, e As PrintPageEventArgs)
        München_Seite2_drucken(e, "München_ZusammenstellungSummen_Pflege_S2.jpg")
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Page 1 draws the applicant block and the spouse block, each with its own subtotal. It adds
    ''' the grand total only when there are no child positions.
    ''' </summary>
    Private Sub München_Seite1_drucken(e As PrintPageEventArgs, Formular As String)

        ' Numbering restarts at 1 on each render; page 2 continues from this page's count.
        BelegNr = 1

        With e.Graphics
            pr.Millimeter(e.Graphics)

            Dim rec As New Rectangle(-2, -2, 210, 296)
            Dim Blankoformular As Image = Image.FromFile(ProgVariablen.PfadFormulare & Formular)
            .DrawImage(Blankoformular, rec)
            Blankoformular.Dispose()
        End With

        ClassProgs.DemoDruck(e, False, False)

        PX = 15 : PY = 18
        With Kundendaten
            e.Graphics.DrawString(.Antragsteller_Name & ", " & .Antragsteller_Vorname, pr.Font12, pr.FColor, PX, PY)
            e.Graphics.DrawString(.Antragsteller_PK_Behörde, pr.Font12, pr.FColor, PX + 100, PY)
        End With
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font12, pr.FColor, PX + 150, PY)

        ' Antragsteller: 18 Zeilen ab 55 mm im Abstand 5,5 mm enden bei 148,5 mm, Summe bei 155
        Summe_Übertrag = 0
        ' Summe_Übertrag is zeroed before each group, so the value printed at 155 is the applicant
        ' subtotal that Beihilfe_Belegzeile_drucken accumulates.
        PY = 55
        For i As Integer = 0 To listPosAntragsteller.Count - 1
            DS = CInt(listPosAntragsteller(i))
            Beihilfe_Belegzeile_drucken(e, "A")
            PY += 5.5
        Next i
        pr.Right(Summe_Übertrag.ToString("C"), PX + 150, 155, pr.Font10B, e)

        ' Ehegatte: 18 Zeilen ab 165 mm enden bei 258,5 mm, Summe bei 265
        Summe_Übertrag = 0
        ' Zeroed again, so 265 shows only the spouse subtotal; with no spouse positions it prints
        ' zero in C format.
        PY = 165
        For i As Integer = 0 To listPosEhegatte.Count - 1
            DS = CInt(listPosEhegatte(i))
            Beihilfe_Belegzeile_drucken(e, "E")
            PY += 5.5
        Next i
        pr.Right(Summe_Übertrag.ToString("C"), PX + 150, 265, pr.Font10B, e)

        ' ohne Kinder ist dies das letzte Blatt
        If listPosKinder.Count = 0 Then
            ' Grand total at 272 and place and date at 282, drawn only when no child page follows.
            pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), PX + 150, 272, pr.Font10B, e)
            e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10B, pr.FColor, PX, 282)
        End If
    End Sub

    ''' <summary>
    ''' Page 2 lists only the children, followed by their subtotal, the grand total and the place
    ''' and date.
    ''' </summary>
    Private Sub München_Seite2_drucken(e As PrintPageEventArgs, Formular As String)

        ' die Belegnummern folgen auf die der ersten Seite
        BelegNr = listPosAntragsteller.Count + listPosEhegatte.Count + 1

        With e.Graphics
            pr.Millimeter(e.Graphics)

            Dim rec As New Rectangle(-2, -2, 210, 296)
            Dim Blankoformular As Image = Image.FromFile(ProgVariablen.PfadFormulare & Formular)
            .DrawImage(Blankoformular, rec)
            Blankoformular.Dispose()
        End With

        ClassProgs.DemoDruck(e, False, False)

        PX = 15 : PY = 18
        ' Only the name is repeated on page 2.
        e.Graphics.DrawString(Kundendaten.Antragsteller_Name & ", " & Kundendaten.Antragsteller_Vorname, pr.Font12, pr.FColor, PX, PY)

        ' Kinder ab 40 mm im Abstand 5,5 mm; 37 Zeilen enden bei 238 mm über der Summe bei 245
        Summe_Übertrag = 0
        ' Example: 4 applicant and 3 spouse positions make the first child Beleg 8. Each child row
        ' shows "K" followed by lfdNrKind.
        PY = 40
        For i As Integer = 0 To listPosKinder.Count - 1
            DS = CInt(listPosKinder(i))
            Beihilfe_Belegzeile_drucken(e, "K")
            PY += 5.5
        Next i
        ' Children's subtotal at 245, grand total at 255, and place and date at 270.
        pr.Right(Summe_Übertrag.ToString("C"), PX + 150, 245, pr.Font10B, e)

        pr.Right(dblBeihilfe_GesamtSumme_Einreichungen.ToString("C"), PX + 150, 255, pr.Font10B, e)
        e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & dtp_Formular.Value.ToShortDateString, pr.Font10B, pr.FColor, PX, 270)
    End Sub

#End Region

#End Region

End Class
