' Prints insurance claim forms by drawing values over scanned form images: a two-page AXA form,
' plus Allianz, UKV and Bayern BKK forms. Each handler renders one page. It loads a JPEG from
' ProgVariablen.PfadFormulare, stretches it across the page, and calls ClassProgs.DemoDruck. It
' then places text and "X" marks at fixed coordinates, taken from the form's controls and from
' shared fields (VN_*, PX/PY, the account strings). AXA page 1 loops over the persons, calling
' Formular_AXA_drucken once per person to fill amount columns. The handlers share pxstart,
' flag_FormularFehler and dblVers_GesamtSumme_Einreichungen. Every handler sets HasMorePages to
' False.
Imports System.Drawing.Printing

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Insurance number and refund account details, read by the print handlers. Nothing here
    ''' assigns them, so they must be filled before a print job starts.
    ''' </summary>
    Dim strVersicherungsnummer As String, strKontoBank_Erstattung As String, strKontoIBAN_Erstattung As String, _
       strKontoBIC_Erstattung As String, strKontoInhaber_Erstattung As String

    Private Sub Drucken_AXA_S1_drucken(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        Dim Bild As System.Drawing.Image, BildRect As Rectangle
        Dim Gr As Graphics, X As Integer

        ' Cleared before any drawing. Formular_AXA_drucken resets and sets this flag again for
        ' each person, and the loop below tests it.
        flag_FormularFehler = False
        Gr = e.Graphics : pr.Millimeter(Gr)
        ' The slightly negative origin and the 211 x 296 size let the scan overlap the page edges,
        ' so no white margin shows around the form.
        BildRect = New Rectangle(-3, -2, 211, 296)
        ' Image.FromFile throws if the JPEG is missing. Disposing right after drawing frees the
        ' file lock and memory for each page.
        Bild = Image.FromFile(ProgVariablen.PfadFormulare & "AXA_S1.jpg")
        Gr.DrawImage(Bild, BildRect)
        Bild.Dispose()
        ' The grand total is rebuilt from zero on every render, because Formular_AXA_drucken only
        ' adds to it.
        dblVers_GesamtSumme_Einreichungen = 0
        ClassProgs.DemoDruck(e, False, False)

        ' Blanks four boxes at x = 33, 77, 121 and 165, each 27 wide, at y 251. Columns start at
        ' pxstart 60, 104, 148 and 192, and their totals are right-aligned at pxstart - 2. Each
        ' box therefore covers one column's total cell, for example 33–60 for the first column.
        Dim pxKasten As Single = 33
        For X = 1 To 4
            Gr.FillRectangle(Brushes.White, pxKasten, 251, 27, 5)
            pxKasten += 44
        Next

        ' PX and PY are shared fields. Every handler reassigns them before use, so values left
        ' over from another form do not matter.
        PX = 15 : PY = 32
        Gr.DrawString(strVersicherungsnummer, pr.Font10B, pr.FColor, PX + 40, PY)
        Gr.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, PX + 142, PY - 15)
        Gr.DrawString(VN_Vorname & " " & VN_Name, pr.Font10, pr.FColor, PX, PY + 10)
        Gr.DrawString(VN_Weg, pr.Font10, pr.FColor, PX, PY + 14) : Gr.DrawString(VN_Ort, pr.Font10, pr.FColor, PX, PY + 18)
        Gr.DrawString(VN_Telefon, pr.Font10, pr.FColor, PX, PY + 24) : Gr.DrawString(VN_EMail, pr.Font10, pr.FColor, PX, PY + 28)

        ' With an address change, the address is repeated in the change section as well as in the
        ' header block.
        If chk_Adressenänderung.Checked Then
            Gr.DrawString("X", pr.Font12B, pr.FColor, PX, PY + 48)
            e.Graphics.DrawString(VN_Weg, pr.Font10, pr.FColor, PX + 27, PY + 53)
            e.Graphics.DrawString(VN_Ort, pr.Font10, pr.FColor, PX + 17, PY + 60)
            e.Graphics.DrawString(VN_Telefon, pr.Font10, pr.FColor, PX + 17, PY + 67)
            e.Graphics.DrawString(VN_EMail, pr.Font10, pr.FColor, PX + 17, PY + 74)
        End If

        PX = 105
        ' Exactly one bank option is marked. Unchanged gets an X at PY+15. Changed gets an X at
        ' PY+29, and the new refund account details are filled in beside it.
        If chk_Kontoänderung.Checked = False Then
            Gr.DrawString("X", pr.Font12B, pr.FColor, PX, PY + 15)
        Else
            Gr.DrawString("X", pr.Font12B, pr.FColor, PX, PY + 29)
            Gr.DrawString(ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font10, pr.FColor, PX + 10, PY + 35)
            Gr.DrawString(strKontoInhaber_Erstattung, pr.Font10, pr.FColor, PX + 10, PY + 40)
            Gr.DrawString(strKontoBank_Erstattung, pr.Font10, pr.FColor, PX + 10, PY + 54)
            Gr.DrawString(strKontoBIC_Erstattung, pr.Font10, pr.FColor, PX + 10, PY + 59)
        End If

        ' The accident question is always answered: X at PX+55 for yes, PX+79 for no.
        If chk_Unfall.Checked Then
            Gr.DrawString("X", pr.Font12B, pr.FColor, PX + 55, PY + 70)
        Else
            Gr.DrawString("X", pr.Font12B, pr.FColor, PX + 79, PY + 70)
        End If

        ' AxaFormularSeite 1 drucken
        pxstart = 60 : Dim pers As Integer
        ' Each person normally gets the next 44-wide column, starting at 60. Formular_AXA_drucken
        ' may advance pxstart itself when a person needs a continuation column. Example: person 1
        ' has 20 amounts, so the call moves pxstart from 60 to 104, and the +44 below puts person
        ' 2 at 148.
        For pers = 1 To maxPers
            px1 = pxstart : px2 = pxstart : px3 = pxstart : px4 = pxstart : px5 = pxstart : px6 = pxstart
            ' Must run before Formular_AXA_drucken for the same index, which prints per-person
            ' values and filters the grid by strName(pers).
            Patientendaten_holen_für_PKV_Formular(pers)
            Formular_AXA_drucken(e, strName(pers))
            ' On overflow the remaining persons are not printed. The total so far goes to the grand
            ' total field at 183/258 mm before the page ends.
            If flag_FormularFehler = True Then
                Antrag_überladen()
                If dblVers_GesamtSumme_Einreichungen > 0 Then pr.Right(dblVers_GesamtSumme_Einreichungen.ToString("C"), 183, 258, pr.Font10, e)
                ' Leaving here skips the pxstart increment, so no further persons are drawn on
                ' this page.
                e.HasMorePages = False : Exit Sub
            End If
            pxstart += 44
        Next
        ' "C" formats with the current culture's currency symbol, unlike the "N2" column totals.
        If dblVers_GesamtSumme_Einreichungen > 0 Then pr.Right(dblVers_GesamtSumme_Einreichungen.ToString("C"), 183, 258, pr.Font10, e)
        e.HasMorePages = False
    End Sub


    ''' <summary>
    ''' Second AXA page: only the background, the demo overlay and the sender line with a rule under
    ''' it are drawn. No claim data appears on this page.
    ''' </summary>
    Private Sub Drucken_AXA_S2_drucken(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Ausdruck des AXA-Formular 
        Dim Bild As System.Drawing.Image, BildRect As Rectangle
        Dim gr As Graphics
        gr = e.Graphics : pr.Millimeter(gr)
        BildRect = New Rectangle(-3, -2, 211, 296)
        Bild = Image.FromFile(ProgVariablen.PfadFormulare & "AXA_S2.jpg")
        gr.DrawImage(Bild, BildRect)
        Bild.Dispose()
        ClassProgs.DemoDruck(e, False, False)
        ' strAbsenderzeile is drawn in the small Font7, starting at x 22, y 44.
        gr.DrawString(strAbsenderzeile, pr.Font7, pr.FColor, 22, 44)
        pr.LineH(22, 47, 72, e)
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Fills one person's amount column or columns. Name and birth date go at the top, centred on
    ''' pxstart - 13. Amounts come from grid column 7 of every row whose column 4 equals Patient,
    ''' right-aligned at pxstart - 2 and stacked 6.6 apart from y 152. The person's sum is written
    ''' once, in the last column used, and added to the grand total.
    ''' </summary>
    Private Sub Formular_AXA_drucken(ByVal e As PrintPageEventArgs, Patient As String)
        ' Ausdruck des AXA-Formules 
        flag_FormularFehler = False
        ' A column start above 200 lies beyond the fourth column at 192, for example a fifth at
        ' 236. The flag is only raised here; the caller checks it after this method returns.
        If pxstart > 200 Then flag_FormularFehler = True
        Dim x As Integer
        Dim Nr As Integer, dblBetrag As Double = 0
        Dim pyStart As Single = 152
        ' DaGr is used only for the row count. Cells are read through DaGr_Einreichungen directly.
        Dim DaGr As DataGridView = DaGr_Einreichungen
        pr.Center(strVorname, pxstart - 13, 137.5, pr.Font8, e)
        pr.Center(strGeboren, pxstart - 13, 141, pr.Font8, e)
        For x = 0 To DaGr.Rows.Count - 1
            If DaGr_Einreichungen.Item(4, x).Value.ToString = Patient Then
                ' After 15 amounts the column is full: the last one sits at 152 + 14 × 6.6 =
                ' 244.4, just above the total row at 251. Arrows then mark the continuation, and
                ' drawing moves to the next column with the header repeated.
                If Nr = 15 Or Nr = 30 Then
                    e.Graphics.DrawString("> > >", pr.Font10B, pr.FColor, pxstart - 10, 189)
                    px1 += 36 : pyStart = 152 : Nr = 0
                    pxstart += 44
                    pr.Center(strVorname, pxstart - 13, 137.5, pr.Font8, e)
                    pr.Center(strGeboren, pxstart - 13, 141, pr.Font8, e)
                    ' A continuation column past the fourth also counts as overflow.
                    If pxstart > 200 Then flag_FormularFehler = True
                End If
                pr.Right(DaGr_Einreichungen.Item(7, x).Value, pxstart - 2, pyStart, pr.Font10, e)
                ' The cell value is converted with CDbl, so a non-numeric cell in column 7 raises
                ' an exception during printing.
                dblBetrag += CDbl(DaGr_Einreichungen.Item(7, x).Value)
                Nr += 1 : pyStart += 6.6
            End If
        Next

        ' Zero or negative sums leave the total cell blank. "N2" gives two decimals without a
        ' currency symbol.
        If dblBetrag > 0 Then
            pr.Right(dblBetrag.ToString("N2"), pxstart - 2, 251, pr.Font10, e)
        End If
        ' Accumulated across all persons. AXA page 1 prints the result at 183/258.
        dblVers_GesamtSumme_Einreichungen += dblBetrag

    End Sub

    ''' <summary>
    ''' Allianz form: prints a one-line sender in Font8 with name, city and street joined by "*".
    ''' Beside it go an address block at x 110, the refund IBAN and BIC, and the insurance number.
    ''' </summary>
    Private Sub Formular_Allianz_drucken(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Ausdruck des Allianz-Formulars 
        Dim Bild As System.Drawing.Image, BildRect As Rectangle
        pr.Millimeter(e.Graphics)
        Bild = Image.FromFile(ProgVariablen.PfadFormulare & "Antrag_Allianz.jpg")
        BildRect = New Rectangle(-2, -2, 210, 295)
        e.Graphics.DrawImage(Bild, BildRect)
        Bild.Dispose()

        PX = 110 : PY = 33
        ClassProgs.DemoDruck(e, False, False)
        e.Graphics.DrawString(VN_Vorname & " " & VN_Name & "*" & VN_Ort & "*" & VN_Weg, pr.Font8, pr.FColor, PX - 93, PY + 11)
        e.Graphics.DrawString(VN_Vorname & " " & VN_Name, pr.Font9, pr.FColor, PX, PY)
        e.Graphics.DrawString(VN_Weg, pr.Font9, pr.FColor, PX, PY + 5)
        e.Graphics.DrawString(VN_Ort, pr.Font9, pr.FColor, PX, PY + 10)
        e.Graphics.DrawString("Bankverbindung:", pr.Font9, pr.FColor, PX, PY + 21)
        e.Graphics.DrawString("IBAN:  " & ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font9, pr.FColor, PX, PY + 26)
        e.Graphics.DrawString("BIC:    " & strKontoBIC_Erstattung, pr.Font9, pr.FColor, PX, PY + 31)
        e.Graphics.DrawString("Versicherungs-Nummer:", pr.Font9, pr.FColor, PX, PY + 46)
        e.Graphics.DrawString(strVersicherungsnummer, pr.Font9, pr.FColor, PX, PY + 51)

        ' Uses the current system date, whereas the AXA, UKV and Bayern BKK forms take the date
        ' from dtp_Formular.
        e.Graphics.DrawString(Kundendaten.Antragsteller_Ort & ", den " & DateTime.Now.ToShortDateString, pr.Font10, pr.FColor, PX - 76, PY + 220)

        ' The phone number is right-aligned so that it ends at PX + 77.
        pr.Right(Kundendaten.Antragsteller_Telefon, PX + 77, PY + 220, pr.Font10, e)

        ' Draws a 5-long horizontal mark at the left edge, at height 99.
        pr.LineH(1, 99, 5, e)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' UKV form: the sender line above a rule, the insurance number and name, an optional new
    ''' address and an optional new bank account. It also fills the accident and care-level
    ''' sections, then the date and phone.
    ''' </summary>
    Private Sub Formular_UKV_drucken(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Ausdruck des UKV-Formules
        Dim Bild As System.Drawing.Image, BildRect As Rectangle
        pr.Millimeter(e.Graphics)
        BildRect = New Rectangle(-2, -2, 208, 295)
        Bild = Image.FromFile(ProgVariablen.PfadFormulare & "UKV.jpg")
        e.Graphics.DrawImage(Bild, BildRect)
        Bild.Dispose()

        PX = 16
        ClassProgs.DemoDruck(e, False, False)

        PY = 48
        e.Graphics.DrawString(strAbsenderzeile, pr.Font8, pr.FColor, PX, PY)
        pr.LineH(PX, PY + 4, 75, e)

        PX = 76 : PY = 88
        pr.LineH(0, PY + 12, 5, e)
        e.Graphics.DrawString(strVersicherungsnummer, pr.Font12B, pr.FColor, PX, PY + 10)
        e.Graphics.DrawString(VN_Name & ", " & VN_Vorname, pr.Font12B, pr.FColor, PX, PY + 17)

        If chk_Adressenänderung.Checked Then
            e.Graphics.DrawString(VN_Weg, pr.Font10B, pr.FColor, PX, PY + 34)
            e.Graphics.DrawString(VN_Ort, pr.Font10B, pr.FColor, PX, PY + 42)
        End If

        If chk_Kontoänderung.Checked Then

            ' The account that changed decides which set is printed. With chk_Beitragskonto
            ' checked, the contribution account and its mark at PX-1 are used; otherwise the
            ' refund account and its mark at PX+15.
            If chk_Beitragskonto.Checked Then
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX - 1, PY + 77)
                e.Graphics.DrawString(strKontoBank_Beitrag, pr.Font10, pr.FColor, PX, PY + 49)
                e.Graphics.DrawString(ClassProgs.funcIBAN_drucken(strKontoIBAN_Beitrag), pr.Font10, pr.FColor, PX, PY + 57)
                e.Graphics.DrawString(strKontoBIC_Beitrag, pr.Font10, pr.FColor, PX, PY + 65)
            Else
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 15, PY + 77)
                e.Graphics.DrawString(strKontoBank_Erstattung, pr.Font10, pr.FColor, PX, PY + 49)
                e.Graphics.DrawString(ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font10, pr.FColor, PX, PY + 57)
                e.Graphics.DrawString(strKontoBIC_Erstattung, pr.Font10, pr.FColor, PX, PY + 65)
            End If

        End If

        If chk_Unfall.Checked Then
            ' The white rectangle erases the printed area first, so the accident description is
            ' written on a blank field.
            e.Graphics.FillRectangle(Brushes.White, New Rectangle(PX - 4, PY + 141, 120, 25))
            e.Graphics.DrawString(tb_Einreichung_BKK_Unfallhergang.Text, pr.Font10B, pr.FColor, PX - 4, PY + 141)
            ' Accident yes: X at PX, plus date, injured person, one mark per checked accident-type
            ' radio button, and third-party fault yes or no. Accident no: only the X at PX+15.
            e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX, PY + 94)
            e.Graphics.DrawString(DTP_Unfall.Value.ToString("d"), pr.Font10B, pr.FColor, PX + 60, PY + 93)
            e.Graphics.DrawString(tb_Einreichung_BKK_verletztePerson.Text, pr.Font10B, pr.FColor, PX + 30, PY + 100)
            If rdb_Einreichung_BKK_Arbeitsunfall.Checked Then e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX + 59, PY + 107)
            If rdb_Einreichung_BKK_Dienstunfall.Checked Then e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX + 89, PY + 107)
            If rdb_Einreichung_BKK_Freizeitunfall.Checked Then e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX + 89, PY + 111)
            If rdb_Einreichung_BKK_Schulunfall.Checked Then e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX + 59, PY + 111)
            If chk_Fremdverschulden.Checked Then
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 59, PY + 118)
            Else
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 74, PY + 118)
            End If
        Else
            e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX + 15, PY + 94)
        End If

        ' Care-level section: yes at PX, then care services yes (PX+88) or no (PX+103). No at
        ' PX+15.
        If chk_Einreichung_BKK_Pflegestufe.Checked Then
            e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX, PY + 129)
            If chk_Einreichung_BKK_Pflegeleistungen.Checked Then
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 88, PY + 129)
            Else
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 103, PY + 129)
            End If
        Else
            e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX + 15, PY + 129)
        End If

        ' The form date in Font14 starts left of PX (at 17), with the applicant's phone beside it.
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font14, pr.FColor, PX - 59, PY + 162)
        e.Graphics.DrawString(Kundendaten.Antragsteller_Telefon, pr.Font12, pr.FColor, PX + 60, PY + 162)

        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Bayern BKK form: the same fields and decisions as the UKV form, at this form's own offsets.
    ''' It additionally prints lbl_Summe.Text at the top right. Account details use Font12B here
    ''' instead of Font10.
    ''' </summary>
    Private Sub Formular_BayernBKK_drucken(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Ausdruck des Bayern-BKK-Formules
        Dim Bild As System.Drawing.Image, BildRect As Rectangle
        pr.Millimeter(e.Graphics)
        BildRect = New Rectangle(-2, -2, 208, 295)
        Bild = Image.FromFile(ProgVariablen.PfadFormulare & "Antrag_BayernBKK.jpg")
        e.Graphics.DrawImage(Bild, BildRect)
        Bild.Dispose()

        PX = 18
        ClassProgs.DemoDruck(e, False, False)

        PY = 43
        e.Graphics.DrawString(strAbsenderzeile, pr.Font8, pr.FColor, PX, PY)
        pr.LineH(PX, PY + 4, 75, e)

        PX = 80 : PY = 67
        ' The amount is the label's displayed text, exactly as shown on screen, not a recalculated
        ' value.
        e.Graphics.DrawString(lbl_Summe.Text, pr.Font12B, pr.FColor, PX + 70, PY)
        e.Graphics.DrawString(strVersicherungsnummer, pr.Font12B, pr.FColor, PX, PY + 10)
        e.Graphics.DrawString(VN_Name & ", " & VN_Vorname, pr.Font12B, pr.FColor, PX, PY + 17)

        If chk_Adressenänderung.Checked Then
            e.Graphics.DrawString(VN_Weg, pr.Font10B, pr.FColor, PX, PY + 38)
            e.Graphics.DrawString(VN_Ort, pr.Font10B, pr.FColor, PX, PY + 46)
        End If

        If chk_Kontoänderung.Checked Then
            If chk_Beitragskonto.Checked Then
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX - 4, PY + 89)
                e.Graphics.DrawString(strKontoBank_Beitrag, pr.Font12B, pr.FColor, PX + 5, PY + 54)
                e.Graphics.DrawString(ClassProgs.funcIBAN_drucken(strKontoIBAN_Beitrag), pr.Font12B, pr.FColor, PX + 5, PY + 62)
                e.Graphics.DrawString(strKontoBIC_Beitrag, pr.Font12B, pr.FColor, PX + 5, PY + 70)
            Else
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 12, PY + 89)
                e.Graphics.DrawString(strKontoBank_Erstattung, pr.Font12B, pr.FColor, PX + 5, PY + 54)
                e.Graphics.DrawString(ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font12B, pr.FColor, PX + 5, PY + 62)
                e.Graphics.DrawString(strKontoBIC_Erstattung, pr.Font12B, pr.FColor, PX + 5, PY + 70)
            End If

        End If

        If chk_Unfall.Checked Then
            ' Blanks the description area before writing, as on the UKV form. The text starts one
            ' unit lower, at PY+160.
            e.Graphics.FillRectangle(Brushes.White, New Rectangle(PX - 4, PY + 159, 120, 25))
            e.Graphics.DrawString(tb_Einreichung_BKK_Unfallhergang.Text, pr.Font10B, pr.FColor, PX - 4, PY + 160)
            e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX - 4, PY + 104)
            e.Graphics.DrawString(DTP_Unfall.Value.ToString("d"), pr.Font10B, pr.FColor, PX + 60, PY + 104)
            e.Graphics.DrawString(tb_Einreichung_BKK_verletztePerson.Text, pr.Font10B, pr.FColor, PX + 25, PY + 109)
            If rdb_Einreichung_BKK_Arbeitsunfall.Checked Then e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX + 56, PY + 116)
            If rdb_Einreichung_BKK_Dienstunfall.Checked Then e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX + 86, PY + 116)
            If rdb_Einreichung_BKK_Freizeitunfall.Checked Then e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX + 86, PY + 120)
            If rdb_Einreichung_BKK_Schulunfall.Checked Then e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX + 56, PY + 120)
            If chk_Fremdverschulden.Checked Then
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 55, PY + 127)
            Else
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 71, PY + 127)
            End If
        Else
            e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX + 12, PY + 104)
        End If

        If chk_Einreichung_BKK_Pflegestufe.Checked Then
            e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX - 4, PY + 139)
            If chk_Einreichung_BKK_Pflegeleistungen.Checked Then
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 55, PY + 148)
            Else
                e.Graphics.DrawString("X", pr.Font12B, pr.FColor, PX + 71, PY + 148)
            End If
        Else
            e.Graphics.DrawString("X", pr.Font10B, pr.FColor, PX + 12, PY + 139)
        End If

        ' Date at x 17 and phone at x 140, on slightly different heights (PY+180 and PY+183).
        e.Graphics.DrawString(dtp_Formular.Value.ToShortDateString, pr.Font14, pr.FColor, PX - 63, PY + 180)
        e.Graphics.DrawString(Kundendaten.Antragsteller_Telefon, pr.Font12, pr.FColor, PX + 60, PY + 183)

        e.HasMorePages = False
    End Sub


End Class
