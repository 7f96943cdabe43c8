' Fills three insurers' scanned claim forms on a single print page each, writing policyholder,
' bank and invoice data over the form image. Each PrintPage handler draws the background JPEG,
' blanks some printed areas with white rectangles and then places text at fixed coordinates. Two
' of the handlers loop over persons and call a per-patient routine that reads the submissions grid
' and fills one column per invoice type. That routine and its handler share the form-level fields
' pxstart, px1 to px7, flag_FormularFehler and dblVers_GesamtSumme_Einreichungen, so the handler
' must reset them before its loop. When a column would run past the form's last column, the flag
' stops printing after Antrag_überladen is called.
Imports System.Drawing.Printing

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

#Region "Signal-Iduna"
    ''' <summary>
    ''' Single-page handler for the first form: no per-patient loop, only header data, invoice
    ''' count, account choice, an optional message and the date.
    ''' </summary>
    Private Sub Drucken_Signal_Iduna(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        Dim g As Graphics : g = e.Graphics 'Umrandung zum Testen
        pr.Millimeter(g)
        Dim rec As New Rectangle(-1, 0, 205, 287)
        ' Image.FromFile throws if the JPEG is missing from the forms folder. Disposing right
        ' after drawing releases the file handle before the overlay text is drawn.
        Dim img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Antrag_Signal-Iduna.jpg")
        g.DrawImage(img, rec)
        img.Dispose()

        ' The address block is drawn starting at 18,44, with lines stepping down by 4.5 or 5
        ' units. The white rectangle at 18,42 (62 by 24) first covers the address already printed
        ' on the form image.
        PX = 18 : PY = 44
        ClassProgs.DemoDruck(e, False, False)
        '############################ Versicherungsinfos
        e.Graphics.FillRectangle(Brushes.White, New Rectangle(18, 42, 62, 24))
        e.Graphics.DrawString("SIGNAL IDUNA", pr.Font12B, pr.FColor, PX, PY)
        e.Graphics.DrawString("Krankenversicherung a.G.", pr.Font12B, pr.FColor, PX, PY + 4.5)
        e.Graphics.DrawString("Leistungsabteilung", pr.Font12B, pr.FColor, PX, PY + 9)
        ' The three radio buttons choose between two fixed postal addresses and the address held
        ' in strVersicherungWeg and strVersicherungort. If none is checked, only the three heading
        ' lines appear.
        If rdb_Signal_Adresse_Süd.Checked = True Then
            e.Graphics.DrawString("Postfach 103414", pr.Font12B, pr.FColor, PX, PY + 13.5)
            e.Graphics.DrawString("44034 Dortmund", pr.Font12B, pr.FColor, PX, PY + 18.5)
        ElseIf rdb_Signal_Adresse_Nord.Checked = True Then
            e.Graphics.DrawString("Postfach 570312", pr.Font12B, pr.FColor, PX, PY + 13.5)
            e.Graphics.DrawString("22772 Hamburg", pr.Font12B, pr.FColor, PX, PY + 18.5)
        ElseIf rdb_Signal_Adresse_DatenVersicherung.Checked = True Then
            e.Graphics.DrawString(strVersicherungWeg, pr.Font12B, pr.FColor, PX, PY + 13.5)
            e.Graphics.DrawString(strVersicherungort, pr.Font12B, pr.FColor, PX, PY + 18.5)
        End If
        ' The policyholder block is drawn in the right half of the page. The invoice count below
        ' reuses this vertical start, so it lands at 40 + 60 = 100.
        PX = 120 : PY = 40
        e.Graphics.DrawString("Versicherungsnummer:  " & strVersicherungsnummer, pr.Font10, pr.FColor, PX, PY)
        e.Graphics.DrawString(VN_Vorname & " " & VN_Name, pr.Font10, pr.FColor, PX, PY + 8)
        e.Graphics.DrawString(VN_Weg, pr.Font10, pr.FColor, PX, PY + 13)
        e.Graphics.DrawString("Tel.: " & VN_Telefon, pr.Font10, pr.FColor, PX, PY + 18)
        e.Graphics.DrawString("E-Mail: " & VN_EMail, pr.Font10, pr.FColor, PX, PY + 23)

        '######## Anzahl Rechnungen
        e.Graphics.DrawString(DaGr_Einreichungen.Rows.Count.ToString, pr.Font12B, pr.FColor, 20, PY + 60)

        ' The account checkboxes on the form are 8 units apart, so the X marks land at 187, 195
        ' and 203.
        PX = 17 : PY = 187
        If rdb_Signal_Beitragskonto.Checked = True Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX, PY)
        If rdb_Signal_Wunschkonto.Checked = True Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX, PY + 8)
        ' Only a third-party account prints payee and IBAN. The strip at 15,215 (190 by 5) is
        ' whited out first so the form's own text there does not show through.
        If rdb_Signal_Fremdkonto.Checked = True Then
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX, PY + 16)

            e.Graphics.FillRectangle(Brushes.White, New Rectangle(15, 215, 190, 5))
            e.Graphics.DrawString("Rechnungsgeber: " & tb_Signal_Rechnungsgeber.Text, pr.Font12, pr.FColor, PX, PY + 23)
            e.Graphics.DrawString("IBAN: " & ClassProgs.funcIBAN_drucken(tb_Signal_IBAN.Text), pr.Font12, pr.FColor, PX, PY + 30)
        End If
        ' An empty message box prints neither the X nor the text. Otherwise the area from 235 to
        ' 250 is blanked and the text starts at 187 + 45 = 232.
        If tb_Signal_Mitteilung.Text <> "" Then
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX, PY + 40)

            e.Graphics.FillRectangle(Brushes.White, New Rectangle(15, 235, 190, 15))
            e.Graphics.DrawString(tb_Signal_Mitteilung.Text, pr.Font12, pr.FColor, PX, PY + 45)
        End If

        '############           Datum
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX, PY + 75)

        ' Every path ends the job after this page.
        e.HasMorePages = False

    End Sub
