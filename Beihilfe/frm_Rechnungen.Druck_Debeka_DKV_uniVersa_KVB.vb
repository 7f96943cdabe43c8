Imports System.Drawing.Printing

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

#Region "Debeka"
    ''' <summary>
    ''' Debeka PrintPage handler. It draws the scanned form as a full-page background, then places
    ''' each value at fixed coordinates. PX and PY are class fields used as a moving cursor, so each
    ''' block sets them itself before drawing.
    ''' </summary>
    Private Sub Drucken_Debeka_drucken(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Ausdruck des Debeka-Formulars: eine Seite mit Kopfdaten, Fragen und Belegsumme
        Dim Bild As System.Drawing.Image, BildRect As Rectangle
        ' The scale must be set before any drawing, because the 210 by 295 image rectangle and
        ' every field position below assume the units pr.Millimeter establishes.
        pr.Millimeter(e.Graphics)
        BildRect = New Rectangle(-2, -2, 210, 295)
        ' The image is reloaded on every page and disposed right after drawing, so the file is not
        ' held open between print runs. A missing file makes Image.FromFile throw and aborts the
        ' page.
        Bild = Image.FromFile(ProgVariablen.PfadFormulare & "Antrag_Debeka_01092016.jpg")
        e.Graphics.DrawImage(Bild, BildRect)
        Bild.Dispose()

        PX = 18
        ' DemoDruck runs after the background is drawn, so whatever it draws lies on top of the
        ' form image rather than under it.
        ClassProgs.DemoDruck(e, False, False)

        PY = 45
        e.Graphics.DrawString(strAbsenderzeile, pr.Font8, pr.FColor, PX, PY)
        pr.LineH(PX, PY + 4, 75, e)

        PX = 115 : PY = 45
        e.Graphics.DrawString(strVersicherungsnummer, pr.Font12B, pr.FColor, PX, PY)
        e.Graphics.DrawString(VN_Name & ", " & VN_Vorname, pr.Font10, pr.FColor, PX, PY + 8)
        e.Graphics.DrawString(VN_Weg, pr.Font10, pr.FColor, PX, PY + 13)
        e.Graphics.DrawString(VN_Ort, pr.Font10, pr.FColor, PX, PY + 18)
        e.Graphics.DrawString("Tel.: " & VN_Telefon, pr.Font10, pr.FColor, PX, PY + 23)

        '######## Anzahl Rechnungen und Betrag
        PX = 20 : PY = 95
        ' The number of receipts is the row count of the grid, not a stored value. The sum is
        ' right-aligned at PX + 170, that is 190, so the amount's last digit always sits at the
        ' same edge however long it is.
        e.Graphics.DrawString(DaGr_Einreichungen.Rows.Count.ToString, pr.Font12B, pr.FColor, PX + 40, PY)
        pr.Right(lbl_Summe.Text, PX + 170, PY, pr.Font12B, e)

        '######## stationäre Behandlung: Wahlleistungen
        PY = 110
        ' The Wahlleistungen answer is only marked for hospital claims. If neither radio button is
        ' checked, no box gets an X.
        If chk_Einreichung_Debeka_Krankenhaus.Checked Then
            If rdb_Einreichungen_Debeka_Wahlleistungen_JA.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 120, PY)
            If rdb_Einreichungen_Debeka_Wahlleistungen_NEIN.Checked Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 140, PY)
        End If

        '######## Beihilfeänderung
        If chk_Einreichung_Debeka_Beihilfeänderung.Checked Then
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX - 2, PY + 12)
            e.Graphics.DrawString(tb_Einreichung_Debeka_Beihilfeänderung_für.Text, pr.Font10, pr.FColor, PX + 60, PY + 12)
        End If

        '######## anderweitige Versicherung / freie Heilfürsorge
        If chk_Einreichung_Debeka_andere_PKV.Checked Then
            ' This question is always answered: checked prints yes at PX + 120 plus the insurer's
            ' name, unchecked marks no at PX + 140.
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 120, PY + 24)
            e.Graphics.DrawString(tb_Einreichung_Debeka_anderePKV.Text, pr.Font10, pr.FColor, PX, PY + 30)
        Else
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 140, PY + 24)
        End If

        '######## Auslandsbehandlung
        If chk_Einreichung_Debeka_Auslandsbehandlung.Checked Then
            ' The outer X marks the foreign-treatment section. The yes/no boxes and the insurer,
            ' person and contract lines sit 6 units apart below it.
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX - 2, PY + 42)
            If rdb_Einreichungen_Debeka_AuslandsPKV_JA.Checked Then
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 120, PY + 48)
                e.Graphics.DrawString(tb_Einreichung_Debeka_Ausland_PKV.Text, pr.Font10, pr.FColor, PX, PY + 54)
                e.Graphics.DrawString(tb_Einreichung_Debeka_Ausland_Person.Text, pr.Font10, pr.FColor, PX, PY + 60)
                e.Graphics.DrawString(tb_Einreichung_Debeka_Ausland_Vertrag.Text, pr.Font10, pr.FColor, PX + 90, PY + 60)
            Else
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 140, PY + 48)
            End If
        End If

        '######## andere Kontoverbindung
        If chk_Kontoänderung.Checked Then
            ' PY is set absolutely here, so the bank block lands at the same place whatever the
            ' earlier sections changed.
            PY = 190
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX - 2, PY)
            e.Graphics.DrawString(strKontoInhaber_Erstattung, pr.Font10, pr.FColor, PX, PY + 6)
            e.Graphics.DrawString(ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font10, pr.FColor, PX, PY + 12)
            e.Graphics.DrawString(strKontoBIC_Erstattung, pr.Font10, pr.FColor, PX + 110, PY + 12)
        End If

        '###################### Datum
        e.Graphics.DrawString(Kundendaten.Antragsteller_PLZ & " " & Kundendaten.Antragsteller_Ort & " den, " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX, 262)

        ' The form is a single page, so the print job ends after this handler.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Cover-letter handler. Same pattern: background image, demo overlay, then sender line, policy
    ''' number, name and form date on the right side.
    ''' </summary>
    Private Sub Formular_Debeka_Anschreiben_drucken(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim mypen As New System.Drawing.Pen(Color.Black, 0.1)
        Dim g = e.Graphics
        pr.Millimeter(g)

        Dim imgVorlage As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Antrag_Debeka_Anschreiben_01092016.jpg")
        Dim rect As Rectangle = New Rectangle(-4, -3, 211, 295)
        g.DrawImage(imgVorlage, rect)
        imgVorlage.Dispose()

        ClassProgs.DemoDruck(e, False, False)

        e.Graphics.DrawString(strAbsenderzeile, pr.Font8, pr.FColor, 12, 45)
        ' The sender line is underlined with a local pen instead of pr.LineH, spanning x 12 to 90
        ' just below the 8-point text.
        e.Graphics.DrawLine(mypen, 12, 48, 90, 48)

        e.Graphics.DrawString("Vers. Nr.: " & strVersicherungsnummer, pr.Font10, pr.FColor, 120, 45)
        e.Graphics.DrawString(VN_Vorname & " " & VN_Name, pr.Font10, pr.FColor, 120, 50)
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, 120, 55)
        ' Das Anschreiben ist immer eine Seite.
        e.HasMorePages = False
    End Sub
#End Region

#Region "DKV"
    ''' <summary>
    ''' DKV form 3151 handler. It uses the same header layout as Debeka, with the contact block
    ''' starting at PY 40 instead of 45.
    ''' </summary>
    Private Sub Drucken_DKV(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Ausdruck des DKV-Formulars 3151: Kopfdaten, Belegsumme, Konto und Mitteilung
        Dim g As Graphics : g = e.Graphics
        pr.Millimeter(g)
        Dim rec As New Rectangle(-2, -2, 210, 295)
        Dim img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Antrag_DKV_3151.jpg")
        g.DrawImage(img, rec)
        img.Dispose()

        PX = 18
        ClassProgs.DemoDruck(e, False, False)

        PY = 45
        e.Graphics.DrawString(strAbsenderzeile, pr.Font8, pr.FColor, PX, PY)
        pr.LineH(PX, PY + 4, 75, e)

        PX = 115 : PY = 40
        e.Graphics.DrawString("Versicherungsnummer:  " & strVersicherungsnummer, pr.Font10, pr.FColor, PX, PY)
        e.Graphics.DrawString(VN_Vorname & " " & VN_Name, pr.Font10, pr.FColor, PX, PY + 8)
        e.Graphics.DrawString(VN_Weg, pr.Font10, pr.FColor, PX, PY + 13)
        e.Graphics.DrawString(VN_Ort, pr.Font10, pr.FColor, PX, PY + 18)
        e.Graphics.DrawString("Tel.: " & VN_Telefon, pr.Font10, pr.FColor, PX, PY + 23)

        '######## Anzahl Rechnungen und Betrag
        PX = 20 : PY = 100
        e.Graphics.DrawString(DaGr_Einreichungen.Rows.Count.ToString, pr.Font12B, pr.FColor, PX + 40, PY)
        pr.Right(lbl_Summe.Text, PX + 170, PY, pr.Font12B, e)

        '######## neues Erstattungskonto
        PY = 140
        ' The new refund account block prints only when its DKV-specific checkbox is set. It does
        ' not depend on chk_Kontoänderung, unlike the Debeka and uniVersa forms.
        If chk_Einreichung_DKV_neuesKonto.Checked Then
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX - 2, PY)
            e.Graphics.DrawString(strKontoInhaber_Erstattung, pr.Font10, pr.FColor, PX, PY + 6)
            e.Graphics.DrawString(ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font10, pr.FColor, PX, PY + 12)
            e.Graphics.DrawString(strKontoBIC_Erstattung, pr.Font10, pr.FColor, PX + 110, PY + 12)
        End If

        '######## Mitteilung (wird nicht gespeichert)
        If tb_Einreichung_DKV_Mitteilung.Text <> "" Then
            ' The white rectangle blanks the printed area of the form before the message is
            ' written into it. With an empty text box the form keeps its original content there.
            e.Graphics.FillRectangle(Brushes.White, New Rectangle(15, 175, 180, 25))
            e.Graphics.DrawString(tb_Einreichung_DKV_Mitteilung.Text, pr.Font10, pr.FColor, PX, 176)
        End If

        '###################### Datum
        e.Graphics.DrawString(Kundendaten.Antragsteller_PLZ & " " & Kundendaten.Antragsteller_Ort & " den, " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX, 262)

        e.HasMorePages = False
    End Sub
#End Region

#Region "uniVersa"
    ''' <summary>
    ''' uniVersa handler. It lays out one column per person via Formular_universa_drucken and stops
    ''' early if that routine reports the form is full.
    ''' </summary>
    Private Sub Drucken_universa_drucken(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        ' Wie bei Nürnberger: erst löschen, dann prüft Formular_universa_drucken, ob alles auf das Formular passt
        flag_FormularFehler = False
        Dim g As Graphics : g = e.Graphics
        pr.Millimeter(g)
        Dim rec As New Rectangle(-2, -2, 212, 296)
        Dim img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "universa_0114.jpg")
        g.DrawImage(img, rec)
        img.Dispose()

        ' The running total is a class field and is zeroed on every page, so a repeated print or
        ' preview starts from zero.
        dblVers_GesamtSumme_Einreichungen = 0

        '######################## Druckbereich
        ClassProgs.DemoDruck(e, False, False)
        PX = 17 : PY = 40
        e.Graphics.DrawString(strVersicherungsnummer, pr.Font10, pr.FColor, PX, PY)
        e.Graphics.DrawString(VN_Vorname & " " & VN_Name, pr.Font10, pr.FColor, PX + 62, PY)
        e.Graphics.DrawString(VN_Weg & ", " & VN_Ort, pr.Font10, pr.FColor, PX, PY + 10)
        e.Graphics.DrawString("Tel.: " & VN_Telefon, pr.Font10, pr.FColor, PX + 120, PY + 10)

        '###### Überweisung auf andere Kontoverbindung
        If chk_Kontoänderung.Checked = True Then
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX - 2, PY + 20)
            e.Graphics.DrawString(strKontoInhaber_Erstattung, pr.Font10, pr.FColor, PX, PY + 26)
            e.Graphics.DrawString(ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font10, pr.FColor, PX, PY + 32)
            e.Graphics.DrawString(strKontoBIC_Erstattung, pr.Font10, pr.FColor, PX + 110, PY + 32)
        End If

        ' Spalten 22 mm breit: 62, 84, 106, 128, 150. Eine weitere Spalte überschreitet 150 und
        ' setzt in Formular_universa_drucken das Fehlerflag.
        pxstart = 62
        ' Each pass resets px1 to px4 to the column's left edge before the person's data is
        ' fetched and drawn. For example, the third person gets pxstart 106 and all four cursors
        ' start at 106.
        For a = 1 To maxPers
            px1 = pxstart : px2 = pxstart : px3 = pxstart : px4 = pxstart

            '########################## Namen angeben und Belegdaten holen
            Patientendaten_holen_für_PKV_Formular(a)
            Formular_universa_drucken(e, strName(a))
            ' On overflow the page is ended at once, after Antrag_überladen, so the date line is
            ' not printed on an overfilled form.
            If flag_FormularFehler = True Then
                Antrag_überladen()
                e.HasMorePages = False
                Exit Sub
            End If

            pxstart += 22
        Next

        '###################### Datum anschreiben
        e.Graphics.DrawString(Kundendaten.Antragsteller_PLZ & " " & Kundendaten.Antragsteller_Ort & " den, " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, 17, 250)

        e.HasMorePages = False

    End Sub
#End Region

#Region "KVB"
    ''' <summary>
    ''' KVB handler. It prints only values onto a pre-printed form in the printer.
    ''' </summary>
    Private Sub Drucken_KVB(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Gedruckt wird auf Seite 2 (Pkt. 6 Aufwendungen) des eigenen, personalisierten
        ' Leistungschecks, der im Drucker liegt. Deshalb wird kein Formularbild gezeichnet.
        Summe_Einreichungen_Gesamt = 0

        Dim g = e.Graphics
        pr.Millimeter(g)

        ' The horizontal correction from NumericUpDown_PX is applied to the whole graphics object
        ' after this call. It therefore shifts every later DrawString and the total line as well.
        Start.ClassProgs.DemoDruck(e, False, False)

        ' Druckkorrektur: NumericUpDown_PY verschiebt Formular_KVB_drucken selbst, die
        ' waagerechte Verschiebung gilt hier für das ganze Druckbild.
        g.TranslateTransform(NumericUpDown_PX.Value, 0)

        ' Personenspalten 50 mm breit: 60, 110, 160, 210. Formular_KVB_drucken meldet ab 210 eine
        ' Überladung und rückt nur pxÜbertrag weiter, daher geht die nächste Person von dort aus.
        pxstart = 60
        ' All column cursors and pxÜbertrag restart at the person's pxstart, and the carried-over
        ' sum is zeroed, so no state leaks from the previous person's column.
        For Person = 1 To maxPers
            px1 = pxstart
            px2 = pxstart
            px3 = pxstart
            px4 = pxstart
            px5 = pxstart
            px6 = pxstart
            pxÜbertrag = pxstart
            Summe_Übertrag = 0

            Patientendaten_holen_für_PKV_Formular(Person)
            Formular_KVB_drucken(e, strName(Person))
            ' Start.PY ist jetzt die Namenszeile, die Formular_KVB_drucken gesetzt hat.
            Start.pr.Center(strVorname, pxstart - 8, Start.PY, Start.pr.Font10, e)
            ' The birth date is centred 19 units right of the column start, on the same row as the
            ' first name, which is centred 8 units left of it.
            Start.pr.Center(strGeboren, pxstart + 19, Start.PY, Start.pr.Font10, e)

            ' Clearing the first name stops it from being printed again for the next person if the
            ' next fetch does not set it.
            strVorname = ""
            ' The next column starts 50 right of where the previous person ended. Without overflow
            ' pxÜbertrag stays at pxstart, so 60 becomes 110. If Formular_KVB_drucken advanced
            ' pxÜbertrag to 110, the next person starts at 160.
            pxstart = pxÜbertrag + 50
        Next

        ' The grand total is printed only when positive, 110 below the last name row. "C" formats
        ' it with the current culture's currency, right-aligned at 200 plus the horizontal
        ' correction.
        If Summe_Einreichungen_Gesamt > 0 Then
            Start.pr.Right("Gesamt: " & Summe_Einreichungen_Gesamt.ToString("C"), 200, Start.PY + 110, Start.pr.Font10B, e)
        End If

        e.HasMorePages = False
    End Sub
#End Region

End Class
