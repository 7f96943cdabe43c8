' Prints insurance claim forms on a PrintDocument by drawing scanned JPEG templates, then placing
' each person's entries from the DaGr_Einreichungen grid into fixed form blocks. A click handler
' attaches a page routine to PD and starts printing. The page routine resets the shared total and
' the column positions, then calls a per-person routine for each person. That routine reads grid
' columns 1 (date), 4 (patient), 5 (Leistungsart) and 7 (amount). The routines share form fields
' with their caller: pxstart, px1 to px6, the running totals and Start.PY. Each block holds a
' fixed number of rows; when it fills, output continues in a column further right, and a column
' past a limit calls Antrag_überladen or sets flag_FormularFehler.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.data
Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills one person's entries into four blocks, matching column 5 by substring: "A" or "R" (11
    ''' rows from y 110), then "Sta" (6 rows from 160), then "Z" (6 rows from 187.5), then
    ''' everything else (4 rows from 215). Matching is case-sensitive and the first match wins, so
    ''' values such as "HM" or "stat" land in the last block. The routine relies on px1 to px4 and
    ''' pxstart set by its caller and moves them right as blocks fill.
    ''' </summary>
    Private Sub Formular_universa_drucken(e As System.Drawing.Printing.PrintPageEventArgs, Patient As String)
        ' pxstart is a field, so a value already past 150 from earlier calls marks the form as
        ' faulty before anything is drawn.
        If pxstart > 150 Then flag_FormularFehler = True

        ' Row counters per block; Nothing gives 0 for Byte.
        Dim a1 As Byte = Nothing
        Dim a2 As Byte = Nothing
        Dim a3 As Byte = Nothing
        Dim a4 As Byte = Nothing
        Dim SummePerson As Double = 0
        Dim Leistungsart As String = ""
        ' Top y of each block; each resets to this value when its block moves to a new column.
        Dim PY1 As Single = 110
        Dim PY2 As Single = 160
        Dim PY3 As Single = 187.5
        Dim PY4 As Single = 215
        Dim dg As DataGridView = DaGr_Einreichungen

        ' Name and birth date are centred 10 units left of the person's column, at y 96 and 101.
        Start.pr.Center(strVorname, pxstart - 10, 96, Start.pr.Font8, e)
        Start.pr.Center(strGeboren, pxstart - 10, 101, Start.pr.Font8, e)
        If pxstart > 150 Then flag_FormularFehler = True

        ' Every grid row is scanned; only rows whose column 4 text equals Patient exactly are
        ' printed and summed.
        For a0 = 0 To dg.Rows.Count - 1
            If dg.Item(4, a0).Value.ToString = Patient Then
                Leistungsart = dg.Item(5, a0).Value.ToString
                If Leistungsart.Contains("A") Or Leistungsart.Contains("R") Then
                    ' In this block the amount is summed before the overflow check, while the
                    ' other blocks add it after drawing; the total comes out the same.
                    SummePerson += CDbl(dg.Item(7, a0).Value)
                    ' Worked example: after 11 entries PY1 has reached 110 + 11 × 4.6 = 160.6. The
                    ' 12th entry draws ">>>>>" 12 units left of the current column at y 232, then
                    ' restarts at y 110 in a column 22 units further right, and pxstart moves by
                    ' the same 22 so the person's total follows.
                    If a1 = 11 Then
                        e.Graphics.DrawString(">>>>>", Start.pr.Font10B, Start.pr.FColor, px1 - 12, 232)
                        px1 += 22
                        PY1 = 110
                        a1 = 0
                        pxstart += 22
                        ' The check repeats after every shift because any block can push pxstart
                        ' past 150.
                        If pxstart > 150 Then flag_FormularFehler = True

                        Start.pr.Center(strVorname, pxstart - 10, 96, Start.pr.Font8, e)
                        Start.pr.Center(strGeboren, px1 - 10, 101, Start.pr.Font8, e)
                    End If
                    ' Amounts are right-aligned at the column x, so px1 is the right edge of the
                    ' amount field. The printed text comes from the raw cell via
                    ' func_ohneEZeichenundTausender, while the sum uses CDbl of the same cell.
                    Start.pr.Right(Start.ClassProgs.func_ohneEZeichenundTausender(dg.Item(7, a0).Value.ToString), px1, PY1, Start.pr.Font10, e)
                    a1 += 1
                    PY1 += 4.6
                ElseIf Leistungsart.Contains("Sta") Then 'Anschlussheilbehandlung
                    If a2 = 6 Then
                        e.Graphics.DrawString(">>>>>", Start.pr.Font10B, Start.pr.FColor, px2 - 12, 232)
                        px2 += 22
                        PY2 = 160
                        a2 = 0
                        pxstart += 22

                        If pxstart > 150 Then flag_FormularFehler = True

                        Start.pr.Center(strVorname, pxstart - 10, 96, Start.pr.Font8, e)
                        Start.pr.Center(strGeboren, px2 - 10, 101, Start.pr.Font8, e)
                    End If
                    Start.pr.Right(Start.ClassProgs.func_ohneEZeichenundTausender(dg.Item(7, a0).Value.ToString), px2, PY2, Start.pr.Font10, e)
                    SummePerson += CDbl(dg.Item(7, a0).Value)
                    a2 += 1
                    PY2 += 4.6
                ElseIf Leistungsart.Contains("Z") Then
                    If a3 = 6 Then
                        e.Graphics.DrawString(">>>>>", Start.pr.Font10B, Start.pr.FColor, px3 - 12, 232)
                        px3 += 22
                        PY3 = 187.5
                        a3 = 0
                        pxstart += 22

                        If pxstart > 150 Then flag_FormularFehler = True

                        Start.pr.Center(strVorname, pxstart - 10, 96, Start.pr.Font8, e)
                        Start.pr.Center(strGeboren, px3 - 10, 101, Start.pr.Font8, e)
                    End If
                    Start.pr.Right(Start.ClassProgs.func_ohneEZeichenundTausender(dg.Item(7, a0).Value.ToString), px3, PY3, Start.pr.Font10, e)
                    SummePerson += CDbl(dg.Item(7, a0).Value)
                    a3 += 1
                    PY3 += 4.6
                Else
                    ' This block holds four rows and steps 4.3 instead of 4.6, so four rows span
                    ' 17.2 from y 215.
                    If a4 = 4 Then
                        e.Graphics.DrawString(">>>>>", Start.pr.Font10B, Start.pr.FColor, px4 - 12, 232)
                        px4 += 22
                        PY4 = 215
                        a4 = 0

                        pxstart += 22

                        If pxstart > 150 Then flag_FormularFehler = True

                        Start.pr.Center(strVorname, pxstart - 10, 96, Start.pr.Font8, e)
                        Start.pr.Center(strGeboren, px4 - 10, 101, Start.pr.Font8, e)
                    End If
                    Start.pr.Right(Start.ClassProgs.func_ohneEZeichenundTausender(dg.Item(7, a0).Value.ToString), px4, PY4, Start.pr.Font10, e)
                    SummePerson += CDbl(dg.Item(7, a0).Value)
                    a4 += 1
                    PY4 += 4.3
                End If
            End If
        Next
        ' The person's total goes at pxstart on the marker line y 232, so it follows any column
        ' shifts. The overall figure from lbl_Summe is printed at a fixed spot, and only when this
        ' person has a positive sum.
        If SummePerson > 0 Then
            Start.pr.Right(Start.ClassProgs.func_ohneEZeichenundTausender(SummePerson.ToString("C")), pxstart, 232, Start.pr.Font10, e)
            Start.pr.Right(lbl_Summe.Text, 110, 236.5, Start.pr.Font10, e)
        End If
        ' Runs for every person, even one with no entries. CDbl parses the label with the current
        ' culture and throws if its text is not a number.
        Start.dblVers_GesamtSumme_Einreichungen = CDbl(lbl_Summe.Text)

    End Sub
    Private Sub Drucken_HUK_drucken_personalisiert(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)

    End Sub
    Private Sub Formular_HUK_drucken_personalisiert(e As System.Drawing.Printing.PrintPageEventArgs, Patient As String)

    End Sub

    ''' <summary>
    ''' Prints the covering letter as a single portrait page.
    ''' </summary>
    Private Sub btn_HUK_Anschreiben_drucken_Click(sender As Object, e As EventArgs) Handles btn_HUK_Anschreiben_drucken.Click
        ' AddHandler adds rather than replaces, so any PrintPage handler still attached to PD
        ' would also run for this page.
        Druckhandler_löschen()
        ' The template is loaded later with Image.FromFile from the same folder and name, which
        ' throws if the file is absent.
        Start.ClassProgs.CheckFormular_vorhanden(Start.ProgVariablen.PfadFormulare, "HUK_Anschreiben.jpg")

        AddHandler PD.PrintPage, AddressOf HUK_Anschreiben_drucken
        PD.DefaultPageSettings.Landscape = False
        ' Print raises PrintPage until a handler leaves HasMorePages False.
        PD.Print()
    End Sub
    ''' <summary>
    ''' Draws the letter template over the whole page, then the sender line with a thin rule under
    ''' it at y 48.
    ''' </summary>
    Private Sub HUK_Anschreiben_drucken(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim mypen As New System.Drawing.Pen(Color.Black, 0.1)
        Dim g = e.Graphics

        ' Coordinates below are page millimetres, as the A4-sized template rectangles indicate.
        pr.Millimeter(g)

        Dim imgVorlage As Image = Image.FromFile(Start.ProgVariablen.PfadFormulare & "HUK_Anschreiben.jpg")
        ' The slightly negative origin shifts the template a few millimetres up and left of the
        ' page origin.
        Dim rect As Rectangle = New Rectangle(-4, -3, 211, 295)
        g.DrawImage(imgVorlage, rect)
        ' Image.FromFile keeps the file open until the image is disposed, so disposing right after
        ' drawing releases the template for the next print.
        imgVorlage.Dispose()

        Start.ClassProgs.DemoDruck(e, False, False)

        e.Graphics.DrawString(strAbsenderzeile, Start.pr.Font8, Start.pr.FColor, 12, 45)

        e.Graphics.DrawLine(mypen, 12, 48, 90, 48)
        e.HasMorePages = False
    End Sub
    ''' <summary>
    ''' Prints the main claim form: template, policyholder address, account choice, one column per
    ''' person, place and date, and the grand total as separate digits.
    ''' </summary>
    Private Sub Drucken_HUK_drucken(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        ' Reset here because the per-person routine adds each person's sum to this field; without
        ' the reset, totals from an earlier print would carry over.
        Summe_Einreichungen_Gesamt = Nothing
        ' Address origin; Start.PY is overwritten later by the per-person routine.
        Start.PX = 15
        Start.PY = 35

        Dim g = e.Graphics
        pr.Millimeter(g)

        Dim rect As Rectangle = New Rectangle(-3, -3, 210, 297)
        Dim imgVorlage As Image = Image.FromFile(Start.ProgVariablen.PfadFormulare & "HUK_KP21001.jpg")
        g.DrawImage(imgVorlage, rect)
        imgVorlage.Dispose()

        Start.ClassProgs.DemoDruck(e, False, False)

        ' Blanks a strip of the template (x 40 to 88, y 147 to 152) before any text is drawn.
        e.Graphics.FillRectangle(System.Drawing.Brushes.White, New System.Drawing.Rectangle(40, 147, 48, 5))

        e.Graphics.DrawString(Start.VN_Vorname & "  " & Start.VN_Name, Start.pr.Font10, Start.pr.FColor, Start.PX, Start.PY)
        e.Graphics.DrawString(Start.VN_Weg, Start.pr.Font10, Start.pr.FColor, Start.PX, Start.PY + 6)
        e.Graphics.DrawString(Start.VN_Ort, Start.pr.Font10, Start.pr.FColor, Start.PX, Start.PY + 12)
        ' From the 15/35 origin the telephone lands at (100, 103).
        e.Graphics.DrawString(Start.VN_Telefon, Start.pr.Font10, Start.pr.FColor, Start.PX + 85, Start.PY + 68)

        e.Graphics.DrawString(strVersicherungsnummer, Start.pr.Font10, Start.pr.FColor, Start.PX + 102, Start.PY - 12)

        ' Unchecked, the X goes at y 29. Checked, it goes at y 35, followed by the refund IBAN,
        ' BIC and bank name and the two optional boxes at y 69 and 77.
        If chk_Kontoänderung.Checked = False Then
            e.Graphics.DrawString("X", Start.pr.Font12B, Start.pr.FColor, Start.PX + 84, Start.PY - 6)
        Else
            e.Graphics.DrawString("X", Start.pr.Font12B, Start.pr.FColor, Start.PX + 84, Start.PY)

            e.Graphics.DrawString(Start.ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), Start.pr.Font12, Start.pr.FColor, Start.PX + 104, Start.PY + 6)
            e.Graphics.DrawString(strKontoBIC_Erstattung, Start.pr.Font12, Start.pr.FColor, Start.PX + 104, Start.PY + 13)
            e.Graphics.DrawString(strKontoBank_Erstattung, Start.pr.Font12, Start.pr.FColor, Start.PX + 104, Start.PY + 20)

            If chk_LeistungenAufKonto.Checked Then e.Graphics.DrawString("X", Start.pr.Font12B, Start.pr.FColor, Start.PX + 84, Start.PY + 34)
            If chk_Beitragskonto.Checked Then e.Graphics.DrawString("X", Start.pr.Font12B, Start.pr.FColor, Start.PX + 84, Start.PY + 42)
        End If

        ' Person columns start 49 mm apart: 59, 108, 157, 206. Formular_HUK_drucken treats pxstart
        ' > 200 as overloaded, and a block overflow there moves pxstart to the continuation column
        ' before the next person.
        pxstart = 59
        For Person = 1 To maxPers

            ' All six block columns start at the person's column, and the per-person routine moves
            ' each one right on its own as its block fills.
            px1 = pxstart
            px2 = pxstart
            px3 = pxstart
            px4 = pxstart
            px5 = pxstart
            px6 = pxstart

            ' Has to run before the form routine, which prints strVorname and strGeboren and
            ' matches grid rows against strName(Person).
            Patientendaten_holen_für_PKV_Formular(Person)
            Formular_HUK_drucken(e, strName(Person))
            strVorname = ""
            pxstart += 49
        Next

        ' Place and date at a fixed y 97, built from the customer data and the short date from the
        ' picker.
        e.Graphics.DrawString(Start.Kundendaten.Antragsteller_PLZ & " " & Start.Kundendaten.Antragsteller_Ort & " den, " & dtp_Formular.Value.ToShortDateString, Start.pr.Font10, Start.pr.FColor, Start.PX, 97)

        ' Uses the total built up by the per-person calls.
        If Summe_Einreichungen_Gesamt > 0 Then

            Dim strCent As String = Nothing
            ' px1 is reused as the right-to-left offset for the digit boxes, starting at 0.
            px1 = Nothing
            strCent = Summe_Einreichungen_Gesamt.ToString("C")
            strCent = strCent.Replace(" €", "")
            ' With a currency text such as "1.234,56 €", the two replaces leave "1234,56". The
            ' symbol and thousands separator go, and the decimal comma stays and takes a box.
            strCent = strCent.Replace(".", "")

            ' Digits are drawn from the last character backwards, each 5.1 further left of x 179
            ' (Start.PX + 164). Start.PY holds the 149 set by the per-person calls, so the row is
            ' at y 264.
            For a As Integer = CByte(strCent.Length - 1) To 0 Step -1
                e.Graphics.DrawString(strCent.Substring(a, 1), Start.pr.Font12B, Start.pr.FColor, Start.PX + 164 - px1, Start.PY + 115)
                px1 += 5.1
            Next
        End If

        ' One page only; PD stops after this.
        e.HasMorePages = False
    End Sub
    ''' <summary>
    ''' Prints one person's entries into six blocks matched exactly on column 5; other values are
    ''' neither printed nor summed. Row limits are A 4, R 5, HM 2, HiM 2, stat 3 and Z 2, with 5
    ''' spacing. A full block continues 50 to the right with the name header repeated there.
    ''' </summary>
    Private Sub Formular_HUK_drucken(e As System.Drawing.Printing.PrintPageEventArgs, Patient As String)
        ' Checked on entry because the caller adds 49 per person after this routine may already
        ' have moved pxstart.
        If pxstart > 200 Then Antrag_überladen()

        Dim i As Integer
        Dim a1 As Byte = Nothing
        Dim a2 As Byte = Nothing
        Dim a3 As Byte = Nothing
        Dim a4 As Byte = Nothing
        Dim a5 As Byte = Nothing
        Dim a6 As Byte = Nothing
        Dim Leistungsart As String = ""
        Dim Tagezeile As String
        Dim SummePerson As Double = 0
        Dim dg As DataGridView = DaGr_Einreichungen

        Dim PY1 As Single = 162
        Dim PY2 As Single = 181
        Dim PY3 As Single = 206
        Dim PY4 As Single = 216
        Dim PY5 As Single = 226
        Dim PY6 As Single = 241

        ' Blanks a strip at the bottom left of the template on every call.
        e.Graphics.FillRectangle(System.Drawing.Brushes.White, New Rectangle(10, 276, 45, 10))
        Start.PY = 149
        Start.pr.Center(strVorname, pxstart - 6, Start.PY, Start.pr.Font10, e)
        Start.pr.Center(strGeboren, pxstart + 21, Start.PY, Start.pr.Font10, e)

        For i = 0 To dg.Rows.Count - 1
            ' Converted for every row before the patient filter, so column 1 of each row must
            ' convert with CDate even when the row belongs to another person.
            Tagezeile = CDate(DaGr_Einreichungen.Item(1, i).Value).ToShortDateString
            If dg.Item(4, i).Value.ToString = Patient Then
                Leistungsart = dg.Item(5, i).Value.ToString
                If Leistungsart = "A" Then
                    'ambulant
                    If a1 = 4 Then
                        ' Worked example: after four entries PY1 is 162 + 20 = 182. The fifth
                        ' entry resets the counter, moves px1 from 59 to 109 and sets PY1 back to
                        ' 162, so the block restarts at its top row in the next column.
                        a1 = 0
                        px1 += 50
                        PY1 -= 20
                        Start.pr.Center(strVorname, px1 - 6, Start.PY, Start.pr.Font10, e)
                        Start.pr.Center(strGeboren, px1 + 21, Start.PY, Start.pr.Font10, e)
                        ' Math.Max keeps pxstart at the furthest column any block has reached,
                        ' which places the person total and the next person.
                        pxstart = Math.Max(pxstart, px1)
                        If pxstart > 200 Then Antrag_überladen()
                    End If
                    Start.pr.Right(Tagezeile, px1, PY1, Start.pr.Font10, e)
                    ' Date right-aligned at px1 and amount at px1 + 30; the amount is printed as
                    ' its raw cell text.
                    Start.pr.Right(DaGr_Einreichungen.Item(7, i).Value.ToString, px1 + 30, PY1, Start.pr.Font10, e)
                    SummePerson += CDbl(dg.Item(7, i).Value)

                    a1 += 1
                    PY1 += 5
                ElseIf Leistungsart = "R" Then
                    'Rezept
                    If a2 = 5 Then
                        a2 = 0
                        px2 += 50
                        PY2 -= 25
                        Start.pr.Center(strVorname, px2 - 6, Start.PY, Start.pr.Font10, e)
                        Start.pr.Center(strGeboren, px2 + 21, Start.PY, Start.pr.Font10, e)
                        pxstart = Math.Max(pxstart, px2)
                        If pxstart > 200 Then Antrag_überladen()
                    End If
                    Start.pr.Right(Tagezeile, px2, PY2, Start.pr.Font10, e)
                    Start.pr.Right(DaGr_Einreichungen.Item(7, i).Value.ToString, px2 + 30, PY2, Start.pr.Font10, e)
                    SummePerson += CDbl(dg.Item(7, i).Value)
                    a2 += 1
                    PY2 += 5
                ElseIf Leistungsart = "HM" Then
                    'Heilmittel
                    If a3 = 2 Then
                        a3 = 0
                        px3 += 50
                        PY3 -= 10
                        pxstart = Math.Max(pxstart, px3)
                        If pxstart > 200 Then Antrag_überladen()
                        Start.pr.Center(strVorname, px3 - 6, Start.PY, Start.pr.Font10, e)
                        Start.pr.Center(strGeboren, px3 + 21, Start.PY, Start.pr.Font10, e)
                    End If
                    Start.pr.Right(Tagezeile, px3, PY3, Start.pr.Font10, e)
                    Start.pr.Right(DaGr_Einreichungen.Item(7, i).Value.ToString, px3 + 30, PY3, Start.pr.Font10, e)
                    SummePerson += CDbl(dg.Item(7, i).Value)
                    PY3 += 5
                    a3 += 1
                ElseIf Leistungsart = "HiM" Then
                    'Hilfsmittel
                    If a4 = 2 Then
                        a4 = 0
                        px4 += 50
                        ' Rows step 5 but the reset subtracts 9.5, so after two rows (PY4 = 226)
                        ' the next column starts at 216.5.
                        PY4 -= 9.5
                        Start.pr.Center(strVorname, px4 - 6, Start.PY, Start.pr.Font10, e)
                        Start.pr.Center(strGeboren, px4 + 21, Start.PY, Start.pr.Font10, e)
                        pxstart = Math.Max(pxstart, px4)
                        If pxstart > 200 Then Antrag_überladen()
                    End If
                    Start.pr.Right(Tagezeile, px4, PY4, Start.pr.Font10, e)
                    Start.pr.Right(DaGr_Einreichungen.Item(7, i).Value.ToString, px4 + 30, PY4, Start.pr.Font10, e)
                    SummePerson += CDbl(dg.Item(7, i).Value)
                    a4 += 1
                    PY4 += 5
                ElseIf Leistungsart = "stat" Then
                    If a5 = 3 Then
                        a5 = 0
                        px5 += 50
                        PY5 -= 15
                        Start.pr.Center(strVorname, px5 - 6, Start.PY, Start.pr.Font10, e)
                        Start.pr.Center(strGeboren, px5 + 21, Start.PY, Start.pr.Font10, e)
                        pxstart = Math.Max(pxstart, px5)
                        If pxstart > 200 Then Antrag_überladen()
                    End If
                    Start.pr.Right(Tagezeile, px5, PY5, Start.pr.Font10, e)
                    Start.pr.Right(DaGr_Einreichungen.Item(7, i).Value.ToString, px5 + 30, PY5, Start.pr.Font10, e)
                    SummePerson += CDbl(dg.Item(7, i).Value)
                    a5 += 1
                    PY5 += 5
                ElseIf Leistungsart = "Z" Then
                    If a6 = 2 Then
                        a6 = 0
                        px6 += 50
                        PY6 -= 10

                        Start.pr.Center(strVorname, px6 - 6, Start.PY, Start.pr.Font10, e)
                        Start.pr.Center(strGeboren, px6 + 21, Start.PY, Start.pr.Font10, e)

                        pxstart = Math.Max(pxstart, px6)
                        If pxstart > 200 Then Antrag_überladen()
                    End If
                    Start.pr.Right(Tagezeile, px6, PY6, Start.pr.Font10, e)
                    Start.pr.Right(DaGr_Einreichungen.Item(7, i).Value.ToString, px6 + 30, PY6, Start.pr.Font10, e)
                    SummePerson += CDbl(dg.Item(7, i).Value)
                    a6 += 1
                    PY6 += 5
                End If

            End If
        Next
        ' Printed even when zero, at pxstart + 30 and y 252 (149 + 103).
        Start.pr.Right(SummePerson.ToString("C"), pxstart + 30, Start.PY + 103, Start.pr.Font10, e)
        ' Feeds the grand total that the caller draws digit by digit.
        Summe_Einreichungen_Gesamt += SummePerson
    End Sub
    ''' <summary>
    ''' Same six-block layout as the exact-match routine above, shifted down by NumericUpDown_PY.
    ''' Headers sit at px − 8 and px + 19, amounts at px + 27 in N2 format, and the overload limit
    ''' is 210. No header is drawn for the first column itself.
    ''' </summary>
    Private Sub Formular_KVB_drucken(e As System.Drawing.Printing.PrintPageEventArgs, Patient As String)
        If pxstart > 210 Then Antrag_überladen()

        Dim Leistungsart As String = ""
        Dim Tagezeile As String
        Dim a1 As Byte = Nothing
        Dim a2 As Byte = Nothing
        Dim a3 As Byte = Nothing
        Dim a4 As Byte = Nothing
        Dim a5 As Byte = Nothing
        Dim a6 As Byte = Nothing

        Dim dg As DataGridView = DaGr_Einreichungen

        ' One offset moves every block and the header row together, so the whole print shifts as a
        ' unit against the form.
        Dim PY1 As Single = 162 + NumericUpDown_PY.Value
        Dim PY2 As Single = 182 + NumericUpDown_PY.Value
        Dim PY3 As Single = 207 + NumericUpDown_PY.Value
        Dim PY4 As Single = 217 + NumericUpDown_PY.Value
        Dim PY5 As Single = 227 + NumericUpDown_PY.Value
        Dim PY6 As Single = 242 + NumericUpDown_PY.Value

        Start.PY = 149 + NumericUpDown_PY.Value

        For i = 0 To dg.Rows.Count - 1
            Tagezeile = CDate(dg.Item(1, i).Value).ToShortDateString
            If dg.Item(4, i).Value.ToString = Patient Then
                Leistungsart = dg.Item(5, i).Value.ToString
                If Leistungsart = "A" Then
                    'ambulant
                    If a1 = 4 Then
                        a1 = 0
                        px1 += 50
                        PY1 -= 20

                        Start.pr.Center(strVorname, px1 - 8, Start.PY, Start.pr.Font10, e)
                        Start.pr.Center(strGeboren, px1 + 19, Start.PY, Start.pr.Font10, e)

                        ' pxÜbertrag is set only on overflow, and the total is printed relative to
                        ' it.
                        pxÜbertrag = px1
                        If pxÜbertrag > 210 Then Antrag_überladen()
                    End If
                    Start.pr.Right(Tagezeile, px1, PY1, Start.pr.Font10, e)
                    Start.pr.Right(CDbl(dg.Item(7, i).Value).ToString("N2"), px1 + 27, PY1, Start.pr.Font10, e)
                    ' Summe_Übertrag is a field that this method adds to but never clears, so it
                    ' also holds whatever value it had on entry.
                    Summe_Übertrag += CDbl(dg.Item(7, i).Value)
                    a1 += 1
                    PY1 += 5
                ElseIf Leistungsart = "R" Then
                    'Rezept
                    If a2 = 5 Then
                        a2 = 0
                        px2 += 50
                        PY2 -= 25
                        Start.pr.Center(strVorname, px2 - 8, Start.PY, Start.pr.Font10, e)
                        Start.pr.Center(strGeboren, px2 + 19, Start.PY, Start.pr.Font10, e)

                        pxÜbertrag = px2
                        If pxÜbertrag > 210 Then Antrag_überladen()
                    End If
                    Start.pr.Right(Tagezeile, px2, PY2, Start.pr.Font10, e)
                    Start.pr.Right(CDbl(dg.Item(7, i).Value).ToString("N2"), px2 + 27, PY2, Start.pr.Font10, e)
                    Summe_Übertrag += CDbl(dg.Item(7, i).Value)
                    a2 += 1
                    PY2 += 5
                ElseIf Leistungsart = "HM" Then '09.12.2019
                    'Heilmittel
                    If a3 = 2 Then
                        a3 = 0
                        px3 += 50
                        PY3 -= 10

                        pxÜbertrag = px3
                        If pxÜbertrag > 210 Then Antrag_überladen()
                        Start.pr.Center(strVorname, px3 - 8, Start.PY, Start.pr.Font10, e)
                        Start.pr.Center(strGeboren, px3 + 19, Start.PY, Start.pr.Font10, e)
                    End If
                    Start.pr.Right(Tagezeile, px3, PY3, Start.pr.Font10, e)
                    Start.pr.Right(CDbl(dg.Item(7, i).Value).ToString("N2"), px3 + 27, PY3, Start.pr.Font10, e)
                    Summe_Übertrag += CDbl(dg.Item(7, i).Value)
                    PY3 += 5
                    a3 += 1
                ElseIf Leistungsart = "HiM" Then
                    'Hilfsmittel
                    If a4 = 2 Then
                        a4 = 0
                        px4 += 50
                        PY4 -= 9.5

                        Start.pr.Center(strVorname, px4 - 8, Start.PY, Start.pr.Font10, e)
                        Start.pr.Center(strGeboren, px4 + 19, Start.PY, Start.pr.Font10, e)

                        pxÜbertrag = px4
                        If pxÜbertrag > 210 Then Antrag_überladen()
                    End If
                    Start.pr.Right(Tagezeile, px4, PY4, Start.pr.Font10, e)
                    Start.pr.Right(CDbl(dg.Item(7, i).Value).ToString("N2"), px4 + 27, PY4, Start.pr.Font10, e)
                    Summe_Übertrag += CDbl(dg.Item(7, i).Value)
                    a4 += 1
                    PY4 += 5
                ElseIf Leistungsart = "stat" Then
                    If a5 = 3 Then
                        a5 = 0
                        px5 += 50
                        PY5 -= 15
                        Start.pr.Center(strVorname, px5 - 8, Start.PY, Start.pr.Font10, e)
                        Start.pr.Center(strGeboren, px5 + 19, Start.PY, Start.pr.Font10, e)

                        pxÜbertrag = px5
                        If pxÜbertrag > 210 Then Antrag_überladen()
                    End If
                    Start.pr.Right(Tagezeile, px5, PY5, Start.pr.Font10, e)
                    Start.pr.Right(CDbl(dg.Item(7, i).Value).ToString("N2"), px5 + 27, PY5, Start.pr.Font10, e)
                    Summe_Übertrag += CDbl(dg.Item(7, i).Value)
                    a5 += 1
                    PY5 += 5
                ElseIf Leistungsart = "Z" Then
                    If a6 = 2 Then
                        a6 = 0
                        px6 += 50
                        PY6 -= 10
                        Start.pr.Center(strVorname, px6 - 8, Start.PY, Start.pr.Font10, e)
                        Start.pr.Center(strGeboren, px6 + 19, Start.PY, Start.pr.Font10, e)

                        pxÜbertrag = px6
                        If pxÜbertrag > 210 Then Antrag_überladen()
                    End If
                    Start.pr.Right(Tagezeile, px6, PY6, Start.pr.Font10, e)
                    Start.pr.Right(CDbl(dg.Item(7, i).Value).ToString("N2"), px6 + 27, PY6, Start.pr.Font10, e)
                    Summe_Übertrag += CDbl(dg.Item(7, i).Value)
                    a6 += 1
                    PY6 += 5
                End If

            End If
        Next

        ' Printed only when positive, at pxÜbertrag + 27. If no block overflowed during this call,
        ' pxÜbertrag keeps its earlier value.
        If Summe_Übertrag > 0 Then
            Start.pr.Right(Summe_Übertrag.ToString("C"), pxÜbertrag + 27, Start.PY + 103, Start.pr.Font10, e)
        End If
        ' Adds the full current value of Summe_Übertrag, including any amount it held on entry.
        Summe_Einreichungen_Gesamt += Summe_Übertrag
    End Sub


    ''' <summary>
    ''' Each help button passes a fixed topic id to frm_Hauptmenü.Hilfe_anzeigen.
    ''' </summary>
    Private Sub btn_Hilfe_Einzelrechnung_Click(sender As Object, e As EventArgs) Handles btn_Hilfe_Einzelrechnung.Click
        frm_Hauptmenü.Hilfe_anzeigen("36")
    End Sub

    Private Sub btn_Hilfe_Click(sender As Object, e As EventArgs) Handles btn_Hilfe.Click
        frm_Hauptmenü.Hilfe_anzeigen("12")
    End Sub

    Private Sub Btn_Hilfe_Einreichungen_click(sender As Object, e As EventArgs) Handles btn_Hilfe_Einreichungen.Click
        ' The button's green back colour selects the Beihilfe topics. Beihilfebereich 3, 4 and 21
        ' each have their own topic, and every other value shares one.
        If btn_Einreichung_Beihilfe.BackColor = Color.LightGreen Then

            Select Case Start.Kundendaten.Beihilfebereich
                Case 3
                    frm_Hauptmenü.Hilfe_anzeigen("46")
                Case 4
                    frm_Hauptmenü.Hilfe_anzeigen("43")
                Case 21
                    frm_Hauptmenü.Hilfe_anzeigen("50")
                Case Else

                    frm_Hauptmenü.Hilfe_anzeigen("33")
            End Select
        Else
            frm_Hauptmenü.Hilfe_anzeigen("34")
        End If
    End Sub

    Private Sub Lbl_Hilfe_Terminüberwachung_click(sender As Object, e As EventArgs) Handles lbl_Hilfe_Terminüberwachung.Click
        ' Opens the help file directly at a topic id instead of going through Hilfe_anzeigen.
        Help.ShowHelp(Me, Start.ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "49")

    End Sub

End Class