#End Region

#Region "Nürnberger"
    ''' <summary>
    ''' Second form: draws the header, then one column group per person via
    ''' Formular_Nürnberger_drucken, then the grand total and the place and date line.
    ''' </summary>
    Private Sub Drucken_Nürnberger_drucken(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)

        flag_FormularFehler = False ' damit alles vollständig gedruckt wird, wird diese Variable auf FALSE gesetzt und überprüft, ob auf dem Formular eingetragen werden kann
        Dim g As Graphics : g = e.Graphics 'Umrandung zum Testen
        pr.Millimeter(g)
        Dim rec As New Rectangle(-2, -2, 212, 296)
        Dim img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Antrag_Nürnberger_201605.jpg")
        g.DrawImage(img, rec)
        img.Dispose()

        ' The helper adds each person's subtotal with +=. Without this reset, a second print run
        ' would start from the previous run's total.
        dblVers_GesamtSumme_Einreichungen = 0

        '######################## Druckbereich
        ClassProgs.DemoDruck(e, False, False)
        PX = 17 : PY = 35
        e.Graphics.DrawString(strVersicherungsnummer, pr.Font10, pr.FColor, PX, PY)
        e.Graphics.DrawString(VN_Vorname & " " & VN_Name, pr.Font10, pr.FColor, PX + 62, PY)
        e.Graphics.DrawString(VN_Ort & ", " & VN_Weg, pr.Font10, pr.FColor, PX, PY + 10)

        ' ######### Adresse überall angekommen
        If chk_Adressenänderung.Checked = True Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX - 2, PY + 16)

        '###### Überweisung auf andere Kontoverbindung
        If chk_Kontoänderung.Checked = True Then
            ' The X for a changed account sits 59 units right of the address-change X. Bank name
            ' and holder go on the lines below.
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 59, PY + 16)
            e.Graphics.DrawString(strKontoBank_Erstattung, pr.Font10, pr.FColor, PX, PY + 38)
            e.Graphics.DrawString(strKontoInhaber_Erstattung, pr.Font10, pr.FColor, PX, PY + 48)
            ' Characters from index 2 to 19 go into five boxes (4, 4, 4, 4 and 2 characters). The
            ' string needs at least 20 characters, or Substring throws
            ' ArgumentOutOfRangeException. Any spaces inside the stored IBAN shift the groups.
            e.Graphics.DrawString(strKontoIBAN_Erstattung.Substring(2, 4), pr.Font10B, pr.FColor, PX + 24, PY + 28)
            e.Graphics.DrawString(strKontoIBAN_Erstattung.Substring(6, 4), pr.Font10B, pr.FColor, PX + 50, PY + 28)
            e.Graphics.DrawString(strKontoIBAN_Erstattung.Substring(10, 4), pr.Font10B, pr.FColor, PX + 73, PY + 28)
            e.Graphics.DrawString(strKontoIBAN_Erstattung.Substring(14, 4), pr.Font10B, pr.FColor, PX + 96, PY + 28)
            e.Graphics.DrawString(strKontoIBAN_Erstattung.Substring(18, 2), pr.Font10B, pr.FColor, PX + 115, PY + 28)
        End If


        ' pxstart is the right edge of the current person's column. With steps of 40, persons land
        ' at 74, 114, 154 and 194, and the helper flags anything beyond 194.
        pxstart = 74
        For a = 1 To maxPers
            ' All seven invoice-type cursors start at the current person's column. The helper
            ' moves each one separately when its type overflows.
            px1 = pxstart : px2 = pxstart : px3 = pxstart : px4 = pxstart : px5 = pxstart : px6 = pxstart : px7 = pxstart

            '########################## Namen angeben und Belegdaten holen
            Patientendaten_holen_für_PKV_Formular(a)
            Formular_Nürnberger_drucken(e, strName(a))
            ' On overflow, the total collected so far is printed at 183,258 in currency format,
            ' and the loop ends without printing the place and date line.
            If flag_FormularFehler = True Then
                Antrag_überladen() : If dblVers_GesamtSumme_Einreichungen > 0 Then pr.Right(dblVers_GesamtSumme_Einreichungen.ToString("C"), 183, 258, pr.Font10, e)
                e.HasMorePages = False
                Exit Sub
            End If

            ' The helper may already have raised pxstart with Math.Max. Example: seven doctor
            ' invoices for person 1 move px1 from 74 to 114, so pxstart becomes 114 and the next
            ' person starts at 154.
            pxstart += 40

        Next

        '########################            Betrag eintragen
        If dblVers_GesamtSumme_Einreichungen > 0 Then pr.Right(dblVers_GesamtSumme_Einreichungen.ToString("N2"), 192, 259, pr.Font10, e)

        '###################### Datum anschreiben
        e.Graphics.DrawString(Kundendaten.Antragsteller_PLZ & " " & Kundendaten.Antragsteller_Ort & " den, " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, 12, 268)

        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Prints one patient's invoices into the type rows of the current column. Overflowing types
    ''' continue in the next column to the right. The subtotal is printed, and it is added to the
    ''' shared total.
    ''' </summary>
    Private Sub Formular_Nürnberger_drucken(ByVal e As Printing.PrintPageEventArgs, ByVal Patient As String)
        ' This check runs before anything is drawn, so a person whose start column is already past
        ' 194 sets the flag. Drawing still happens for this call, and the caller then stops.
        If pxstart > 194 Then flag_FormularFehler = True ' Es müssen die Belegdaten ins Formular passen, damit etwas gedruckt wird

        Const maxx As Integer = 4
        ' Each counter holds how many rows of one type are in its current column. The limits are
        ' doctor 6, prescription 3, treatment 3, aids 2, spa 4, dental 2 and other 1.
        Dim i, i1, i2, i3, i4, i5, i6 As Byte
        ' These are the starting y positions of the seven type rows on the form. Rows step down by
        ' 6.2 units, or 6.5 for treatment.
        Dim pxstart2 As Single : pxstart2 = 121
        Dim pxstart3 As Single : pxstart3 = 157
        Dim pxstart4 As Single : pxstart4 = 176
        Dim pxstart5 As Single : pxstart5 = 193
        Dim pxstart6 As Single : pxstart6 = 211
        Dim pxstart7 As Single : pxstart7 = 236
        Dim pxstart8 As Single : pxstart8 = 247

        Dim dblSumme_Gedruckt As Double
        Dim datumString, art As String
        art = ""
        Dim sx1, sx2 As Integer


        ' Only the first person's call blanks the four subtotal fields at x = 61, 101, 141, 181
        ' (61 plus multiples of 40) and the grand-total field at 179,259. This avoids whiting out
        ' text that has already been written.
        If pxstart = 74 Then
            sx1 = 61 : sx2 = 0
            For a = 1 To maxx
                e.Graphics.FillRectangle(Brushes.White, New Rectangle(sx1 + sx2, 253, 13, 4))
                sx2 = sx2 + 40
            Next
            e.Graphics.FillRectangle(Brushes.White, New Rectangle(179, 259, 14, 5))
        End If


        '########################## Namen angeben Belegdaten holen
        Const py As Single = 109
        Dim DaGr As DataGridView
        DaGr = DaGr_Einreichungen

        ' The name is centred 22 units left of the column's right edge. Example: for the first
        ' person it is at 74 − 22 = 52, y 109.
        pr.Center(strVorname, pxstart - 22, py, pr.Font10, e)

        ' Every grid row is scanned for each person. Column 1 holds the date, 4 the patient, 5 the
        ' type and 7 the amount.
        For a = 0 To DaGr.Rows.Count - 1
            ' The date is converted before the patient check, so a row that is not a date throws
            ' even when it belongs to another patient.
            datumString = CDate(DaGr_Einreichungen.Item(1, a).Value).ToShortDateString
            If DaGr_Einreichungen.Item(4, a).Value.ToString = Patient Then
                art = DaGr_Einreichungen.Item(5, a).Value.ToString

                ' Type codes are compared case-sensitively except "HB", which matches any casing
                ' via UCase. Any code not listed falls into the last (hospital) branch.
                If art = "A" Then '------------------------------------------------------------------------------------ Arzt
                    ' When the column is full, ">>>>>" is printed on the subtotal line, the type
                    ' moves 40 units right and its row y resets. pxstart is raised to at least
                    ' that column, so the subtotal and the next person move along with it.
                    If i = 6 Then
                        pr.Center(">>>>>", px1 - 10, 253, pr.Font10, e) : px1 += 40 : pxstart2 = 121 : i = 0 : pxstart = Math.Max(pxstart, px1) : If pxstart > 194 Then flag_FormularFehler = True
                        pr.Center(strVorname, px1 - 22, py, pr.Font10, e)
                    End If
                    e.Graphics.DrawString(datumString, pr.Font10, pr.FColor, px1 - 38, pxstart2)
                    ' Only the " €" suffix is stripped for display. The sum uses CDbl on the raw
                    ' cell value, which depends on the current culture's number format.
                    pr.Right(DaGr_Einreichungen.Item(7, a).Value.ToString.Replace(" €", ""), px1, pxstart2, pr.Font10, e)
                    dblSumme_Gedruckt += CDbl(DaGr_Einreichungen.Item(7, a).Value)
                    i += 1 : pxstart2 = pxstart2 + 6.2

                ElseIf art = "R" Then '----------------------------------------------------------------------------------- Rezept
                    If i1 = 3 Then
                        pr.Center(">>>>>", px2 - 10, 253, pr.Font10, e) : px2 += 40 : pxstart3 = 157 : i1 = 0 : pxstart = Math.Max(pxstart, px2) : If pxstart > 194 Then flag_FormularFehler = True
                        pr.Center(strVorname, px2 - 22, py, pr.Font10, e)
                    End If

                    e.Graphics.DrawString(datumString, pr.Font10, pr.FColor, px2 - 37, pxstart3)
                    pr.Right(DaGr_Einreichungen.Item(7, a).Value.ToString.Replace(" €", ""), px2, pxstart3, pr.Font10, e)
                    dblSumme_Gedruckt += CDbl(DaGr_Einreichungen.Item(7, a).Value)
                    i1 += 1 : pxstart3 = pxstart3 + 6.2

                ElseIf UCase(art) = "HB" Then '-------------------------------------------------------------------------------- Heilbehandlung
                    If i2 = 3 Then
                        pr.Center(">>>>>", px3 - 10, 253, pr.Font10, e) : px3 += 40 : pxstart4 = 176 : i2 = 0 : pxstart = Math.Max(pxstart, px3) : If pxstart > 194 Then flag_FormularFehler = True
                        pr.Center(strVorname, px3 - 22, py, pr.Font10, e)
                    End If

                    e.Graphics.DrawString(datumString, pr.Font10, pr.FColor, px3 - 37, pxstart4)
                    pr.Right(DaGr_Einreichungen.Item(7, a).Value.ToString.Replace(" €", ""), px3, pxstart4, pr.Font10, e)
                    dblSumme_Gedruckt += CDbl(DaGr_Einreichungen.Item(7, a).Value)
                    i2 += 1 : pxstart4 = pxstart4 + 6.5

                ElseIf art = "Hm" Then '---------------------------------------------------------------------------------- Hilfsmittel
                    If i3 = 2 Then
                        ' For aids the overflow limit is 180 rather than 194, so continuing this
                        ' type into the fourth person column already sets the flag.
                        pr.Center(">>>>>", px4 - 10, 253, pr.Font10, e) : px4 += 40 : pxstart5 = 193 : i3 = 0 : pxstart = Math.Max(pxstart, px4) : If pxstart > 180 Then flag_FormularFehler = True
                        pr.Center(strVorname, px4 - 22, py, pr.Font10, e)
                    End If

                    e.Graphics.DrawString(datumString, pr.Font10, pr.FColor, px4 - 37, pxstart5)
                    pr.Right(DaGr_Einreichungen.Item(7, a).Value.ToString.Replace(" €", ""), px4, pxstart5, pr.Font10, e)
                    dblSumme_Gedruckt += CDbl(DaGr_Einreichungen.Item(7, a).Value)
                    i3 += 1 : pxstart5 = pxstart5 + 6.2

                ElseIf art = "K" Then '----------------------------------------------------------------------------------- Kur/Reha
                    If i4 = 4 Then
                        pr.Center(">>>>>", px5 - 10, 253, pr.Font10, e) : px5 += 40 : pxstart6 = 211 : i4 = 0 : pxstart = Math.Max(pxstart, px5) : If pxstart > 194 Then flag_FormularFehler = True
                        pr.Center(strVorname, px5 - 22, py, pr.Font10, e)
                    End If

                    e.Graphics.DrawString(datumString, pr.Font10, pr.FColor, px5 - 37, pxstart6)
                    pr.Right(DaGr_Einreichungen.Item(7, a).Value.ToString.Replace(" €", ""), px5, pxstart6, pr.Font10, e)
                    dblSumme_Gedruckt += CDbl(DaGr_Einreichungen.Item(7, a).Value)
                    i4 += 1 : pxstart6 = pxstart6 + 6.2

                ElseIf art = "Z" Then '----------------------------------------------------------------------------------- Zahn
                    If i5 = 2 Then
                        pr.Center(">>>>>", px6 - 10, 253, pr.Font10, e) : px6 += 40 : pxstart7 = 236 : i5 = 0 : pxstart = Math.Max(pxstart, px6) : If pxstart > 194 Then flag_FormularFehler = True
                        pr.Center(strVorname, px6 - 22, py, pr.Font10, e)
                    End If

                    e.Graphics.DrawString(datumString, pr.Font10, pr.FColor, px6 - 37, pxstart7)
                    pr.Right(DaGr_Einreichungen.Item(7, a).Value.ToString.Replace(" €", ""), px6, pxstart7, pr.Font10, e)
                    dblSumme_Gedruckt += CDbl(DaGr_Einreichungen.Item(7, a).Value)
                    i5 += 1 : pxstart7 = pxstart7 + 6.2

                Else '--------------------------------------------------------------------------------- Krankenhaus

                    ' Hospital invoices allow one row per column, so each further invoice of this
                    ' kind opens a new column.
                    If i6 = 1 Then
                        pr.Center(">>>>>", px7 - 10, 253, pr.Font10, e) : px7 += 40 : pxstart8 = 247 : i6 = 0 : pxstart = Math.Max(pxstart, px7) : If pxstart > 194 Then flag_FormularFehler = True
                        pr.Center(strVorname, px7 - 22, py, pr.Font10, e)
                    End If

                    e.Graphics.DrawString(datumString, pr.Font10, pr.FColor, px7 - 37, pxstart8)
                    pr.Right(DaGr_Einreichungen.Item(7, a).Value.ToString.Replace(" €", ""), px7, pxstart8, pr.Font10, e)
                    dblSumme_Gedruckt += CDbl(DaGr_Einreichungen.Item(7, a).Value)
                    i6 += 1 : pxstart8 = pxstart8 + 6.2

                End If

            End If

        Next

        ' After continuations, pxstart is the rightmost column used, so the subtotal is printed
        ' under the last column of this person. Nothing is printed for a zero or negative sum.
        If dblSumme_Gedruckt > 0 Then pr.Right(dblSumme_Gedruckt.ToString("n2"), pxstart, 253, pr.Font10, e)
        dblVers_GesamtSumme_Einreichungen += dblSumme_Gedruckt

    End Sub


#End Region

#Region "DBV_Winterthur"
    ''' <summary>
    ''' Third form: account block, telephone, then one column per person via Formular_DBV_drucken,
    ''' then the place and date line.
    ''' </summary>
    Private Sub Drucken_DBV_Winterthur_drucken(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)

        flag_FormularFehler = False ' damit alles vollständig gedruckt wird, wird diese Variable auf FALSE gesetzt und überprüft, ob auf dem Formular eingetragen werden kann
        PX = 15
        Dim g As Graphics : g = e.Graphics 'Umrandung zum Testen
        pr.Millimeter(g)
        Dim rec As New Rectangle(-3, -3, 209, 289)
        Dim img As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Antrag_DBV.jpg")
        g.DrawImage(img, rec)
        img.Dispose()

        '############################ Versicherungsinfos
        ClassProgs.DemoDruck(e, False, False)

        e.Graphics.DrawString(strVersicherungsnummer, pr.Font10, pr.FColor, 25, 32)
        ' When the account is unchanged, BIC, IBAN and holder fill the upper block at 120,44. When
        ' it is changed, they go to the separate field starting at 102,71.5, in the order holder,
        ' BIC, IBAN.
        If chk_Kontoänderung.Checked = False Then
            '############################ Kontoinfos
            PX = 120 : PY = 44
            e.Graphics.DrawString(strKontoBIC_Erstattung, pr.Font10, pr.FColor, PX, PY)
            e.Graphics.DrawString(ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font10, pr.FColor, PX, PY + 5)
            e.Graphics.DrawString(strKontoInhaber_Erstattung, pr.Font10, pr.FColor, PX, PY + 9)
        Else ' Es wird eine andere Kontoverbindung eingesetzt
            PX = 102 : PY = 71.5
            e.Graphics.DrawString(strKontoInhaber_Erstattung, pr.Font10, pr.FColor, PX, PY)
            e.Graphics.DrawString(strKontoBIC_Erstattung, pr.Font10, pr.FColor, PX, PY + 7)
            e.Graphics.DrawString(ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font10, pr.FColor, PX, PY + 15)
        End If
        ' The telephone number always prints at 120,57, whichever account branch ran.
        PX = 120 : PY = 44
        e.Graphics.DrawString(VN_Telefon, pr.Font10, pr.FColor, PX, PY + 13)


        ' With steps of 37, person columns start at 69, 106, 143 and 180, and the helper flags
        ' anything beyond 180.
        pxstart = 69
        For a = 1 To maxPers
            px1 = pxstart : px2 = pxstart : px3 = pxstart : px4 = pxstart : px5 = pxstart

            '########################## Namen angeben und Belegdaten holen
            Patientendaten_holen_für_PKV_Formular(a)
            Formular_DBV_drucken(e, strName(a))
            ' Unlike the second form, no running total is printed on overflow.
            If flag_FormularFehler = True Then
                Antrag_überladen()
                e.HasMorePages = False
                Exit Sub
            End If

            pxstart += 37

        Next

        ' Datum anschreiben
        e.Graphics.DrawString(Kundendaten.Antragsteller_PLZ & " " & Kundendaten.Antragsteller_Ort & " den, " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, 20, 258)

        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Fills one patient's amounts into five type rows. On overflow it moves to the next column and
    ''' shifts pxstart by 37 for every continuation, then prints the subtotal at y 244.
    ''' </summary>
    Private Sub Formular_DBV_drucken(ByVal e As Printing.PrintPageEventArgs, ByVal Patient As String)

        If pxstart > 180 Then flag_FormularFehler = True ' Es müssen die Belegdaten ins Formular passen, damit etwas gedruckt wird

        ' Counter limits per column are doctor 5, prescription 4, dental 3, inpatient 2 and other
        ' 2.
        Dim i, i1, i2, i3, i4 As Byte
        Dim dblSumme_Gedruckt As Double : dblSumme_Gedruckt = 0
        Dim art As String : art = ""
        Dim pxstart2, pxstart3, pxstart4, pxstart5, pxstart6 As Single
        pxstart2 = 125 : pxstart3 = 160 : pxstart4 = 186 : pxstart5 = 209 : pxstart6 = 231

        Dim DaGr As DataGridView
        DaGr = DaGr_Einreichungen

        ' The name for the first column is centred at px1 − 14. Continuation columns recentre it
        ' at pxstart − 14.
        pr.Center(strVorname, px1 - 14, 116, pr.Font12, e)

        For a = 0 To DaGr.Rows.Count - 1

            ' The printed amount comes from Rechnungen(DS), while the sum adds grid column 7. Both
            ' must agree for the total to match the listed lines. The "xBeleg" value is converted
            ' for every row, so a non-numeric value in any row throws.
            DS = CInt(DaGr_Einreichungen.Item("xBeleg", a).Value)
            If DaGr_Einreichungen.Item(4, a).Value.ToString = Patient Then
                art = DaGr_Einreichungen.Item(5, a).Value.ToString

                ' The order of the Contains tests matters: any code containing "A" goes to doctor,
                ' even if it also contains "R" or "Z". "Stat" does not match "A" because Contains
                ' is case-sensitive.
                If art.Contains("A") Then ' ---------------------- Arzt
                    If i = 5 Then
                        ' No marker is printed here. Each overflow of any type adds 37 to pxstart,
                        ' so overflows in two types shift the person start twice.
                        px1 += 37 : pxstart2 = 125 : i = 0 : pxstart += 37 : If pxstart > 180 Then flag_FormularFehler = True
                        pr.Center(strVorname, pxstart - 14, 116, pr.Font12, e)
                    End If
                    pr.Right(Rechnungen(DS).dblReSumme.ToString("C"), px1, pxstart2, pr.Font12, e)
                    dblSumme_Gedruckt += CDbl(DaGr_Einreichungen.Item(7, a).Value)
                    i += 1 : pxstart2 = pxstart2 + 6.5

                ElseIf art.Contains("R") Then ' ------------------------ Rezept
                    If i1 = 4 Then
                        px2 += 37 : pxstart3 = 160 : i1 = 0 : pxstart += 37 : If pxstart > 180 Then flag_FormularFehler = True
                        pr.Center(strVorname, pxstart - 14, 116, pr.Font12, e)
                    End If
                    pr.Right(Rechnungen(DS).dblReSumme.ToString("C"), px2, pxstart3, pr.Font12, e)
                    dblSumme_Gedruckt += CDbl(DaGr_Einreichungen.Item(7, a).Value)
                    i1 += 1 : pxstart3 = pxstart3 + 6.5

                ElseIf art.Contains("Z") Then '   ------------------------------ zahn
                    If i2 = 3 Then
                        px3 += 37 : pxstart4 = 186 : i2 = 0 : pxstart += 37 : If pxstart > 180 Then flag_FormularFehler = True
                        pr.Center(strVorname, pxstart - 14, 116, pr.Font12, e)
                    End If
                    pr.Right(Rechnungen(DS).dblReSumme.ToString("C"), px3, pxstart4, pr.Font12, e)
                    dblSumme_Gedruckt += CDbl(DaGr_Einreichungen.Item(7, a).Value)
                    i2 += 1 : pxstart4 = pxstart4 + 6.5

                ElseIf art.Contains("Stat") Then ' ------------------------------- stationär
                    If i3 = 2 Then
                        px4 += 37 : pxstart5 = 209 : i3 = 0 : pxstart += 37 : If pxstart > 180 Then flag_FormularFehler = True
                        pr.Center(strVorname, pxstart - 14, 116, pr.Font12, e)
                    End If
                    pr.Right(Rechnungen(DS).dblReSumme.ToString("C"), px4, pxstart5, pr.Font12, e)
                    dblSumme_Gedruckt += CDbl(DaGr_Einreichungen.Item(7, a).Value)
                    i3 += 1 : pxstart5 = pxstart5 + 6.5

                Else '---------------------------------------------------  ambulant Aufzählung
                    If i4 = 2 Then
                        px5 += 37 : pxstart6 = 231 : i4 = 0 : pxstart += 37 : If pxstart > 180 Then flag_FormularFehler = True
                        pr.Center(strVorname, pxstart - 14, 116, pr.Font12, e)
                    End If
                    pr.Right(Rechnungen(DS).dblReSumme.ToString("C"), px5, pxstart6, pr.Font12, e)
                    dblSumme_Gedruckt += CDbl(DaGr_Einreichungen.Item(7, a).Value)
                    i4 += 1 : pxstart6 = pxstart6 + 6.5

                End If


            End If

        Next

        ' The subtotal is right-aligned at the last column used, in currency format.
        If dblSumme_Gedruckt > 0 Then pr.Right(dblSumme_Gedruckt.ToString("C"), pxstart, 244, pr.Font12, e)
        ' After each call, the shared field holds only this person's subtotal.
        dblVers_GesamtSumme_Einreichungen = dblSumme_Gedruckt

    End Sub

#End Region


End Class
