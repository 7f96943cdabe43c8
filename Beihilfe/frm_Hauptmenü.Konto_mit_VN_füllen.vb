Partial Public Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bekommt eine Person eine eigene PKV (byPKVfür: 1 bis 6 = Kind, 7 = Ehegatte), werden ihre
    ''' noch leeren Beitrags- und Erstattungskonten mit den Konten des Versicherungsnehmers (VN,
    ''' Antragsteller) belegt und in die Kontofelder geschrieben. Weil die Werte in Kontodaten stehen,
    ''' zeigt auch die Anzeige der Versicherungsdaten dieser Person sie an.
    ''' </summary>
    Private Sub Konto_textfelder_mit_VN_füllen()
        ' The Case value picks whose eight Kontodaten fields are handed over: 1 to 6 for the
        ' children, 7 for the spouse. Any other value, including 0, matches no Case, so neither
        ' the stored fields nor the eight text boxes change.
        Select Case byPKVfür
            Case 1
                ' The fields are passed ByRef, so whatever Konto_mit_VN_füllen assigns to an empty
                ' parameter is written back into Kind1's own Kontodaten fields, not only shown.
                ' The first four are the contribution account and the last four the refund
                ' account, in the same order as the parameter list.
                Konto_mit_VN_füllen(Kontodaten.Kind1_BankBeitragskontoVers, Kontodaten.Kind1_IBANBeitragskontoVers, Kontodaten.Kind1_BICBeitragskontoVers, Kontodaten.Kind1_KontoinhaberBeitragskontoVers,
                                    Kontodaten.Kind1_BankErstattungVers, Kontodaten.Kind1_IBANErstattungVers, Kontodaten.Kind1_BICErstattungVers, Kontodaten.Kind1_KontoinhaberErstattungVers)
            Case 2
                Konto_mit_VN_füllen(Kontodaten.Kind2_BankBeitragskontoVers, Kontodaten.Kind2_IBANBeitragskontoVers, Kontodaten.Kind2_BICBeitragskontoVers, Kontodaten.Kind2_KontoinhaberBeitragskontoVers,
                                    Kontodaten.Kind2_BankErstattungVers, Kontodaten.Kind2_IBANErstattungVers, Kontodaten.Kind2_BICErstattungVers, Kontodaten.Kind2_KontoinhaberErstattungVers)
            Case 3
                Konto_mit_VN_füllen(Kontodaten.Kind3_BankBeitragskontoVers, Kontodaten.Kind3_IBANBeitragskontoVers, Kontodaten.Kind3_BICBeitragskontoVers, Kontodaten.Kind3_KontoinhaberBeitragskontoVers,
                                    Kontodaten.Kind3_BankErstattungVers, Kontodaten.Kind3_IBANErstattungVers, Kontodaten.Kind3_BICErstattungVers, Kontodaten.Kind3_KontoinhaberErstattungVers)
            Case 4
                Konto_mit_VN_füllen(Kontodaten.Kind4_BankBeitragskontoVers, Kontodaten.Kind4_IBANBeitragskontoVers, Kontodaten.Kind4_BICBeitragskontoVers, Kontodaten.Kind4_KontoinhaberBeitragskontoVers,
                                    Kontodaten.Kind4_BankErstattungVers, Kontodaten.Kind4_IBANErstattungVers, Kontodaten.Kind4_BICErstattungVers, Kontodaten.Kind4_KontoinhaberErstattungVers)
            Case 5
                Konto_mit_VN_füllen(Kontodaten.Kind5_BankBeitragskontoVers, Kontodaten.Kind5_IBANBeitragskontoVers, Kontodaten.Kind5_BICBeitragskontoVers, Kontodaten.Kind5_KontoinhaberBeitragskontoVers,
                                    Kontodaten.Kind5_BankErstattungVers, Kontodaten.Kind5_IBANErstattungVers, Kontodaten.Kind5_BICErstattungVers, Kontodaten.Kind5_KontoinhaberErstattungVers)
            Case 6
                Konto_mit_VN_füllen(Kontodaten.Kind6_BankBeitragskontoVers, Kontodaten.Kind6_IBANBeitragskontoVers, Kontodaten.Kind6_BICBeitragskontoVers, Kontodaten.Kind6_KontoinhaberBeitragskontoVers,
                                    Kontodaten.Kind6_BankErstattungVers, Kontodaten.Kind6_IBANErstattungVers, Kontodaten.Kind6_BICErstattungVers, Kontodaten.Kind6_KontoinhaberErstattungVers)
            Case 7
                ' Case 7 keeps the same eight-field order, using the Ehegatte_ fields.
                Konto_mit_VN_füllen(Kontodaten.Ehegatte_BankBeitragskontoVers, Kontodaten.Ehegatte_IBANBeitragskontoVers, Kontodaten.Ehegatte_BICBeitragskontoVers, Kontodaten.Ehegatte_KontoinhaberBeitragskontoVers,
                                    Kontodaten.Ehegatte_BankErstattungVers, Kontodaten.Ehegatte_IBANErstattungVers, Kontodaten.Ehegatte_BICErstattungVers, Kontodaten.Ehegatte_KontoinhaberErstattungVers)
        End Select
    End Sub

    ''' <summary>
    ''' Leere Felder der Person bekommen den Wert des VN; die Kontofelder zeigen danach die Werte
    ''' der Person.
    ''' </summary>
    Private Sub Konto_mit_VN_füllen(ByRef Bank As String, ByRef IBAN As String, ByRef BIC As String, ByRef Inhaber As String,
                                    ByRef Bank_Erstattung As String, ByRef IBAN_Erstattung As String, ByRef BIC_Erstattung As String, ByRef Inhaber_Erstattung As String)
        ' Each of the eight fields is tested on its own, so a person can keep their own IBAN and
        ' still take the policyholder's BIC. In Visual Basic a Nothing string also compares equal
        ' to "" and is filled as well. A field holding only a space counts as filled and is left
        ' alone.
        With Kontodaten
            ' Example: the child's Bank is empty and BankBeitragskontoVers holds "Bank A". Bank
            ' becomes "Bank A", and through ByRef so does Kind1_BankBeitragskontoVers. Had the
            ' child's Bank held "Bank B", it would have stayed "Bank B".
            If Bank = "" Then Bank = .BankBeitragskontoVers
            If IBAN = "" Then IBAN = .IBANBeitragskontoVers
            If BIC = "" Then BIC = .BICBeitragskontoVers
            If Inhaber = "" Then Inhaber = .KontoinhaberBeitragskontoVers
            If Bank_Erstattung = "" Then Bank_Erstattung = .BankErstattungVers
            If IBAN_Erstattung = "" Then IBAN_Erstattung = .IBANErstattungVers
            If BIC_Erstattung = "" Then BIC_Erstattung = .BICErstattungVers
            If Inhaber_Erstattung = "" Then Inhaber_Erstattung = .KontoinhaberErstattungVers
        End With
        ' The boxes are written only after the defaults are applied, so they show the merged
        ' values of the chosen person, never the raw, partly empty ones.
        tb_Beitragskonto_Bank.Text = Bank
        tb_Beitragskonto_IBAN.Text = IBAN
        tb_Beitragskonto_BIC.Text = BIC
        tb_Beitragskonto_Kontoinhaber.Text = Inhaber
        tb_Erstattungskonto_Bank.Text = Bank_Erstattung
        tb_Erstattungskonto_IBAN.Text = IBAN_Erstattung
        tb_Erstattungskonto_BIC.Text = BIC_Erstattung
        tb_Erstattungskonto_Inhaber.Text = Inhaber_Erstattung
    End Sub

End Class
