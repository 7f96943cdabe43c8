' Fills insurer claim forms by drawing a scanned form image on the page and then writing text and
' X marks over it, as PrintPage handlers of the invoice form. Each handler loads its background
' from ProgVariablen.PfadFormulare, draws and disposes it, calls ClassProgs.DemoDruck, then writes
' values from text boxes, checkboxes, shared customer fields and the DaGr_Einreichungen grid. The
' Central and Inter handlers loop over persons 1 to maxPers: they reset pxstart and px1 to px6,
' call Patientendaten_holen_für_PKV_Formular and then a per-person helper. That helper prints the
' patient's grid rows, using column 4 for the patient, column 5 for the type and column 7 for the
' amount. Helpers report overflow through the shared flag_FormularFehler and set
' dblVers_GesamtSumme_Einreichungen, which the handlers reset first and print last.
Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    Private Sub Drucken_Central_drucken(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' The flag is cleared here because Formular_central_drucken only ever sets it to True, and
        ' the loop below stops at the first person that sets it.
        flag_FormularFehler = False
        Dim g As Graphics = e.Graphics
        pr.Millimeter(g)
        Dim rec As New Rectangle(0, 0, 215, 290)
        ' Image.FromFile keeps the file open until the image is disposed, so the image is released
        ' right after it is drawn.
        Dim myImage As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Central_XY042.jpg")
        g.DrawImage(myImage, rec)
        myImage.Dispose()
        ' The running total must start at zero because each call to Formular_central_drucken adds
        ' its patient's sum to it.
        dblVers_GesamtSumme_Einreichungen = 0.0
        ClassProgs.DemoDruck(e, False, False)

        Dim pxFeld As Single = 33

        ' The white rectangles paint over parts of the background image. The loop puts four 27 by
        ' 3 strips at y 189, at x 33, 77, 121 and 165, one per 44-unit person column.
        g.FillRectangle(Brushes.White, 2, 2, 200, 20)
        g.FillRectangle(Brushes.White, 36, 95.5F, 24, 8)
        g.FillRectangle(Brushes.White, 80, 95.5F, 24, 8)

        For i As Integer = 1 To 4
            g.FillRectangle(Brushes.White, pxFeld, 189, 27, 3)
            pxFeld = pxFeld + 44
        Next

        PX = 10
        PY = 5
        g.DrawString(strAbsenderzeile, pr.Font10B, pr.FColor, PX, PY)
        g.DrawString("Versicherungsnummer: " & strVersicherungsnummer, pr.Font10B, pr.FColor, PX, PY + 6)

        'Trennstrich
        Dim pqn As New Pen(Color.Black, 0.1F)

        ' This is the small sender line above the address window, underlined by a 0.1-wide pen
        ' from x 17 to 90.
        g.DrawString(strAbsenderzeile, pr.Font8, pr.FColor, PX + 7, PY + 42)
        g.DrawLine(pqn, PX + 7, PY + 46, PX + 80, PY + 46)
        'mit Trennstrich bis hier

        PX = 120 : PY = 34
        ' New contact details are printed in the right-hand block only when the user ticks that
        ' box. Otherwise the block stays empty.
        If chk_Einreichung_Central_neueKontaktdaten.Checked = True Then
            g.DrawString(VN_Vorname & " " & VN_Name, pr.Font10, pr.FColor, PX, PY)
            g.DrawString(VN_Weg, pr.Font10, pr.FColor, PX, PY + 9)
            g.DrawString(VN_Ort, pr.Font10, pr.FColor, PX, PY + 18)
            g.DrawString(VN_Telefon, pr.Font10, pr.FColor, PX, PY + 27)
        End If

        PX = 114 : PY = 206
        ' For an accident, one of two boxes 17 units apart is ticked in each row: the
        ' kind-of-accident row at y 206 and the third-party-fault row at y 212.
        If chk_Einreichung_Central_Unfall.Checked = True Then
            If chk_Einreichung_Central_Unfallart.Checked = True Then
                g.DrawString("X", pr.Font12B, pr.FColor, PX, PY)
            Else
                g.DrawString("X", pr.Font12B, pr.FColor, PX + 17, PY)
            End If
            If chk_Einreichung_Central_Fremdverschulden.Checked = True Then
                g.DrawString("X", pr.Font12B, pr.FColor, PX, PY + 6)
            Else
                g.DrawString("X", pr.Font12B, pr.FColor, PX + 17, PY + 6)
            End If
        End If

        'Krankenhaustagegeld:
        If IsDate(tb_Einreichung_Central_KTG_von.Text) = True AndAlso IsDate(tb_Einreichung_Central_KTG_bis.Text) = True Then
            ' Both dates are printed before the order check, so a reversed range still appears on
            ' the page. The message box only warns and does not stop printing.
            g.DrawString(tb_Einreichung_Central_KTG_von.Text, pr.Font12B, pr.FColor, PX + 8, PY + 14)
            g.DrawString(tb_Einreichung_Central_KTG_bis.Text, pr.Font12B, pr.FColor, PX + 42, PY + 14)
            If CDate(tb_Einreichung_Central_KTG_von.Text) > CDate(tb_Einreichung_Central_KTG_bis.Text) Then MsgBox("Das Datum Krankenhaustagegeld" & lf2 & "von: " & tb_Einreichung_Central_KTG_von.Text & lf2 & "liegt vor dem Datum" & lf2 & "bis " & tb_Einreichung_Central_KTG_bis.Text & lf2 & "Bitte berichtigen.", MsgBoxStyle.Exclamation, strPI)
        End If

        ' A one-off account change gets only a tick. A permanent change also prints holder, IBAN,
        ' BIC and bank at x 114. The contribution-account tick is independent of both.
        If chk_Einreichung_Central_Konto.Checked = True Then
            If chk_Einreichung_Central_Konto_einmalig.Checked = True Then
                g.DrawString("X", pr.Font12B, pr.FColor, 19, PY + 30)
            ElseIf chk_Einreichung_Central_Konto_immer.Checked = True Then
                g.DrawString("X", pr.Font12B, pr.FColor, 19, PY + 39)
                g.DrawString(tb_Einreichung_Central_Kontoinhaber.Text, pr.Font10B, pr.FColor, PX, PY + 26)
                g.DrawString(ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font10, pr.FColor, PX, PY + 35)
                g.DrawString(strKontoBIC_Erstattung, pr.Font10, pr.FColor, PX, PY + 44)
                g.DrawString(strKontoBank_Erstattung, pr.Font10, pr.FColor, PX, PY + 53)
            End If
            If chk_Einreichung_Central_Konto_Beitrag.Checked = True Then
                g.DrawString("X", pr.Font12B, pr.FColor, 19, PY + 48)
            End If
        End If

        ' Person columns start at x 60 and advance by 44, giving 60, 104, 148, 192 and then 236. A
        ' column past 200 makes Formular_central_drucken set the overflow flag.
        pxstart = 60

        For i As Integer = 1 To maxPers
            ' px1 to px6 are shared with the helper and start at the column position for each
            ' person. In the Central path only pxstart decides where amounts go.
            px1 = pxstart : px2 = pxstart : px3 = pxstart : px4 = pxstart : px5 = pxstart : px6 = pxstart
            Patientendaten_holen_für_PKV_Formular(i)
            ' The helper may itself move pxstart on by 44 when a patient has more than 15 rows.
            ' The next person then starts after that extra column.
            Formular_central_drucken(e, strName(i))
            ' On overflow the form is abandoned: Antrag_überladen is called, the total reached so
            ' far is printed right-aligned at x 183, and the handler leaves without printing the
            ' digit boxes.
            If flag_FormularFehler = True Then
                Antrag_überladen()
                If dblVers_GesamtSumme_Einreichungen > 0 Then pr.Right(dblVers_GesamtSumme_Einreichungen.ToString("C"), 183, 258, pr.Font10, e)
                e.HasMorePages = False
                Exit Sub
            End If
            pxstart += 44
        Next

        If dblVers_GesamtSumme_Einreichungen > 0 Then
            ' The total is written one character per box, from the last character leftwards,
            ' starting at x 190 and stepping 5. For example, a six-character string such as 123,45
            ' lands at x 190, 185, 180, 175, 170 and 165.
            Dim str As String = ClassProgs.func_ohneEZeichenundTausender(dblVers_GesamtSumme_Einreichungen.ToString("C"))
            pxFeld = 190
            For i As Integer = str.Length - 1 To 0 Step -1
                g.DrawString(str.Substring(i, 1), pr.Font10B, pr.FColor, pxFeld, 194)
                pxFeld -= 5
            Next
        End If

        e.HasMorePages = False
        g = Nothing
    End Sub

    Private Sub Drucken_inter_Summenzusammenstellung_drucken(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        flag_FormularFehler = False

        Dim g As Graphics = e.Graphics
        pr.Millimeter(g)
        ' The negative origin shifts the scan slightly up and left so that its printed fields line
        ' up with the coordinates used below.
        Dim rec As New Rectangle(-6, -2, 212, 297)
        Dim myImage As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Inter_Summenzusammenstellung.jpg")
        g.DrawImage(myImage, rec)
        myImage.Dispose()
        dblVers_GesamtSumme_Einreichungen = 0.0
        ClassProgs.DemoDruck(e, False, False)

        Dim pxFeld As Single = 90

        ' Blanks one strip at x 178 and four 18-wide strips at y 187, starting at x 90 and
        ' stepping 29 to match the person columns.
        g.FillRectangle(Brushes.White, 178, 192, 15, 3)
        For i As Integer = 1 To 4
            g.FillRectangle(Brushes.White, pxFeld, 187, 18, 3)
            pxFeld = pxFeld + 29
        Next

        PX = 40
        PY = 8

        g.DrawString(strVersicherungsnummer, pr.Font10B, pr.FColor, PX, PY + 6)

        ' This form has only four person columns, so with more than four persons nothing past the
        ' insurance number is printed.
        If maxPers > 4 Then
            Antrag_überladen()
            Exit Sub
        End If

        ' Columns sit at x 108, 137, 166 and 195. pxstart moves on before the flag is tested, but
        ' the loop stops right after the first person that overflows.
        pxstart = 108
        For p = 1 To maxPers
            px1 = pxstart : px2 = pxstart : px3 = pxstart : px4 = pxstart : px5 = pxstart : px6 = pxstart
            Patientendaten_holen_für_PKV_Formular(p)
            Formular_inter_drucken(e, strName(p))
            pxstart += 29
            If flag_FormularFehler = True Then
                Exit For
            End If
        Next

        ' The total is printed once after the loop, right-aligned at x 195. Formular_inter_drucken
        ' does not add to it but sets it from lbl_Summe.
        If dblVers_GesamtSumme_Einreichungen > 0 Then pr.Right(dblVers_GesamtSumme_Einreichungen.ToString("C"), 195, 191, pr.Font10B, e)

        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10B, pr.FColor, 20, 225)

        e.HasMorePages = False
        g = Nothing

    End Sub

    ''' <summary>
    ''' Prints the Inter cover form, which carries only the insurance number at y 197.5 over the
    ''' scanned image.
    ''' </summary>
    Private Sub Drucken_Inter_Antrag_drucken(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim g As Graphics = e.Graphics
        pr.Millimeter(g)

        Dim myImage As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Inter_Antrag.jpg")
        Dim rec As New Rectangle(-3, -2, 211, 295)
        g.DrawImage(myImage, rec)
        myImage.Dispose()

        ClassProgs.DemoDruck(e, False, False)

        PX = 50 : PY = 197.5
        e.Graphics.DrawString(strVersicherungsnummer, pr.Font10B, pr.FColor, PX, PY)

        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Prints one patient's amounts into a single Inter column, with one vertical block per receipt
    ''' type. Each block has its own next-row y position, which grows by 4.7 per row, and its own
    ''' row counter.
    ''' </summary>
    Private Sub Formular_inter_drucken(ByVal e As System.Drawing.Printing.PrintPageEventArgs, Patient As String)


        Dim g As Graphics = e.Graphics

        Dim i As Integer
        ' Byte counters are enough here because each one stops at 5 or fewer before overflow is
        ' reported.
        Dim akt_PosA, akt_PosR, akt_PosHM, akt_PosHiM, akt_PosKH, akt_PosZ, akt_PosS As Byte
        Dim Summe As Double = 0.0
        Dim strR As String = ""

        Dim BelegArt As Byte

        Dim pxA As Single = 43
        Dim pxR As Single = 67
        Dim pxHM As Single = 90
        Dim pxHiM As Single = 114
        Dim pxKH As Single = 138
        Dim pxZ As Single = 162
        Dim pxS As Single = 176

        Dim pyPerson As Single = 34

        With DaGr_Einreichungen

            'Patientenname:
            pr.Center(strVorname, pxstart - 15, pyPerson, pr.Font8, e)

            For i = 0 To .Rows.Count - 1
                ' strR keeps the type of the last row read. If the loop exits early, the message
                ' below names the type that did not fit.
                strR = DaGr_Einreichungen.Item(5, i).Value.ToString
                If .Item(4, i).Value.ToString = Patient Then
                    ' A row goes to the first type whose letters appear in column 5, tested in
                    ' this order: A, R, HM, HiM, KH, Z, S. Rows matching none are skipped and not
                    ' summed.
                    If strR.Contains("A") = True Then
                        Summe = Summe + CDbl(.Item(7, i).Value)
                        ' Blocks A, R, HM, HiM and KH hold 5 rows, Z holds 3 and S holds 2. For
                        ' example, A rows print at y 43, 47.7, 52.4, 57.1 and 61.8, and a sixth
                        ' sets the flag and stops. BelegArt keeps the capacity for the message.
                        If akt_PosA = 5 Then BelegArt = 5 : flag_FormularFehler = True : Exit For
                        pr.Right(.Item(7, i).Value.ToString, px1, pxA, pr.Font10, e)
                        akt_PosA += 1
                        pxA = pxA + 4.7
                    ElseIf strR.Contains("R") = True Then
                        If akt_PosR = 5 Then BelegArt = 5 : flag_FormularFehler = True : Exit For
                        pr.Right(.Item(7, i).Value.ToString, px1, pxR, pr.Font10, e)
                        Summe = Summe + CDbl(.Item(7, i).Value)
                        akt_PosR += 1
                        pxR = pxR + 4.7
                    ElseIf strR.Contains("HM") = True Then
                        If akt_PosHM = 5 Then BelegArt = 5 : flag_FormularFehler = True : Exit For
                        pr.Right(.Item(7, i).Value.ToString, px1, pxHM, pr.Font10, e)
                        Summe = Summe + CDbl(.Item(7, i).Value)
                        akt_PosHM += 1
                        pxHM = pxHM + 4.7
                    ElseIf strR.Contains("HiM") = True Then
                        If akt_PosHiM = 5 Then BelegArt = 5 : flag_FormularFehler = True : Exit For
                        pr.Right(.Item(7, i).Value.ToString, px1, pxHiM, pr.Font10, e)
                        Summe = Summe + CDbl(.Item(7, i).Value)
                        akt_PosHiM += 1
                        pxHiM = pxHiM + 4.7
                    ElseIf strR.Contains("KH") = True Then
                        If akt_PosKH = 5 Then BelegArt = 5 : flag_FormularFehler = True : Exit For
                        pr.Right(.Item(7, i).Value.ToString, px1, pxKH, pr.Font10, e)
                        Summe = Summe + CDbl(.Item(7, i).Value)
                        akt_PosKH += 1
                        pxKH = pxKH + 4.7
                    ElseIf strR.Contains("Z") = True Then
                        If akt_PosZ = 3 Then BelegArt = 3 : flag_FormularFehler = True : Exit For
                        pr.Right(.Item(7, i).Value.ToString, px1, pxZ, pr.Font10, e)
                        Summe = Summe + CDbl(.Item(7, i).Value)
                        akt_PosZ += 1
                        pxZ = pxZ + 4.7
                    ElseIf strR.Contains("S") = True Then
                        If akt_PosS = 2 Then BelegArt = 2 : flag_FormularFehler = True : Exit For
                        pr.Right(.Item(7, i).Value.ToString, px1, pxS, pr.Font10, e)
                        Summe = Summe + CDbl(.Item(7, i).Value)
                        akt_PosS += 1
                        pxS = pxS + 4.7
                    End If
                End If
            Next

        End With

        ' After overflow the patient's sum is not printed. The caller sees the flag and stops the
        ' person loop.
        If flag_FormularFehler = True Then
            MsgBox("Der Antrag ist für Belegtyp: " & strR & " nur für " & BelegArt & " Postitionen ausgelegt." & lf2 & "Bitte einige Belege deaktivieren und einen weiteren Antrag stellen.", MsgBoxStyle.Exclamation, strPA)
            e.HasMorePages = False
            Exit Sub
        Else
            ' The per-patient sum is right-aligned at y 186 in this patient's column.
            pr.Right(Summe.ToString("N2") & " €", px1, 186, pr.Font10, e)
            ' The grand total comes from the form's summary label, not from the per-patient sums,
            ' so the total printed by the caller matches that label.
            dblVers_GesamtSumme_Einreichungen = lbl_Summe.Text

        End If


    End Sub

    ''' <summary>
    ''' Prints one patient's amounts down a Central column of 15 numbered rows, from y 111 in steps
    ''' of 5.15. Extra rows continue in the next 44-unit column.
    ''' </summary>
    Private Sub Formular_central_drucken(ByVal e As System.Drawing.Printing.PrintPageEventArgs, Patient As String)

        flag_FormularFehler = False

        ' The person's starting column can already lie past the last printable column, which is x
        ' 192. The rows are still drawn, and the caller reacts to the flag afterwards.
        If pxstart > 200 Then flag_FormularFehler = True

        Dim i, Pos As Integer
        Dim Summe As Double = 0.0
        Dim pyZeile As Single = 111
        Dim pyBeleg As Single = pyZeile

        ' Rows in a continuation column are numbered from 16. BelegNr keeps counting, so a second
        ' continuation column of the same patient gets 31 to 45.
        BelegNr = 16

        With DaGr_Einreichungen

            'Patientenname:
            pr.Center(strVorname, pxstart - 15, 95, pr.Font8, e)
            pr.Center(strGeboren, pxstart - 15, 99, pr.Font8, e)

            For i = 0 To .Rows.Count - 1
                If .Item(4, i).Value.ToString = Patient Then
                    ' Each time 15 rows have been printed, the row about to be printed triggers a
                    ' wrap. Arrows are written at the foot of the full column, and numbers 16
                    ' onwards are painted over the row labels at pxstart + 2. Then pxstart moves
                    ' on 44, y restarts at 111, and name and birth date are repeated.
                    If Pos = 15 Or Pos = 30 Then   'Überladen einer neuen Seite
                        e.Graphics.DrawString("> > >", pr.Font10B, pr.FColor, pxstart - 10, 189)
                        pyBeleg = 111
                        For j As Integer = 1 To 15
                            e.Graphics.FillRectangle(Brushes.White, pxstart + 2, pyBeleg, 8, 4)
                            e.Graphics.DrawString(BelegNr.ToString, pr.Font8B, pr.FColor, pxstart + 3, pyBeleg)
                            BelegNr += 1
                            pyBeleg = pyBeleg + 5.15F
                        Next
                        px1 += 36 : pyZeile = 111
                        Pos = 0
                        pxstart += 44

                        'Patientenname und Geburtsdatum
                        pr.Center(strVorname, pxstart - 15, 95, pr.Font8, e)
                        pr.Center(strGeboren, pxstart - 15, 99, pr.Font8, e)

                        ' A continuation column can run past the form's last column. The flag is
                        ' set, but the remaining rows are still drawn there.
                        If pxstart > 200 Then flag_FormularFehler = True

                    End If
                    pr.Right(.Item(7, i).Value, pxstart, pyZeile, pr.Font10, e)
                    Summe = Summe + CDbl(.Item(7, i).Value)
                    Pos = Pos + 1
                    pyZeile = pyZeile + 5.15
                End If
            Next
        End With

        ' The sum sits at y 189 in the last column used, so after a wrap it appears under the
        ' continuation column.
        If Summe > 0 Then pr.Right(Summe.ToString("C"), pxstart, 189, pr.Font10, e)
        ' The sum is added to the running total whether or not overflow occurred, so the caller
        ' can print the total reached so far.
        dblVers_GesamtSumme_Einreichungen = dblVers_GesamtSumme_Einreichungen + Summe

        ' The place-and-date line is redrawn at the same spot for every person.
        e.Graphics.DrawString(Kundendaten.Antragsteller_PLZ & " " & Kundendaten.Antragsteller_Ort & " den, " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, 20, 269)

    End Sub

    ''' <summary>
    ''' Fills the LKH form: the address block, the payment choice, the amount, the accident tick, a
    ''' centred field at y 239 and the sending date.
    ''' </summary>
    Private Sub Formular_LKH_drucken(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        pr.Millimeter(e.Graphics)
        Dim rec As New Rectangle(-2, -2, 208, 295)
        Dim myImage As Image = Image.FromFile(ProgVariablen.PfadFormulare & "LKH.jpg")
        e.Graphics.DrawImage(myImage, rec)
        myImage.Dispose()
        PX = 20
        ClassProgs.DemoDruck(e, False, False)

        'Absender:
        PY = 53
        e.Graphics.DrawString(strAbsenderzeile, pr.Font8, pr.FColor, PX, PY)
        pr.LineH(PX, PY + 4, 75, e)

        'Absenderzeile, VN_Name, Vorname, Weg, VN_Ort
        PX = 100
        e.Graphics.DrawString(VN_Name & ", " & VN_Vorname, pr.Font10, pr.FColor, PX, PY)
        e.Graphics.DrawString(VN_Weg, pr.Font10, pr.FColor, PX, PY + 8)
        e.Graphics.DrawString(VN_Ort, pr.Font10, pr.FColor, PX, PY + 16)

        'Versicherungsnummer
        e.Graphics.DrawString(strVersicherungsnummer, pr.Font10, pr.FColor, PX + 20, PY + 24)
        PX = 22

        'falls Kontoänderung
        If chk_Kontoänderung.Checked = False Then
            'Zahlungserleichterung nach Überweisung
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX, PY + 59)
        Else
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX, PY + 71)
            e.Graphics.DrawString(ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font10, pr.FColor, PX + 45, PY + 69)
            e.Graphics.DrawString(strKontoBIC_Erstattung, pr.Font10, pr.FColor, PX + 45, PY + 82)
        End If

        'Betrag:
        dblVers_GesamtSumme_Einreichungen = CDbl(lbl_Summe.Text)
        Dim Betrag As String = dblVers_GesamtSumme_Einreichungen.ToString("C")
        ' The currency text is stripped of " €" and of dots. Under a German culture, 1.234,56 €
        ' becomes 1234,56.
        Betrag = Betrag.Replace(" " & "€", "")
        Betrag = Betrag.Replace(".", "")
        e.Graphics.DrawString(Betrag, pr.Font14B, pr.FColor, PX + 74, PY + 106)

        'Unfallversorgung / Dritthaftung
        'falls Unfall
        If chk_Unfall.Checked = True Then
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 45, PY + 124)
        Else
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 69, PY + 124)
        End If

        'Abrechnungsstelle:
        PY = 239 : PX = 110
        pr.Center(VN_Telefon, PX, PY, pr.Font14, e)

        'Einsendedatum
        PX = 25 : PY = 259
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font14, pr.FColor, PX, PY)

        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Fills the Deutscher Ring form from top to bottom with the sender block, the product ticks,
    ''' the insurance number, the optional address and account changes, and the date.
    ''' </summary>
    Private Sub Drucken_Deutscher_Ring_drucken(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim g As Graphics = e.Graphics
        pr.Millimeter(g)
        Dim rec As New Rectangle(-1, 0, 205, 287)
        Dim myImage As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Antrag_Deutscher_Ring.bmp")
        g.DrawImage(myImage, rec)
        myImage.Dispose()
        PX = 20 : PY = 7
        ClassProgs.DemoDruck(e, False, False)

        'Absenderzeile, VN_Name, Vorname, Weg, VN_Ort
        e.Graphics.DrawString(VN_Vorname & " " & VN_Name, pr.Font10, pr.FColor, PX, PY)
        e.Graphics.DrawString(VN_Ort & " den, " & dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX, PY + 5)
        e.Graphics.DrawString(VN_Weg, pr.Font10, pr.FColor, PX, PY + 9)

        e.Graphics.DrawString("Tel.: " & VN_Telefon, pr.Font10, pr.FColor, PX, PY + 13)
        e.Graphics.DrawString("E-Mail: " & VN_EMail, pr.Font10, pr.FColor, PX, PY + 17)
        ' The three product ticks share x 123 and sit at y 39, 46 and 53. Any combination can be
        ' ticked, including none.
        If chk_Einreichung_DR_KV.Checked = True Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 103, PY + 32)
        If chk_Einreichung_DR_Pflege.Checked = True Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 103, PY + 39)
        If chk_Einreichungen_DR_Ausland.Checked = True Then e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 103, PY + 46)

        'Versicherungsnummer
        e.Graphics.DrawString(strVersicherungsnummer, pr.Font10, pr.FColor, PX + 109, PY + 71)

        ' The new address fills the lower left block from y 199. Account data goes into the block
        ' at x 100 on the same rows, so both can print together.
        If chk_Adressenänderung.Checked = True Then
            e.Graphics.DrawString(VN_Name & ", " & VN_Vorname, pr.Font10, pr.FColor, PX, PY + 192)
            e.Graphics.DrawString(VN_Weg, pr.Font10, pr.FColor, PX, PY + 201.5)
            e.Graphics.DrawString(VN_Ort, pr.Font10, pr.FColor, PX, PY + 211)
            e.Graphics.DrawString(VN_Telefon, pr.Font10, pr.FColor, PX, PY + 221)
            e.Graphics.DrawString(VN_EMail, pr.Font10, pr.FColor, PX, PY + 230)
        End If

        If chk_Kontoänderung.Checked = True Then
            e.Graphics.DrawString(ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font10, pr.FColor, PX + 80, PY + 192)
            e.Graphics.DrawString(strKontoBIC_Erstattung, pr.Font10, pr.FColor, PX + 80, PY + 201)
            e.Graphics.DrawString(strKontoBank_Erstattung, pr.Font10, pr.FColor, PX + 80, PY + 211)
            e.Graphics.DrawString(strKontoInhaber_Erstattung, pr.Font10, pr.FColor, PX + 80, PY + 220)
        End If

        ' The contribution-account tick sits at x 99.5, y 237, beside the last address line.
        If chk_Beitragskonto.Checked = True Then
            e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 79.5, PY + 230)
        End If

        'Einsendedatum
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX, PY + 240)


        e.HasMorePages = False

    End Sub

End Class
