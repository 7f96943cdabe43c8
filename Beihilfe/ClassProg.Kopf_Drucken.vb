' Draws the heading of one printed page for the list chosen by Liste, on the Graphics of the
' PrintPageEventArgs passed in by the list print routines. The drawing position is shared through
' Start.PX and Start.PY. They are reset on entry, moved as each heading block is drawn, and left
' at the y where the caller's first data row should go. On the first page a date and a title are
' drawn before the list band: the Beihilfe title, or a two-line tax heading when
' flag_Überschrift_Steuer is set. The tax heading is drawn on every call. Callers run this once
' per page, before drawing rows, and then read Start.PY.
Imports System.Drawing.Printing
Partial Public Class ClassProg


    ''' <summary>
    ''' Seite is zero-based. It is printed as Seite + 1, and Seite = 0 selects the first-page items
    ''' and the larger band offsets. Liste is a Byte, so it ranges from 0 to 255. A value of 0, or
    ''' any value without a Case, draws only the parts before the Select. Only list 9 draws Zusatz,
    ''' as the line under its title.
    ''' </summary>
    Public Sub Kopf_Drucken(e As PrintPageEventArgs, Liste As Byte, Seite As Integer, Optional Filter As String = "", Optional Zusatz As String = "")

        'wird aus den Listenroutinen mit Liste als Kennzeichner in Parameter aufgerufen

        Start.PX = 10
        ' PX and PY are reset on every call because cases 1 to 14 each leave PY at the previous
        ' page's row start, and cases 7 and 8 leave PX at 15. Without this reset, each page's
        ' heading would start where the last call ended.
        Start.PY = 5

        With e.Graphics()
            ' This runs before any drawing, so whatever it sets on e.Graphics applies to the date,
            ' the titles, the lines and every column heading below.
            Start.pr.Millimeter(e.Graphics)
            ' This block runs on the first page only, so the date and the Beihilfe title appear
            ' once per printout. Later pages get the list band and, if flagged, the tax heading,
            ' which sits outside this block.
            If Seite = 0 Then
                ' The date's x position passed to pr.Right depends on orientation: 185 in portrait
                ' and 235 in landscape. Both use y 5, the same line as the title at PX 10.
                If Not e.PageSettings.Landscape = True Then
                    Start.pr.Right(Date.Today.ToShortDateString, 185, Start.PY, Start.pr.Font12B, e)
                Else
                    Start.pr.Right(Date.Today.ToShortDateString, 235, Start.PY, Start.pr.Font12B, e)
                End If
                ' When the tax heading is requested, the Beihilfe title is skipped here and the
                ' two-line tax heading below is drawn instead. This keeps the two titles from
                ' sharing y 5.
                If Not Start.flag_Überschrift_Steuer Then
                    .DrawString("Beihilfe  " & Start.Kundendaten.Antragsteller_Vorname & " " & Start.Kundendaten.Antragsteller_Name,
                    Start.pr.Font14B, Brushes.Black, Start.PX, Start.PY)
                    ' This moves the band start below the 14-point title. A case that keeps PY on
                    ' page 0 therefore draws its top rule at 14 and its title at 15.
                    Start.PY = 15
                End If
            End If

            ' This check is not gated by Seite, so the tax heading is drawn on every page. PY is
            ' still 5 here because the PY = 15 step above was skipped. The name line lands at y 5,
            ' the tax number at 11, and PY becomes 18 for the list band.
            If Start.flag_Überschrift_Steuer Then
                .DrawString("Anlage zur Steuererklärung  " & Start.Kundendaten.Antragsteller_Vorname & " " & Start.Kundendaten.Antragsteller_Name,
                    Start.pr.Font12B, Brushes.Black, Start.PX, Start.PY)
                .DrawString("Steuernummer: " & Start.Kundendaten.Antragsteller_Steuernummer,
                    Start.pr.Font10B, Brushes.Black, Start.PX, Start.PY + 6)
                ' When Seite > 0, cases 1, 2, 4, 5, 6, 7, 8, 10, 13 and 14 replace this 18 with
                ' their own start of 8 or 10. Cases 3 and 9 always use 15. Cases 11 and 12 take
                ' the value as given.
                Start.PY = 18
            End If

            ' Each case draws its own band, and most follow one pattern: a rule at PY - 1, the
            ' list title at PY, the 1-based page number at PX + 270, a rule at PY + 6, then the
            ' column headings below. Each case then sets PY to where the caller's first row goes.
            ' Cases 9, 11 and 12 use their own arrangement of rules and page label.
            Select Case Liste
                Case 1
                    ' Later pages have no date or title above the band, so it moves up to y 10. On
                    ' page 0 it starts at 15, or at 18 with the tax heading.
                    If Seite > 0 Then Start.PY = 10
                    Start.pr.LineH(10, Start.PY - 1, 277, e)
                    ' CInt rounds to the nearest whole number. For the whole-number PY values set
                    ' in this method, adding 0.2 leaves the result unchanged: 15 + 0.2 becomes 15.
                    .DrawString("Adressenliste", Start.pr.Font10B, Brushes.Black, Start.PX, CInt(Start.PY + 0.2))
                    ' The Integer sum is passed where DrawString expects text and is converted
                    ' implicitly. Because Seite is zero-based, page 0 prints "1".
                    .DrawString(Seite + 1, Start.pr.Font10B, Brushes.Black, Start.PX + 270, Start.PY)
                    Start.pr.LineH(10, Start.PY + 6, 277, e)

                    ' Most headings sit on one line at PY + 9. The last column stacks three labels
                    ' at PX + 225, on offsets 9, 13 and 16.
                    .DrawString("DS  Name", Start.pr.Font9B, Brushes.Black, Start.PX, Start.PY + 9)
                    .DrawString("Fachrichtung", Start.pr.Font9B, Brushes.Black, Start.PX + 50, Start.PY + 9)
                    .DrawString("Ort", Start.pr.Font9B, Brushes.Black, Start.PX + 101, Start.PY + 9)
                    .DrawString("Strasse", Start.pr.Font9B, Brushes.Black, Start.PX + 131, Start.PY + 9)
                    .DrawString("Telefon", Start.pr.Font9B, Brushes.Black, Start.PX + 176, Start.PY + 9)
                    .DrawString("Fax", Start.pr.Font9B, Brushes.Black, Start.PX + 200, Start.PY + 9)
                    .DrawString("E-Mail", Start.pr.Font9B, Brushes.Black, Start.PX + 225, Start.PY + 9)
                    .DrawString("Web Site", Start.pr.Font9B, Brushes.Black, Start.PX + 225, Start.PY + 13)
                    .DrawString("Bemerkungen", Start.pr.Font9B, Brushes.Black, Start.PX + 225, Start.PY + 16)


                    ' The closing rule and the returned PY are the same y: 35 on page 0 and 30 on
                    ' later pages. Both equal the usual band start plus 20 (15 + 20 and 10 + 20).
                    ' With the tax heading, page 0 starts at 18, but the fixed 35 still applies.
                    If Seite = 0 Then Start.PY = 35 Else Start.PY = 30
                    Start.pr.LineH(10, Start.PY, 277, e)

                Case 2
                    ' This list starts later pages at 8 rather than 10. It returns PY 30 or 25 and
                    ' draws no closing rule under its headings.
                    If Seite > 0 Then Start.PY = 8
                    Start.pr.LineH(10, Start.PY - 1, 277, e)
                    .DrawString("Arztbesuche", Start.pr.Font10B, Brushes.Black, Start.PX, CInt(Start.PY + 0.2))
                    .DrawString(Seite + 1, Start.pr.Font10B, Brushes.Black, Start.PX + 270, Start.PY)
                    Start.pr.LineH(10, Start.PY + 6, 277, e)

                    ' Two-line headings share one x: the first line is at PY + 8 and the second at
                    ' PY + 11, for example "bei" above "Patient" at PX + 30.
                    .DrawString("Nr   Datum", Start.pr.Font9B, Brushes.Black, Start.PX, Start.PY + 8)
                    .DrawString("bei", Start.pr.Font9B, Brushes.Black, Start.PX + 30, Start.PY + 8)
                    .DrawString("Patient", Start.pr.Font9B, Brushes.Black, Start.PX + 30, Start.PY + 11)
                    .DrawString("Grund", Start.pr.Font9B, Brushes.Black, Start.PX + 90, Start.PY + 8)
                    .DrawString("Arzttätigkeiten", Start.pr.Font9B, Brushes.Black, Start.PX + 90, Start.PY + 11)
                    .DrawString("verschriebene Medikamente", Start.pr.Font9B, Brushes.Black, Start.PX + 160, Start.PY + 8)
                    .DrawString("Scan-Dokument", Start.pr.Font9B, Brushes.Black, Start.PX + 160, Start.PY + 11)
                    .DrawString("Fahrtkosten", Start.pr.Font9B, Brushes.Black, Start.PX + 240, Start.PY + 8)

                    ' Rows start 22 below the band on page 0 (8 + 22 would be 30 only if the band
                    ' began at 8). With a page-0 start of 15 the gap is 15, and on later pages 8 +
                    ' 17 = 25.
                    If Seite = 0 Then Start.PY = 30 Else Start.PY = 25

                Case 3
                    ' PY is fixed at 15 regardless of page or tax heading. Every page of this list
                    ' therefore has the same band position, and rows always start at 33.
                    Start.PY = 15
                    Start.pr.LineH(10, Start.PY - 1, 277, e)
                    .DrawString("Daten Prognose", Start.pr.Font10B, Brushes.Black, Start.PX, CInt(Start.PY + 0.2))
                    .DrawString(Seite + 1, Start.pr.Font10B, Brushes.Black, Start.PX + 270, Start.PY)
                    Start.pr.LineH(10, Start.PY + 6, 277, e)
                    .DrawString("Datum", Start.pr.Font9B, Brushes.Black, Start.PX, Start.PY + 9)
                    .DrawString("Patient", Start.pr.Font9B, Brushes.Black, Start.PX + 22, Start.PY + 9)
                    .DrawString("Rechnungsgeber", Start.pr.Font9B, Brushes.Black, Start.PX + 59, Start.PY + 9)
                    .DrawString("Re-Typ", Start.pr.Font9B, Brushes.Black, Start.PX + 110, Start.PY + 9)
                    .DrawString("Summe", Start.pr.Font9B, Brushes.Black, Start.PX + 128, Start.PY + 9)

                    ' Headings come in two stacked lines at PY + 7 and PY + 11. Some pairs use
                    ' different x offsets, such as 150 for "erst." and 144 for "Versicherung", so
                    ' the shorter and longer words start at different points.
                    .DrawString("erst.", Start.pr.Font9B, Brushes.Black, Start.PX + 150, Start.PY + 7)
                    .DrawString("Versicherung", Start.pr.Font9B, Brushes.Black, Start.PX + 144, Start.PY + 11)
                    .DrawString("Vers.", Start.pr.Font9B, Brushes.Black, Start.PX + 167, Start.PY + 7)
                    ' DrawString performs no format substitution, so "%%" is printed literally as
                    ' two percent signs.
                    .DrawString("%%", Start.pr.Font9B, Brushes.Black, Start.PX + 167, Start.PY + 11)
                    .DrawString("Beihilfe", Start.pr.Font9B, Brushes.Black, Start.PX + 179, Start.PY + 7)
                    .DrawString("fähig", Start.pr.Font9B, Brushes.Black, Start.PX + 182, Start.PY + 11)
                    .DrawString("Beihilfe", Start.pr.Font9B, Brushes.Black, Start.PX + 196, Start.PY + 7)
                    .DrawString("erstattet", Start.pr.Font9B, Brushes.Black, Start.PX + 196, Start.PY + 11)
                    .DrawString("Soll", Start.pr.Font9B, Brushes.Black, Start.PX + 210, Start.PY + 7)
                    .DrawString("%%", Start.pr.Font9B, Brushes.Black, Start.PX + 210, Start.PY + 11)
                    .DrawString("ist", Start.pr.Font9B, Brushes.Black, Start.PX + 220, Start.PY + 7)
                    .DrawString("%%", Start.pr.Font9B, Brushes.Black, Start.PX + 220, Start.PY + 11)
                    .DrawString("Differenz", Start.pr.Font9B, Brushes.Black, Start.PX + 230, Start.PY + 11)
                    .DrawString("Beihilfe", Start.pr.Font9B, Brushes.Black, Start.PX + 250, Start.PY + 7)
                    .DrawString("beantragt", Start.pr.Font9B, Brushes.Black, Start.PX + 250, Start.PY + 11)

                    Start.PY = 33
                Case 4
                    ' This band follows the same layout as lists 1 and 13. Its headings run from
                    ' PY + 6 to PY + 13, so it needs more room than most and returns 33 or 28.
                    If Seite > 0 Then Start.PY = 10
                    Start.pr.LineH(10, Start.PY - 1, 277, e)
                    .DrawString("Beihilfeauswertung in Funktion Prognose", Start.pr.Font10B, Brushes.Black, Start.PX, CInt(Start.PY + 0.2))
                    .DrawString(Seite + 1, Start.pr.Font10B, Brushes.Black, Start.PX + 270, Start.PY)
                    Start.pr.LineH(10, Start.PY + 6, 277, e)
                    .DrawString("Nr    beantragt", Start.pr.Font9B, Brushes.Black, Start.PX, Start.PY + 9)
                    .DrawString("Patient", Start.pr.Font9B, Brushes.Black, Start.PX + 33, Start.PY + 9)
                    .DrawString("Re-Geber", Start.pr.Font9B, Brushes.Black, Start.PX + 75, Start.PY + 9)
                    .DrawString("Re-Datum", Start.pr.Font9B, Brushes.Black, Start.PX + 120, Start.PY + 9)
                    .DrawString("Typ", Start.pr.Font9B, Brushes.Black, Start.PX + 140, Start.PY + 9)

                    .DrawString("Re-Summe", Start.pr.Font9B, Brushes.Black, Start.PX + 150, Start.PY + 9)
                    ' The totals are read from the frm_Prognose label texts at print time. Each is
                    ' passed to pr.Right at PY + 13 under its heading, so the form's labels must
                    ' already hold the current figures when printing starts. The text is printed
                    ' as it stands on the label.
                    Start.pr.Right(frm_Prognose.lbl_Beihilfe_RE_Summe.Text, Start.PX + 168, Start.PY + 13, Start.pr.Font9B, e)
                    .DrawString("Abzug", Start.pr.Font9B, Brushes.Black, Start.PX + 175, Start.PY + 9)
                    Start.pr.Right(frm_Prognose.lbl_Beihilfe_Abzug.Text, Start.PX + 185, Start.PY + 13, Start.pr.Font9B, e)
                    .DrawString("Beihilfe-", Start.pr.Font9B, Brushes.Black, Start.PX + 191, Start.PY + 6)
                    .DrawString("fähig", Start.pr.Font9B, Brushes.Black, Start.PX + 192, Start.PY + 9)
                    Start.pr.Right(frm_Prognose.lbl_Beihilfe_beihilfefähig.Text, Start.PX + 205, Start.PY + 13, Start.pr.Font9B, e)

                    .DrawString("Beihilfe", Start.pr.Font9B, Brushes.Black, Start.PX + 210, Start.PY + 6)
                    .DrawString("erwartet", Start.pr.Font9B, Brushes.Black, Start.PX + 209, Start.PY + 9)
                    Start.pr.Right(frm_Prognose.lbl_Beihilfe_erwartet.Text, Start.PX + 223, Start.PY + 13, Start.pr.Font9B, e)

                    .DrawString("Beihilfe", Start.pr.Font9B, Brushes.Black, Start.PX + 228, Start.PY + 6)
                    .DrawString("erstattet", Start.pr.Font9B, Brushes.Black, Start.PX + 227, Start.PY + 9)
                    Start.pr.Right(frm_Prognose.lbl_Beihilfe_erstattet.Text, Start.PX + 241, Start.PY + 13, Start.pr.Font9B, e)

                    .DrawString("Beihilfe-", Start.pr.Font9B, Brushes.Black, Start.PX + 244, Start.PY + 6)
                    .DrawString("anspruch", Start.pr.Font9B, Brushes.Black, Start.PX + 242, Start.PY + 9)
                    .DrawString("%%", Start.pr.Font9B, Brushes.Black, Start.PX + 247, Start.PY + 13)

                    .DrawString("Beihilfe", Start.pr.Font9B, Brushes.Black, Start.PX + 260, Start.PY + 6)
                    .DrawString("erstattet", Start.pr.Font9B, Brushes.Black, Start.PX + 260, Start.PY + 9)
                    .DrawString("%%", Start.pr.Font9B, Brushes.Black, Start.PX + 262, Start.PY + 13)

                    ' Rows start 18 below the band start on both page types: 15 + 18 = 33 and 10 +
                    ' 18 = 28.
                    If Seite = 0 Then Start.PY = 33 Else Start.PY = 28


                Case 5
                    ' "Übersicht Rechnungen"
                    Dim y As Single = 13
                    ' In a single-line If, every statement after the colon belongs to the Then
                    ' part, so y changes only together with PY. On page 0, y is 13 and the
                    ' vertical lines start at 21. On later pages, y is 19 and they start at 16.
                    ' The value is passed as the third argument of each LineV call.
                    If Seite > 0 Then Start.PY = 10 : y = 19               ' y = Länge Linien
                    Start.pr.LineH(10, Start.PY - 1, 277, e)
                    .DrawString("Übersicht Rechnungen", Start.pr.Font10B, Brushes.Black, Start.PX, CInt(Start.PY + 0.2))
                    .DrawString(Seite + 1, Start.pr.Font10B, Brushes.Black, Start.PX + 270, Start.PY)
                    Start.pr.LineH(10, Start.PY + 6, 277, e)

                    .DrawString("Nr   Re-Datum    Re-Geber", Start.pr.Font9B, Brushes.Black, Start.PX, Start.PY + 9)
                    .DrawString("Re-Nummer", Start.pr.Font9B, Brushes.Black, Start.PX + 25, Start.PY + 13)
                    .DrawString("Patient", Start.pr.Font9B, Brushes.Black, Start.PX + 55, Start.PY + 9)
                    .DrawString("Re-", Start.pr.Font9B, Brushes.Black, Start.PX + 94, Start.PY + 6)
                    .DrawString("Summe", Start.pr.Font9B, Brushes.Black, Start.PX + 94, Start.PY + 9)
                    .DrawString("fällig am", Start.pr.Font9B, Brushes.Black, Start.PX + 109, Start.PY + 9)
                    .DrawString("bezahlt", Start.pr.Font9B, Brushes.Black, Start.PX + 126, Start.PY + 6)
                    .DrawString("am", Start.pr.Font9B, Brushes.Black, Start.PX + 129, Start.PY + 9)
                    .DrawString("Typ", Start.pr.Font9B, Brushes.Black, Start.PX + 142, Start.PY + 9)
                    ' The first arguments of the four LineV calls (152, 201, 248, 271) are literal
                    ' numbers, not derived from PX as the text positions are. Changing PX moves
                    ' the headings but not these lines.
                    Start.pr.LineV(152, Start.PY + 6, y, e)
                    .DrawString("Beihilfe", Start.pr.Font9B, Brushes.Black, Start.PX + 157, Start.PY + 6)
                    .DrawString("beantragt", Start.pr.Font9B, Brushes.Black, Start.PX + 149, Start.PY + 9)
                    .DrawString("erstattet", Start.pr.Font9B, Brushes.Black, Start.PX + 168, Start.PY + 9)
                    .DrawString("%%", Start.pr.Font9B, Brushes.Black, Start.PX + 184, Start.PY + 9)
                    Start.pr.LineV(201, Start.PY + 6, y, e)
                    ' "Versicherung" is placed above its sub-headings at PX + 206, while "Typ" at
                    ' PX + 191 starts to the left of the vertical line passed 201.
                    .DrawString("Versicherung", Start.pr.Font9B, Brushes.Black, Start.PX + 206, Start.PY + 6)
                    .DrawString("Typ", Start.pr.Font9B, Brushes.Black, Start.PX + 191, Start.PY + 9)
                    .DrawString("beantragt", Start.pr.Font9B, Brushes.Black, Start.PX + 198, Start.PY + 9)
                    .DrawString("erstattet", Start.pr.Font9B, Brushes.Black, Start.PX + 216, Start.PY + 9)
                    .DrawString("%%", Start.pr.Font9B, Brushes.Black, Start.PX + 231, Start.PY + 9)
                    Start.pr.LineV(248, Start.PY + 6, y, e)
                    .DrawString("von anderer", Start.pr.Font9B, Brushes.Black, Start.PX + 238, Start.PY + 6)
                    .DrawString("Seite erstattet", Start.pr.Font9B, Brushes.Black, Start.PX + 238, Start.PY + 9)
                    Start.pr.LineV(271, Start.PY + 6, y, e)
                    .DrawString("Plus/", Start.pr.Font9B, Brushes.Black, Start.PX + 264, Start.PY + 6)
                    .DrawString("Minus", Start.pr.Font9B, Brushes.Black, Start.PX + 264, Start.PY + 9)

                    ' This is 34 on every page, while the band itself starts at 15 on page 0 and
                    ' 10 later. Later pages therefore keep a larger gap before the first row.
                    Start.PY = 34
                Case 6
                    If Seite > 0 Then Start.PY = 10
                    Start.pr.LineH(10, Start.PY - 1, 277, e)
                    .DrawString("Medikamente", Start.pr.Font10B, Brushes.Black, Start.PX, CInt(Start.PY + 0.2))
                    .DrawString(Seite + 1, Start.pr.Font10B, Brushes.Black, Start.PX + 270, Start.PY)
                    Start.pr.LineH(10, Start.PY + 6, 277, e)

                    ' Headings use three stacked rows at PY + 7, + 10 and + 13. "aufgenommen" is
                    ' indented 6 under "Nr" so it lines up beneath the date heading.
                    .DrawString("Nr     Ablaufdatum", Start.pr.Font9B, Brushes.Black, Start.PX, Start.PY + 7)
                    .DrawString("aufgenommen", Start.pr.Font9B, Brushes.Black, Start.PX + 6, Start.PY + 10)
                    .DrawString("Medikamentenname", Start.pr.Font9B, Brushes.Black, Start.PX + 30, Start.PY + 7)
                    .DrawString("wofür / wogegen", Start.pr.Font9B, Brushes.Black, Start.PX + 30, Start.PY + 10)
                    .DrawString("Wirkstoff", Start.pr.Font9B, Brushes.Black, Start.PX + 30, Start.PY + 13)
                    .DrawString("verschrieben von", Start.pr.Font9B, Brushes.Black, Start.PX + 130, Start.PY + 7)
                    .DrawString("für", Start.pr.Font9B, Brushes.Black, Start.PX + 195, Start.PY + 7)
                    .DrawString("verschreibungs-", Start.pr.Font9B, Brushes.Black, Start.PX + 253, Start.PY + 7)
                    .DrawString("pflichtig", Start.pr.Font9B, Brushes.Black, Start.PX + 258, Start.PY + 10)
                    If Seite = 0 Then Start.PY = 33 Else Start.PY = 23
                    Start.PY = 32
                Case 7
                    If Seite > 0 Then Start.PY = 10
                    Start.pr.LineH(10, Start.PY - 1, 277, e)
                    .DrawString("Status Anträge", Start.pr.Font10B, Brushes.Black, Start.PX, CInt(Start.PY + 0.2))
                    .DrawString(Seite + 1, Start.pr.Font10B, Brushes.Black, Start.PX + 270, Start.PY)
                    Start.pr.LineH(10, Start.PY + 6, 277, e)

                    ' PX is switched to 15 before the headings, and Start.PX is still 15 when the
                    ' method returns. Only the next call sets it back to 10.
                    Start.PX = 15
                    ' The column headings here use Font10B, one size larger than the Font9B
                    ' headings of most lists, on a single line at PY + 7.
                    .DrawString("Eingreicht am", Start.pr.Font10B, Brushes.Black, Start.PX, Start.PY + 7)
                    .DrawString("für", Start.pr.Font10B, Brushes.Black, Start.PX + 30, Start.PY + 7)
                    .DrawString("Summe", Start.pr.Font10B, Brushes.Black, Start.PX + 65, Start.PY + 7)
                    .DrawString("erwartet", Start.pr.Font10B, Brushes.Black, Start.PX + 95, Start.PY + 7)
                    .DrawString("erhalten", Start.pr.Font10B, Brushes.Black, Start.PX + 125, Start.PY + 7)
                    .DrawString("Differenz", Start.pr.Font10B, Brushes.Black, Start.PX + 155, Start.PY + 7)
                    .DrawString("in %", Start.pr.Font10B, Brushes.Black, Start.PX + 180, Start.PY + 7)
                    .DrawString("erstattet am", Start.pr.Font10B, Brushes.Black, Start.PX + 195, Start.PY + 7)
                    .DrawString("Laufzeit (Tage)", Start.pr.Font10B, Brushes.Black, Start.PX + 225, Start.PY + 7)
                    If Seite = 0 Then Start.PY = 33 Else Start.PY = 23
                    Start.PY = 30

                Case 8  'Kostenverwaltung Liste auf Papier

                    ' nA is added to every heading after the DS column. It stays 0 unless the
                    ' extra column below is drawn.
                    Dim nA As Single = 0
                    If Seite > 0 Then Start.PY = 10   '' auf 2. Seite weniger Platz für Kopfdaten
                    Start.pr.LineH(10, Start.PY - 1, 277, e)
                    .DrawString("Kostenverwaltung", Start.pr.Font10B, Brushes.Black, Start.PX, CInt(Start.PY + 0.2))
                    .DrawString(Seite + 1, Start.pr.Font10B, Brushes.Black, Start.PX + 270, Start.PY)
                    Start.pr.LineH(10, Start.PY + 6, 277, e)

                    Start.PX = 15
                    ' The DS heading is passed to pr.Right at PX - 2, which is 13 once PX is 15.
                    Start.pr.Right("DS", Start.PX - 2, Start.PY + 7, Start.pr.Font9B, e)
                    ' When byNutzer is 2, a two-line column is inserted and nA becomes 15. For
                    ' example, "Datum" moves from 15 + 8 = 23 to 15 + 15 + 8 = 38, and every later
                    ' heading shifts by the same 15.
                    If Start.Einstellungen.byNutzer = 2 Then
                        .DrawString("Beihilfe-", Start.pr.Font8B, Brushes.Black, Start.PX + 3, Start.PY + 7)
                        .DrawString("berechtigter", Start.pr.Font8B, Brushes.Black, Start.PX + 3, Start.PY + 10)
                        nA = 15
                    End If

                    .DrawString("Datum", Start.pr.Font9B, Brushes.Black, Start.PX + nA + 8, Start.PY + 7)
                    .DrawString("Summe", Start.pr.Font9B, Brushes.Black, Start.PX + nA + 27, Start.PY + 7)
                    .DrawString("Beleg Nr.", Start.pr.Font9B, Brushes.Black, Start.PX + nA + 42, Start.PY + 7)
                    .DrawString("Steuer", Start.pr.Font9B, Brushes.Black, Start.PX + nA + 60, Start.PY + 7)
                    .DrawString("relevant", Start.pr.Font9B, Brushes.Black, Start.PX + nA + 59, Start.PY + 10)
                    .DrawString("Zuzahlungs", Start.pr.Font9B, Brushes.Black, Start.PX + nA + 73, Start.PY + 7)
                    .DrawString("relevant", Start.pr.Font9B, Brushes.Black, Start.PX + nA + 75, Start.PY + 10)
                    .DrawString("Kostenart", Start.pr.Font9B, Brushes.Black, Start.PX + nA + 93, Start.PY + 7)
                    .DrawString("Grund", Start.pr.Font9B, Brushes.Black, Start.PX + nA + 125, Start.PY + 7)
                    .DrawString("Patient", Start.pr.Font9B, Brushes.Black, Start.PX + nA + 173, Start.PY + 7)
                    .DrawString("Rechnungsgeber", Start.pr.Font9B, Brushes.Black, Start.PX + nA + 173, Start.PY + 10)
                    .DrawString("Bemerkung", Start.pr.Font9B, Brushes.Black, Start.PX + nA + 217, Start.PY + 7)

                    If Seite = 0 Then Start.PY = 33 Else Start.PY = 23
                    Start.PY = 30
                Case 9
                    ' The band is fixed at 15 on every page. The title uses Font9B, and the
                    ' caller's Zusatz text goes on a second line at PY + 5, so the lower rule sits
                    ' at PY + 12 instead of + 6.
                    Start.PY = 15
                    Start.pr.LineH(10, Start.PY - 1, 277, e)
                    .DrawString("Beleg Einreichung", Start.pr.Font9B, Brushes.Black, Start.PX, Start.PY)
                    .DrawString(Zusatz, Start.pr.Font9B, Brushes.Black, Start.PX, Start.PY + 5)
                    ' The page number keeps Font10B at PX + 270, matching the other lists, even
                    ' though the title here is Font9B.
                    .DrawString(Seite + 1, Start.pr.Font10B, Brushes.Black, Start.PX + 270, Start.PY)
                    Start.pr.LineH(10, Start.PY + 12, 277, e)
                    Start.PX = 10
                    Start.PY = 30
                Case 10
                    If Seite > 0 Then Start.PY = 10
                    Start.pr.LineH(10, Start.PY - 1, 277, e)
                    .DrawString("offene Rechnungen", Start.pr.Font10B, Brushes.Black, Start.PX, CInt(Start.PY + 0.2))
                    .DrawString(Seite + 1, Start.pr.Font10B, Brushes.Black, Start.PX + 270, Start.PY)
                    Start.pr.LineH(10, Start.PY + 6, 277, e)

                    ' The DS and Nr. headings start at PX - 2, two units left of the band title.
                    ' Most columns below carry two or three stacked labels at PY + 6, + 10 and +
                    ' 14.
                    .DrawString("DS", Start.pr.Font9B, Brushes.Black, Start.PX - 2, Start.PY + 10)
                    .DrawString("Nr.", Start.pr.Font9B, Brushes.Black, Start.PX - 2, Start.PY + 14)
                    .DrawString("Kontoinhaber", Start.pr.Font9B, Brushes.Black, Start.PX + 7, Start.PY + 6)
                    .DrawString("IBAN", Start.pr.Font9B, Brushes.Black, Start.PX + 7, Start.PY + 10)
                    .DrawString("BIC", Start.pr.Font9B, Brushes.Black, Start.PX + 7, Start.PY + 14)
                    .DrawString("Re-Geber", Start.pr.Font9B, Brushes.Black, Start.PX + 46, Start.PY + 6)
                    .DrawString("Re-Nummer", Start.pr.Font9B, Brushes.Black, Start.PX + 46, Start.PY + 10)
                    ' "Patient" and "Patientennummer" share x PX + 88 on two lines, as "Re-Geber"
                    ' and "Re-Nummer" do at PX + 46.
                    .DrawString("Patient", Start.pr.Font9B, Brushes.Black, Start.PX + 88, Start.PY + 6)
                    .DrawString("Patientennummer", Start.pr.Font9B, Brushes.Black, Start.PX + 88, Start.PY + 10)
                    .DrawString("Re-Summe", Start.pr.Font9B, Brushes.Black, Start.PX + 131, Start.PY + 6)
                    .DrawString("fällig am", Start.pr.Font9B, Brushes.Black, Start.PX + 153, Start.PY + 6)
                    .DrawString("Bemerkung", Start.pr.Font9B, Brushes.Black, Start.PX + 153, Start.PY + 14)

                    If Seite = 0 Then Start.PY = 33 Else Start.PY = 23
                    Start.PY = 34
                Case 11
                    ' This case does not reset PY, so the band starts wherever the steps above
                    ' left it: 15 on page 0, 18 with the tax heading, or 5 on later pages without
                    ' it. For example, on page 0 without the tax heading the title is at 15, the
                    ' page label at 9 and the closing rule at 30.
                    Start.pr.LineH(10, Start.PY - 1, 277, e)
                    .DrawString("Aufstellung über Aufwendungen für Fahrten zu Heilbehandlungen", Start.pr.Font10B, Brushes.Black, Start.PX, Start.PY)
                    .DrawString("Datum         Patient", Start.pr.Font9B, Brushes.Black, Start.PX, Start.PY + 7)
                    .DrawString("Fahrtziel", Start.pr.Font9B, Brushes.Black, Start.PX + 70, Start.PY + 7)
                    .DrawString("Verkehrs-", Start.pr.Font9B, Brushes.Black, Start.PX + 123, Start.PY + 7)
                    .DrawString("mittel", Start.pr.Font9B, Brushes.Black, Start.PX + 126, Start.PY + 11)
                    .DrawString("gefahrene", Start.pr.Font9B, Brushes.Black, Start.PX + 144, Start.PY + 7)
                    .DrawString("km", Start.pr.Font9B, Brushes.Black, Start.PX + 148, Start.PY + 11)
                    .DrawString("Fahrkosten", Start.pr.Font9B, Brushes.Black, Start.PX + 170, Start.PY + 7)
                    ' & binds more loosely than +, so Seite + 1 is computed first and page 0
                    ' prints "S. 1". The label is placed 6 above the title at PX + 170.
                    .DrawString("S. " & Seite + 1, Start.pr.Font10B, Brushes.Black, Start.PX + 170, Start.PY - 6)
                    Start.pr.LineH(10, Start.PY + 15, 277, e)
                    Start.PX = 10
                    Start.PY = 34
                Case 12
                    Start.pr.LineH(10, Start.PY - 1, 277, e)
                    ' PY is taken over from the steps above in the same way as the trip list. Here
                    ' the page label sits 10 above the title at PX + 240, and the closing rule is
                    ' at PY + 15.
                    .DrawString("Nicht erstattete Kosten im Zusammenhang mit Krankheit", Start.pr.Font10B, Brushes.Black, Start.PX, Start.PY)
                    .DrawString("Rechnungs-", Start.pr.Font9B, Brushes.Black, Start.PX, Start.PY + 7)
                    .DrawString("datum", Start.pr.Font9B, Brushes.Black, Start.PX, Start.PY + 11)
                    .DrawString("Rechnungsgeber", Start.pr.Font9B, Brushes.Black, Start.PX + 20, Start.PY + 7)
                    .DrawString("Patient", Start.pr.Font9B, Brushes.Black, Start.PX + 70, Start.PY + 7)
                    .DrawString("Belegart", Start.pr.Font9B, Brushes.Black, Start.PX + 110, Start.PY + 7)
                    .DrawString("Kostenart", Start.pr.Font9B, Brushes.Black, Start.PX + 130, Start.PY + 7)
                    .DrawString("Kostengrund", Start.pr.Font9B, Brushes.Black, Start.PX + 160, Start.PY + 7)
                    .DrawString("Rechnungs-", Start.pr.Font9B, Brushes.Black, Start.PX + 230, Start.PY + 7)
                    .DrawString("summe", Start.pr.Font9B, Brushes.Black, Start.PX + 230, Start.PY + 11)
                    .DrawString("nicht", Start.pr.Font9B, Brushes.Black, Start.PX + 260, Start.PY + 7)
                    .DrawString("erstattet", Start.pr.Font9B, Brushes.Black, Start.PX + 260, Start.PY + 11)
                    .DrawString("S. " & Seite + 1, Start.pr.Font10B, Brushes.Black, Start.PX + 240, Start.PY - 10)

                    Start.pr.LineH(10, Start.PY + 15, 277, e)
                    Start.PX = 10
                    ' Rows always start at 34, whatever PY the band started from.
                    Start.PY = 34
                Case 13
                    If Seite > 0 Then Start.PY = 10
                    Start.pr.LineH(10, Start.PY - 1, 277, e)
                    ' This mirrors list 4 but reads the insurance totals from the frm_Prognose
                    ' labels. Each total is drawn with pr.Right at PY + 13 under its heading.
                    .DrawString("Auswertung Versicherung in Funktion Prognose", Start.pr.Font10B, Brushes.Black, Start.PX, CInt(Start.PY + 0.2))
                    .DrawString(Seite + 1, Start.pr.Font10B, Brushes.Black, Start.PX + 270, Start.PY)
                    Start.pr.LineH(10, Start.PY + 6, 277, e)
                    .DrawString("Nr    beantragt", Start.pr.Font9B, Brushes.Black, Start.PX, Start.PY + 9)
                    .DrawString("Patient", Start.pr.Font9B, Brushes.Black, Start.PX + 33, Start.PY + 9)
                    .DrawString("Re-Geber", Start.pr.Font9B, Brushes.Black, Start.PX + 75, Start.PY + 9)
                    .DrawString("Re-Datum", Start.pr.Font9B, Brushes.Black, Start.PX + 120, Start.PY + 9)
                    .DrawString("Typ", Start.pr.Font9B, Brushes.Black, Start.PX + 140, Start.PY + 9)
                    .DrawString("Re-Summe", Start.pr.Font9B, Brushes.Black, Start.PX + 152, Start.PY + 9)
                    Start.pr.Right(frm_Prognose.lbl_Vers_RE_Summe.Text, Start.PX + 170, Start.PY + 13, Start.pr.Font9B, e)
                    .DrawString("erwartet", Start.pr.Font9B, Brushes.Black, Start.PX + 176, Start.PY + 9)
                    Start.pr.Right(frm_Prognose.lbl_Vers_erwartet_Summe.Text, Start.PX + 193, Start.PY + 13, Start.pr.Font9B, e)

                    .DrawString("Anspruch", Start.pr.Font9B, Brushes.Black, Start.PX + 191, Start.PY + 6)
                    .DrawString("%%", Start.pr.Font9B, Brushes.Black, Start.PX + 195, Start.PY + 9)
                    .DrawString("erstattet", Start.pr.Font9B, Brushes.Black, Start.PX + 211, Start.PY + 9)
                    Start.pr.Right(frm_Prognose.lbl_Vers_erstattet.Text, Start.PX + 225, Start.PY + 13, Start.pr.Font9B, e)
                    .DrawString("erstatt.", Start.pr.Font9B, Brushes.Black, Start.PX + 227, Start.PY + 6)
                    .DrawString("%%", Start.pr.Font9B, Brushes.Black, Start.PX + 230, Start.PY + 9)
                    ' The percentage label text is printed as it stands on the form, with no
                    ' percent sign or rounding added here.
                    Start.pr.Right(frm_Prognose.lbl_Vers_Prozent_erstattet.Text, Start.PX + 235, Start.PY + 13, Start.pr.Font9B, e)

                    .DrawString("Differenz", Start.pr.Font9B, Brushes.Black, Start.PX + 243, Start.PY + 9)
                    Start.pr.Right(frm_Prognose.lbl_Vers_Diff.Text, Start.PX + 255, Start.PY + 13, Start.pr.Font9B, e)

                    .DrawString("Jahr", Start.pr.Font9B, Brushes.Black, Start.PX + 260, Start.PY + 9)

                    If Seite = 0 Then Start.PY = 33 Else Start.PY = 28
                Case 14
                    ' "Übersicht Rechnungen mit gescannten Dokumenten"
                    If Seite > 0 Then Start.PY = 10
                    Start.pr.LineH(10, Start.PY - 1, 277, e)
                    .DrawString("Übersicht Rechnungen mit gescannten Dokumenten", Start.pr.Font10B, Brushes.Black, Start.PX, CInt(Start.PY + 0.2))
                    .DrawString(Seite + 1, Start.pr.Font10B, Brushes.Black, Start.PX + 270, Start.PY)
                    Start.pr.LineH(10, Start.PY + 6, 277, e)

                    ' All five headings are one Font10B string separated by spaces. Their
                    ' horizontal spacing therefore depends on the font's character widths, not on
                    ' fixed x offsets like the other lists.
                    .DrawString("Nr   Re-Datum    Re-Nummer               Re-Geber                          Patient", Start.pr.Font10B, Brushes.Black, Start.PX, Start.PY + 9)
                    .DrawString("Dokumente in:", Start.pr.Font9B, Brushes.Black, Start.PX + 150, Start.PY + 6)
                    ' The scan folder path from ProgVariablen is drawn as is at PX + 150, below
                    ' the "Dokumente in:" label. Nothing here wraps or shortens a long path.
                    .DrawString(Start.ProgVariablen.PfadScans, Start.pr.Font9B, Brushes.Black, Start.PX + 150, Start.PY + 10)


                    Start.PY = 30

                ' List 0 draws no band and leaves PY where the earlier steps set it (15, 18 or 5).
                ' Any Liste value without a Case behaves the same way.
                Case 0  'gibt nichts
            End Select

        End With

    End Sub

End Class
