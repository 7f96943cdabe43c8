' Prints two single-page documents for submitting receipts: a cover letter that lists every
' receipt grouped by applicant, spouse and children with subtotals and a grand total, and the
' insurer's claim form filled in over a scanned image. Both subs are PrintPage handlers that draw
' in fixed page coordinates. They share the form fields PX, PY, DS, BelegNr, pxstart and
' flag_FormularFehler, and read the submissions grid, the Rechnungen records, the customer data
' and the lbl_Summe label. The form handler loops over the persons and hands each one to a
' per-person routine, which places amounts into four category bands and moves right one column
' when a band is full. Every exit sets HasMorePages to False, so neither document ever continues
' onto a second page.
Imports System.Globalization.CultureInfo
Imports System.Linq


Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    'Globale Listen da das Zielformular (Antrag Versicherung) von einem anderen formular abhängt 
    'auf welcher Zeile der Antrag fortgeführt werden soll
    'Belegnr bei uA

    'globale Allgemein genutzte Variablen


    '----------------------------------------------------------------------------------------------------------------------------------------	
    ' Drucken - Drucken - Drucken - Drucken - Drucken - Drucken - Drucken - Drucken - Drucken - Drucken - Drucken - Drucken - Drucken - 
    '----------------------------------------------------------------------------------------------------------------------------------------	

    '---------------------------------------------------------------------------------------------
    ' 1.) Bei Set Druckposition ist Schluss und es wird auf die nächste Seite umgebrochen
    ' 2.) Es wird die Pageendvariable auf das gleiche Blatt zurück gesetzt
    '---------------------------------------------------------------------------------------------	
    '----------------------------------------------------------------------------------------------------------------------------------------------
    ' Anschreiben Belegsummen drucken
    '----------------------------------------------------------------------------------------------------------------------------------------------	
    Private Sub Drucken_Anschreiben_Belegsummen(sender As Object, e As Drawing.Printing.PrintPageEventArgs)
        ' Holds the running subtotal of the group being printed. It is reset to 0 between
        ' applicant, spouse and each child, so it never holds the page total.
        Dim dblGesamtSumme As Double
        Dim zw_strPerson As String

        Versicherung_Index_setzen()

        ' Receipt numbers restart at 1 on every print and run on without a break through
        ' applicant, spouse and children, so the Nr column numbers the page from top to bottom.
        BelegNr = 1

        With e.Graphics					  'e = Drucker

            ' Every coordinate below, including the fixed rectangle and line positions, assumes
            ' the unit set here, so this call must come before any drawing.
            pr.Millimeter(e.Graphics)
            PX = 15
            PY = 10
            ClassProgs.DemoDruck(e, False, False)


            ' The refund bank details sit in a right-hand column at PX+115 (130 with PX = 15),
            ' beside the sender block that is drawn next at PX.
            .DrawString(strKontoBank_Erstattung, pr.Font10, pr.FColor, PX + 115, PY)
            .DrawString("BIC: " & strKontoBIC_Erstattung, pr.Font10, pr.FColor, PX + 115, PY + 6)
            .DrawString("IBAN: " & ClassProgs.funcIBAN_drucken(strKontoIBAN_Erstattung), pr.Font10, pr.FColor, PX + 115, PY + 12)


            'Absender
            If flag_DG_Drucken Then
                ' With flag_DG_Drucken set, the salutation is added in parentheses after the name;
                ' otherwise only the first and last name are printed.
                zw_strPerson = VN_Vorname + " " + VN_Name + "  (" + VN_Anrede + ")"
            Else
                zw_strPerson = VN_Vorname + " " + VN_Name
            End If

            .DrawString(zw_strPerson, pr.Font10B, pr.FColor, PX, PY)
            .DrawString(VN_Weg, pr.Font10B, pr.FColor, PX, PY + 5)
            .DrawString(VN_Ort, pr.Font10B, pr.FColor, PX, PY + 10)
            .DrawString("Tel.: " & VN_Telefon, pr.Font10, pr.FColor, PX, PY + 15)
            .DrawString("E-Mail: " & VN_EMail, pr.Font10, pr.FColor, PX, PY + 20)
            pr.LineH(PX, PY + 26, 190, e)

            'Zielempfänger
            PY = 50
            .DrawString(strAbsenderzeile, pr.Font8, pr.FColor, PX, PY)
            pr.LineH(PX, PY + 4, 82, e)

            .DrawString(strVersicherung, pr.Font10, pr.FColor, PX, PY + 6)
            .DrawString(strVersicherungWeg, pr.Font10, pr.FColor, PX, PY + 11)
            .DrawString(strVersicherungort, pr.Font10, pr.FColor, PX, PY + 16)

            'Block der Versicherungs- und Verwaltungsnummer
            pr.LineH(2, 100, 4, e)		 ' Funktion zum Zeichnen einer Linie

            .DrawString("Leistungsantrag für Versicherungs-", pr.Font10B, pr.FColor, PX + 120, PY + 6)
            .DrawString("bzw. Verwaltungsnummer:", pr.Font10B, pr.FColor, PX + 120, PY + 10)
            ' The box is placed absolutely at 135/65, which equals PX+120/PY+15 only for PX = 15
            ' and PY = 50. If PX or PY change, the captions move but the box does not.
            Dim rect2 As New Rectangle(135, 65, 58, 9) ' Angabe von X,Y -gr,Bre
            .DrawRectangle(Pens.Black, rect2)
            ' The centre point PX+149 = 164 is the middle of the box (135 + 58 / 2), and PY+17 =
            ' 67 lies inside the box height of 65 to 74.
            pr.Center(strVersicherungsnummer, PX + 149, PY + 17, pr.Font12B, e)


            PY = 80
            .DrawString("Sehr geehrte Damen und Herren,", pr.Font10, pr.FColor, PX, PY)
            ' The count comes from the grid rows and the amount from lbl_Summe. CDbl parses the
            ' label with the current culture and throws InvalidCastException if the text is not
            ' numeric; "C" formats the value with the current culture's currency.
            .DrawString("anbei übersende ich Ihnen " & DaGr_Einreichungen.Rows.Count & " Belege " _
                        & "in Höhe von: " & " " _
                        & CDbl(lbl_Summe.Text).ToString("C") & " " _
                        & " " _
                        & "zur Erstattung auf mein obiges Konto.", pr.Font10, pr.FColor, PX, PY + 5)

            'erst die Anzahl der Belege, dann der gesamtbetrag, dann Belegliste

            PY = 95
            .DrawString("Aufstellung der angefallenen Kosten je Person:", pr.Font10, pr.FColor, PX, PY)
            pr.LineH(PX, PY + 5, 190, e)		 ' Funktion zum Zeichnen einer Linie
            ' The headings are aligned with spaces inside the string, so they match the row
            ' columns only in this font. The rows use PX for the name, PX+55 for the kind, PX+121
            ' for Nr, PX+137 for the date and a right edge at PX+180 for the amount.
            .DrawString("Name                                              Kostenart                                                      Beleg      Rechnungs-", pr.Font10B, pr.FColor, PX, PY + 6)
            .DrawString("Geburtsdatum                                                                                                      Nr            datum                          €", pr.Font10B, pr.FColor, PX, PY + 10)
            pr.LineH(PX, PY + 15, 190, e)		 ' Funktion zum Zeichnen einer Linie


            'Einzelpositionen aller zu erstattenden Belege
            PY = 111

            ' The applicant block is printed only when there are applicant positions. Its name and
            ' birth date share PY and PY+4 with its first two positions.
            If listPosAntragsteller.Count > 0 Then
                .DrawString(VN_Vorname + " " + VN_Name, pr.Font10, pr.FColor, PX, PY)
                .DrawString(Kundendaten.Antragesteller_dtGeburt.ToShortDateString, pr.Font10, pr.FColor, PX, PY + 4)

                For x = 0 To listPosAntragsteller.Count - 1

                    ' Counts the applicant positions printed; from the 17th one on,
                    ' flag_FormularFehler is set, which is the same flag the form printout checks.
                    PosAntragsteller_gedruckt += 1
                    If PosAntragsteller_gedruckt > 16 Then flag_FormularFehler = True

                    .DrawString(BelegNr.ToString(), pr.Font10, pr.FColor, PX + 121, PY)
                    BelegNr += 1

                    ' DS is the shared record index. It must be set before
                    ' Einzel_Einstellung_Person_laden(DS) runs and before Rechnungen(DS) is read.
                    DS = CInt(listPosAntragsteller.Item(x))

                    With Rechnungen(DS)
                        ' ΣΣΣ  Setzung der einzelzeile Werte ΣΣΣ  
                        'Daten zu der Position
                        ClassProgs.Einzel_Einstellung_Person_laden(DS)

                        e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font9, pr.FColor, PX + 137, PY)
                        e.Graphics.DrawString(funcLeistungsart_Versicherung_als_Wort(DS), pr.Font9, pr.FColor, PX + 55, PY)
                        pr.Right(.dblReSumme.ToString("C"), PX + 180, PY, pr.Font9, e)

                        'Zeilenabstand nach unten
                        dblGesamtSumme += .dblReSumme
                        ' Each position takes 4 units. Three applicant positions starting at PY =
                        ' 111 land at 111, 115 and 119, with the subtotal at 123 and its rule at
                        ' 128.
                        PY += 4
                    End With
                Next
                .DrawString("Zwischensumme:", pr.Font9B, pr.FColor, PX + 127, PY)
                pr.Right(dblGesamtSumme.ToString("C"), PX + 180, PY, pr.Font9B, e)
                pr.LineH(PX, PY + 5, 190, e)		 ' Funktion zum Zeichnen einer Linie
            End If
            ' Reset outside the If, so the spouse subtotal starts from 0 even when the applicant
            ' block was skipped.
            dblGesamtSumme = 0.0

            If listPosEhegatte.Count > 0 Then
                ' The 6-unit step clears the rule drawn at PY+5 under the previous subtotal; after
                ' the example above, the spouse header starts at 129. If the applicant block was
                ' skipped, it starts at 117.
                PY += 6

                .DrawString(Kundendaten.Ehegatte_Vorname + " " + Kundendaten.Ehegatte_Name, pr.Font10, pr.FColor, PX, PY)
                .DrawString(Kundendaten.Ehegatte_dtGeburt.ToShortDateString, pr.Font10, pr.FColor, PX, PY + 4)

                For x = 0 To listPosEhegatte.Count - 1

                    PosEhegatte_gedruckt += 1
                    If PosEhegatte_gedruckt > 16 Then flag_FormularFehler = True

                    .DrawString(BelegNr.ToString(), pr.Font10, pr.FColor, PX + 121, PY)
                    BelegNr += 1

                    DS = CInt(listPosEhegatte.Item(x))

                    With Rechnungen(DS)
                        ' ΣΣΣ  Setzung der einzelzeile Werte ΣΣΣ  
                        'Daten zu der Position
                        ClassProgs.Einzel_Einstellung_Person_laden(DS)

                        ' Spouse and child rows use Font8 for the date and Font10 for kind and
                        ' amount, while applicant rows use Font9 throughout.
                        e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font8, pr.FColor, PX + 137, PY)
                        e.Graphics.DrawString(funcLeistungsart_Versicherung_als_Wort(DS), pr.Font10, pr.FColor, PX + 55, PY)
                        pr.Right(.dblReSumme.ToString("C"), PX + 180, PY, pr.Font10, e)

                        'Zeilenabstand nach unten
                        dblGesamtSumme += .dblReSumme
                        PY += 4
                    End With
                Next
                .DrawString("Zwischensumme:", pr.Font9B, pr.FColor, PX + 127, PY)
                pr.Right(dblGesamtSumme.ToString("C"), PX + 180, PY, pr.Font9B, e)
                pr.LineH(PX, PY + 5, 190, e)		 ' Funktion zum Zeichnen einer Linie
            End If

            If listPosKinder.Count > 0 Then
                ' Starting at 0 means the first child met always opens a header. A new header
                ' appears only when the child number rises, so the list must be grouped by
                ' ascending child number; a lower number after a higher one is printed under the
                ' previous child's header and subtotal.
                Dim letztes_Kind As Integer = 0
                PY += 6
                dblGesamtSumme = 0.0

                For x = 0 To listPosKinder.Count - 1

                    DS = CInt(listPosKinder.Item(x))
                    ' lfdNrKind is read right after this call for the current DS, so the call has
                    ' to come before the comparison below.
                    ClassProgs.Einzel_Einstellung_Person_laden(DS)

                    If lfdNrKind > letztes_Kind Then	' neues Kind
                        letztes_Kind = lfdNrKind
                        ' Emits the previous child's subtotal before the next header. The first
                        ' child has no earlier sum.
                        If x > 0 Then
                            .DrawString("Zwischensumme:", pr.Font9B, pr.FColor, PX + 127, PY)
                            pr.Right(dblGesamtSumme.ToString("C"), PX + 180, PY, pr.Font9B, e)
                            pr.LineH(PX, PY + 5, 190, e)		 ' Funktion zum Zeichnen einer Linie
                            dblGesamtSumme = 0.0
                        End If

                        ' Only child numbers 1 to 6 get a name header; any other number still
                        ' closes the previous subtotal but prints no name. Cases 2 to 6 add
                        ' another 6 units, so if child 1 has no positions, the first header sits
                        ' 12 units below the spouse rule instead of 6.
                        Select Case lfdNrKind
                            Case 1

                                .DrawString(Kundendaten.Kind1_Vorname + " " + Kundendaten.Kind1_Nachname, pr.Font10, pr.FColor, PX, PY)
                                .DrawString(Kundendaten.Kind1_dtGeburt.ToShortDateString, pr.Font10, pr.FColor, PX, PY + 4)
                            Case 2
                                PY += 6

                                .DrawString(Kundendaten.Kind2_Vorname + " " + Kundendaten.Kind2_Nachname, pr.Font10, pr.FColor, PX, PY)
                                .DrawString(Kundendaten.Kind2_dtGeburt.ToShortDateString, pr.Font10, pr.FColor, PX, PY + 4)
                            Case 3
                                PY += 6

                                .DrawString(Kundendaten.Kind3_Vorname + " " + Kundendaten.Kind3_Nachname, pr.Font10, pr.FColor, PX, PY)
                                .DrawString(Kundendaten.Kind3_dtGeburt.ToShortDateString, pr.Font10, pr.FColor, PX, PY + 4)
                            Case 4
                                PY += 6

                                .DrawString(Kundendaten.Kind4_Vorname + " " + Kundendaten.Kind4_Nachname, pr.Font10, pr.FColor, PX, PY)
                                .DrawString(Kundendaten.Kind4_dtGeburt.ToShortDateString, pr.Font10, pr.FColor, PX, PY + 4)
                            Case 5
                                PY += 6

                                .DrawString(Kundendaten.Kind5_Vorname + " " + Kundendaten.Kind5_Nachname, pr.Font10, pr.FColor, PX, PY)
                                .DrawString(Kundendaten.Kind5_dtGeburt.ToShortDateString, pr.Font10, pr.FColor, PX, PY + 4)
                            Case 6
                                PY += 6

                                .DrawString(Kundendaten.Kind6_Vorname + " " + Kundendaten.Kind6_Nachname, pr.Font10, pr.FColor, PX, PY)
                                .DrawString(Kundendaten.Kind6_dtGeburt.ToShortDateString, pr.Font10, pr.FColor, PX, PY + 4)
                        End Select
                    End If

                    ' One counter covers all children together, not each child separately; from
                    ' the 17th child position on, flag_FormularFehler is set.
                    PosKinder_gedruckt += 1
                    If PosKinder_gedruckt > 16 Then flag_FormularFehler = True
                    ' The first position of a child shares its line with the child's name, as in
                    ' the other groups.
                    .DrawString(BelegNr.ToString(), pr.Font10, pr.FColor, PX + 121, PY)
                    BelegNr += 1

                    With Rechnungen(DS)
                        e.Graphics.DrawString(.dtReDatum.ToShortDateString, pr.Font8, pr.FColor, PX + 137, PY)
                        e.Graphics.DrawString(funcLeistungsart_Versicherung_als_Wort(DS), pr.Font10, pr.FColor, PX + 55, PY)
                        pr.Right(.dblReSumme.ToString("C"), PX + 180, PY, pr.Font10, e)

                        'Zeilenabstand nach unten
                        dblGesamtSumme += .dblReSumme
                        PY += 4
                    End With

                Next x

                ' Closes the last child's group. Unlike the applicant and spouse blocks, this
                ' subtotal is skipped when the sum is 0 or less.
                If dblGesamtSumme > 0 Then
                    .DrawString("Zwischensumme:", pr.Font9B, pr.FColor, PX + 127, PY)
                    pr.Right(dblGesamtSumme.ToString("C"), PX + 180, PY, pr.Font9B, e)
                    pr.LineH(PX, PY + 5, 190, e)		 ' Funktion zum Zeichnen einer Linie
                    dblGesamtSumme = 0.0
                End If

            End If

            'Fehlermeldung
            If PY > 250 Then
                ' Checked only after all rows are drawn, so the overflowing rows are already on
                ' the page. The handler then warns, ends the job with a single page and skips the
                ' totals and the signature area.
                Beep()
                MsgBox("Bitte löschen Sie Positionen für diesen Antrag." & lf2 & "Das Programm kann keine 2 Seiten drucken.", MsgBoxStyle.Critical, strPI)
                e.HasMorePages = False
                Exit Sub
            End If

            'Abschließende Summen
            PY += 7
            ' The grand total prints lbl_Summe.Text as shown in the form, not the sum of the
            ' printed subtotals.
            .DrawString("Gesamtsumme: ", pr.Font9B, pr.FColor, PX + 127, PY)
            pr.Right(lbl_Summe.Text, PX + 180, PY, pr.Font9B, e)
            ' Two rules 1 unit apart under the total form a double underline.
            pr.LineH(PX + 120, PY + 5, 70, e)		 ' Funktion zum Zeichnen einer Linie
            pr.LineH(PX + 120, PY + 6, 70, e)		 ' Funktion zum Zeichnen einer Linie

            'Ort, Datum und Unterschrifsfeld				   
            PY += 14
            ' Right-aligned so that place and date end at PX+65 (80), above the left signature
            ' line of length 90.
            pr.Right(VN_Ort + " / " + Date.Now.ToShortDateString, PX + 65, PY, pr.Font10B, e)
            pr.LineH(PX, PY + 5, 90, e)
            .DrawString("Ort / Datum", pr.Font9, pr.FColor, PX + 35, PY + 5)

            pr.LineH(PX + 100, PY + 5, 90, e)		 ' Funktion zum Zeichnen einer Linie
            .DrawString("Unterschrift", pr.Font9, pr.FColor, PX + 130, PY + 5)
        End With
        e.HasMorePages = False


    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------------------
    ' Barmenia Einreichungsformular drucken
    '----------------------------------------------------------------------------------------------------------------------------------------------	
    Private Sub Drucken_Barmenia_drucken(sender As Object, e As Drawing.Printing.PrintPageEventArgs)

        'Flag für Zeilenüberschreitung zurücksetzen
        flag_FormularFehler = False

        Druckhandler_löschen()
        ' PX 18 and PY 84 anchor the insured person's data fields on the form; the following lines
        ' step down in units of 9.
        PX = 18
        PY = 84

        With e.Graphics

            'Graphics Objekt übernehmen
            pr.Millimeter(e.Graphics)
            ' The scanned form is stretched to 210 × 295, starting 2 to the left of and 3 above
            ' the origin. All fixed field coordinates below are set against this placement, so
            ' changing the rectangle moves the form under every printed value.
            Dim rect5 As New Rectangle(-2, -3, 210, 295)
            ' Image.FromFile throws if the file under PfadFormulare is missing. The image is
            ' disposed right after drawing so the file is not kept locked between prints.
            Dim Bild_PKV As Image = Image.FromFile(ProgVariablen.PfadFormulare & "Antrag_Barmenia_4664.jpg")
            .DrawImage(Bild_PKV, rect5)
            Bild_PKV.Dispose()

            ' Drawn after the background image so that it lies on top of the form.
            ClassProgs.DemoDruck(e, False, False)

            'Postleitzahl und Straße füllen
            .DrawString(strVersicherungsnummer, pr.Font12B, pr.FColor, 127, 50)
            .DrawString(VN_Vorname + " " + VN_Name, pr.Font10B, pr.FColor, PX, PY)
            .DrawString(VN_Weg, pr.Font10B, pr.FColor, PX, PY + 9)
            .DrawString(VN_Ort, pr.Font10B, pr.FColor, PX + 5, PY + 18)

            .DrawString(VN_Telefon, pr.Font10B, pr.FColor, PX, PY + 27)
            .DrawString(VN_Telefon_Dienststelle, pr.Font10B, pr.FColor, PX + 39, PY + 27)
            .DrawString(VN_EMail, pr.Font10B, pr.FColor, PX + 39, PY + 36)

            'Einreichungsmittlungen der Eingabefelder Für alle DS gleich zu behandeln
            If tb_Einreichung_Barmenia_Mitteilung.Text <> "" Then

                ' A non-empty message text ticks the box at PX+93/PY+25 (111/109) and prints the
                ' text over a white strip that blanks part of the printed form.
                .DrawString("X", pr.Font10B, pr.FColor, PX + 93, PY + 25)

                .FillRectangle(Brushes.White, PX + 90, PY + 38, 100, 2) 'Abstand von oben
                Dim Str_Einreichungsmittlung As String = tb_Einreichung_Barmenia_Mitteilung.Text
                .DrawString(Str_Einreichungsmittlung, pr.Font10B, pr.FColor, PX + 94, PY + 34)

            End If

            'Bankverbindung
            PX = 46
            PY = 229

            ' Four white strips of 15 by 3 at y = 229 blank parts of the form's printed bank
            ' section. They start at x 46 and step by 22.7; a fifth strip follows 7 units lower at
            ' x 108.
            For i = 1 To 4

                .FillRectangle(Brushes.White, PX, PY, 15, 3) 'Abstand von oben
                PX = PX + 22.7

            Next

            .FillRectangle(Brushes.White, 108, PY + 7, 22, 3) 'Abstand von oben

            'Person 1-4


            'erste Zeile für Personen ist grundsätzlich die unterste (ohne Fülllinie)
            pxstart = 61

            'MaxPersonen sind die höchste Personenzahl in der ausgewählten Rechnungsliste
            For person = 1 To maxPers
                'Startpunkt festlegen

                'Setup für Person x
                'strVorname, strName, listPosX, PosX_gedruckt aufbereiten lassen
                px1 = pxstart
                ' All four category columns of a person start in that person's column, and each
                ' one moves right on its own when its band overflows.
                px2 = pxstart
                px3 = pxstart
                px4 = pxstart

                ' The per-person routine receives strName(person) and prints strVorname, so this
                ' person's patient data are loaded first.
                Call Patientendaten_holen_für_PKV_Formular(person)
                ' pxstart already includes any extra columns the routine used for overflow, so the
                ' 22 added afterwards puts the next person to the right of the last used column.
                ' For example, a person with 8 ambulant amounts moves pxstart from 61 to 83 inside
                ' the routine, and the next person starts at 105.
                Formular_Barmenia_drucken(e, strName(person))

                ' Checked after every person. On overflow, printing stops at once, so later
                ' persons and the place/date line are not drawn.
                If flag_FormularFehler = True Then
                    Antrag_überladen()
                    e.HasMorePages = False
                    Exit Sub
                End If

                'Spaltenverschiebung bei einer neuen Person um 22 
                pxstart += 22
            Next

            'Ort und Datum
            .DrawString(Kundendaten.Antragsteller_PLZ + " " + Kundendaten.Antragsteller_Ort + " den, " + dtp_Formular.Value.ToShortDateString, pr.Font10, pr.FColor, 32, 270)

        End With
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Fills one person's amounts into the form. It matches grid rows by patient name, sorts each
    ''' amount into one of four bands by kind of service, moves a band one column right when it is
    ''' full, and finally prints the person's sum and the overall sum. It reads and advances the
    ''' shared pxstart and px1 to px4, and sets flag_FormularFehler when columns run past x 140.
    ''' </summary>
    Private Sub Formular_Barmenia_drucken(ByVal e As Drawing.Printing.PrintPageEventArgs, ByVal Patient As String)
        'Hier werden folgende Leistungsarten unterschieden (Zusammenfassung):
        'R - Ambulante Leistungen: 		1x Pro Seite anfügen Px1- Zeile0
        'stat. Behandlung: 				1x mnt. Pro Seite anfügen Px2 - Zeile2
        'Zahrneriche Leistungen			1x mnt. Pro Seite anfügen Px3 - Zeile3
        'Heil- und Hilfsmittel 			1x mnt. Pro Seite anfügen Px4 - Zeile4


        'Durchlaufen der Einträge für eine Person und prüfen
        If pxstart > 140 Then flag_FormularFehler = True
        Dim i As Integer
        ' Each counter counts the entries in the current column of its band; the limits of 7, 4, 3
        ' and 1 below match the band heights.
        Dim Arztspalte1 As Byte = 0	 'Ambulante Leistungen
        Dim Arztspalte2 As Byte = 0	 'Stationäre Behandlung
        Dim Arztspalte3 As Byte = 0	 'Zahnärztliche Leistungen
        Dim Arztspalte4 As Byte = 0	 'Heil- und Hilfsmittel
        Dim Gesamtsumme As Double = 0.0

        Dim dblEinreichungSumme As Double

        Dim Leistungsart As String = ""
        ' Each entry steps 5 units. The ambulant band holds 7 entries from 152 to 182, and an 8th
        ' would reach 187, where the inpatient band starts. Likewise 187 + 4 × 5 = 207 and 207 + 3
        ' × 5 = 222, and the single remedy entry at 222 ends above the sum line at 228.
        Dim Zeile1 As Single = 152
        Dim Zeile2 As Single = 187
        Dim Zeile3 As Single = 207
        Dim Zeile4 As Single = 222


        'Demodruck
        Call ClassProgs.DemoDruck(e, True, False)

        ' Refers to the same grid as DaGr_Einreichungen; only its row count is read through this
        ' name.
        Dim KM_GRid As DataGridView
        KM_GRid = DaGr_Einreichungen

        'Name direkt über das Datagrid drucken
        pr.Center(strVorname, pxstart - 12, 138, pr.Font8, e)

        'Bei den Rechnungspositionen in der Liste nach Namen für den aktuellen Patient suchen
        If pxstart > 150 Then flag_FormularFehler = True
        ' Every grid row is scanned once per person. Column 4 must hold the patient name exactly
        ' as passed in, column 5 the kind of service and column 7 the amount.
        For i = 0 To KM_GRid.Rows.Count - 1
            ' Wenn aktuelle Zeile Patient ist & Flag vom aufrufenden Formular gesetzt? Datensatzbelege und Aufruferneuter Druck check?
            If DaGr_Einreichungen.Item(4, i).Value.ToString = Patient Then

                Leistungsart = DaGr_Einreichungen.Item(5, i).Value.ToString

                ' Contains is case-sensitive and tested in this order. A kind containing "A" or
                ' "R" goes to the ambulant band even if it also contains "stat" or "Z", and
                ' anything matching none of the tests goes to the fourth band.
                If Leistungsart.Contains("A") Or Leistungsart.Contains("R") Then
                    Spalte1:
                    'Ambulante Leistungen und eine Spalte auf die 1. Zeile
                    dblEinreichungSumme += CDbl(DaGr_Einreichungen.Item(7, i).Value)
                    ' When the column is full, ">>>>>" at y 228 marks the continuation and the
                    ' band restarts at its top one column (22) to the right. pxstart moves as
                    ' well, so the name is repeated over the new column and the person's sum lands
                    ' in the last column used.
                    If Arztspalte1 = 7 Then
                        e.Graphics.DrawString(">>>>>", pr.Font10B, pr.FColor, px1 - 12, 228)
                        px1 += 22
                        Zeile1 = 152
                        Arztspalte1 = 0
                        pxstart += 22
                        If pxstart > 140 Then flag_FormularFehler = True
                        'Name direkt über das Datagrid drucken
                        pr.Center(strVorname, pxstart - 12, 138, pr.Font8, e)

                    End If
                    ' Right-aligned so the amount ends at the band's current column x.
                    pr.Right((ClassProgs.func_ohneEZeichenundTausender(DaGr_Einreichungen.Item(7, i).Value.ToString)), px1, Zeile1, pr.Font10, e)
                    Arztspalte1 += 1
                    Zeile1 += 5

                ElseIf Leistungsart.Contains("stat") Then
                    Spalte2:
                    'stat. Behandlung und eine Spalte auf die 2. Zeile
                    If Arztspalte2 = 4 Then
                        e.Graphics.DrawString(">>>>>", pr.Font10B, pr.FColor, px2 - 12, 228)
                        px2 += 22
                        Zeile2 = 187
                        Arztspalte2 = 0
                        pxstart += 22
                        If pxstart > 140 Then flag_FormularFehler = True
                        'Name direkt über das Datagrid drucken
                        pr.Center(strVorname, pxstart - 12, 138, pr.Font8, e)

                    End If
                    pr.Right((ClassProgs.func_ohneEZeichenundTausender(DaGr_Einreichungen.Item(7, i).Value.ToString)), px2, Zeile2, pr.Font10, e)
                    dblEinreichungSumme += CDbl(DaGr_Einreichungen.Item(7, i).Value)
                    Arztspalte2 += 1
                    Zeile2 += 5

                ElseIf Leistungsart.Contains("Z") Then
                    Spalte3:
                    'ZahnarztLeistung und eine Spalte auf die 3. Zeile
                    If Arztspalte3 = 3 Then
                        e.Graphics.DrawString(">>>>>", pr.Font10B, pr.FColor, px3 - 12, 228)
                        px3 += 22
                        Zeile3 = 207
                        Arztspalte3 = 0
                        pxstart += 22
                        If pxstart > 140 Then flag_FormularFehler = True
                        'Name direkt über das Datagrid drucken
                        pr.Center(strVorname, pxstart - 12, 138, pr.Font8, e)

                    End If
                    pr.Right((ClassProgs.func_ohneEZeichenundTausender(DaGr_Einreichungen.Item(7, i).Value.ToString)), px3, Zeile3, pr.Font10, e)
                    dblEinreichungSumme += CDbl(DaGr_Einreichungen.Item(7, i).Value)
                    Arztspalte3 += 1
                    Zeile3 += 5

                Else							 'Heil- und Hilfsmittel und eine Spalte auf die 4. Zeile
                    ' With a limit of 1, every remedy entry after the first opens a new column.
                    If Arztspalte4 = 1 Then
                        e.Graphics.DrawString(">>>>>", pr.Font10B, pr.FColor, px4 - 12, 228)
                        px4 += 22
                        Zeile4 = 222
                        Arztspalte4 = 0
                        pxstart += 22
                        If pxstart > 140 Then flag_FormularFehler = True
                        'Name direkt über das Datagrid drucken
                        pr.Center(strVorname, pxstart - 12, 138, pr.Font8, e)

                    End If
                    pr.Right((ClassProgs.func_ohneEZeichenundTausender(DaGr_Einreichungen.Item(7, i).Value.ToString)), px4, Zeile4, pr.Font10, e)
                    dblEinreichungSumme += CDbl(DaGr_Einreichungen.Item(7, i).Value)
                    Arztspalte4 += 1
                    Zeile4 += 5

                End If
            End If
        Next

        'Einreichung Summe drucken für jede Person
        If dblEinreichungSumme > 0 Then
            pr.Right(ClassProgs.func_ohneEZeichenundTausender(dblEinreichungSumme.ToString("C")), pxstart, 228, pr.Font10, e)
            pr.Right(ClassProgs.func_ohneEZeichenundTausender(CDbl(lbl_Summe.Text).ToString("C")), 130, 236, pr.Font10, e)
        End If
        ' Set on each call from lbl_Summe, not from the amounts summed here.
        dblVers_GesamtSumme_Einreichungen = CDbl(lbl_Summe.Text)

        Return

    End Sub

End Class
