' Declares the controls the Windows Forms designer places on this form, along with the form-level
' state that the rest of the partial class shares. Every control field is Friend WithEvents, so
' handlers in the class can attach to it with Handles clauses, and assigning a new control to the
' field moves those handlers with it. The Dim fields are private to the form and keep their values
' across events for as long as the form instance lives. They start as False, zero or Nothing. Only
' one field is Public, so code elsewhere in the assembly can set it on a form instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dtp_bezahlt_am As DateTimePicker
    Friend WithEvents chk_Beihilfe_nicht_erstattungsfähig As CheckBox
    Friend WithEvents chk_Vers_nicht_erstattungsfähig As CheckBox
    Friend WithEvents grp_Beihilfe As GroupBox
    Friend WithEvents tb_ID_Beihilfe As TextBox
    Friend WithEvents Label78 As Label
    Friend WithEvents tb_von_anderer_Seite_erstattet As TextBox
    Friend WithEvents Label54 As Label
    Friend WithEvents lbl_Beihilfe_Festbetrag_Abzug As Label
    Friend WithEvents btn_Summe_Erst_Beihilfe_setzen As Button
    Friend WithEvents btn_Pos_Beihilfe_löschen As Button
    Friend WithEvents tb_von_Beihilfe_erstattet As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents lbl_bei_Beihilfe_beantragt As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents grp_Versicherung As GroupBox
    Friend WithEvents tb_ID_Vers As TextBox
    Friend WithEvents Label109 As Label
    Friend WithEvents btn_Summe_Erst_Vers_setzen As Button
    Friend WithEvents btn_Pos_Vers_löschen As Button
    Friend WithEvents tb_von_Vers_erstattet As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents lbl_bei_Vers_beantragt As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents btn_Hilfe_Einzelrechnung As Button
    Friend WithEvents grp_Leistungsart_Versicherung As GroupBox
    Friend WithEvents lbl_Leistungsart_Vers As Label
    Friend WithEvents lst_Leistungsart_Vers As ListBox
    Friend WithEvents dtp_fällig_am As DateTimePicker
    Friend WithEvents Label28 As Label
    Friend WithEvents lbl_fällig8 As Label
    Friend WithEvents lbl_fällig14 As Label
    Friend WithEvents lbl_fällig28 As Label
    Friend WithEvents lbl_Scanverknüpfung As Label
    Friend WithEvents btn_Scanverknüpfung As Button
    Friend WithEvents Label34 As Label
    Friend WithEvents lbl_Dokument_löschen As Label
    Friend WithEvents chk_Berlin_Pflege_Rechnungen As CheckBox
    Friend WithEvents chk_bezahlt As CheckBox
    Friend WithEvents chk_fällig_am As CheckBox
    Friend WithEvents btn_zur_Verwaltung As Button
    Friend WithEvents chk_im_Archiv As CheckBox
    Friend WithEvents LinkLabel_PBeak As LinkLabel
    Friend WithEvents btn_PBeak_Erstantrag As Button
    Friend WithEvents grp_Eintragungen_Formular_PBeak As GroupBox
    Friend WithEvents bnt_Antrag_PBeak As Button
    ''' <summary>
    ''' A PowerPacks LineShape cannot sit on the form directly, so this ShapeContainer hosts
    ''' LineShape1 and draws it.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LinkLabel_PBeak_PKV As LinkLabel
    ''' <summary>
    ''' All nine grid columns are plain text-box columns, so every cell is edited as text rather
    ''' than through a typed date or number editor.
    ''' </summary>
    Friend WithEvents xBeleg As DataGridViewTextBoxColumn
    Friend WithEvents xEinReDatum As DataGridViewTextBoxColumn
    Friend WithEvents xEinReNr As DataGridViewTextBoxColumn
    Friend WithEvents xEinReGeber As DataGridViewTextBoxColumn
    Friend WithEvents xEinPatient As DataGridViewTextBoxColumn
    Friend WithEvents xEinReArt As DataGridViewTextBoxColumn
    Friend WithEvents xEinBezahlt As DataGridViewTextBoxColumn
    Friend WithEvents xEinReSumme As DataGridViewTextBoxColumn
    Friend WithEvents xEinProzent As DataGridViewTextBoxColumn

    ''' <summary>
    ''' As Boolean applies to each name in a multi-name Dim, so all four flags start False.
    ''' </summary>
    Dim flag_neu, flag_Archiv_aktiv, flag_FormularFehler, flag_Vers_kein_Index As Boolean
    ''' <summary>
    ''' All six are Integer, including the two averages. Any Double stored in them is rounded to a
    ''' whole number, with halves going to the even neighbour, so 42.5 becomes 42 and 43.5 becomes
    ''' 44.
    ''' </summary>
    Dim Zeile, zwds, Durchschnitt_Prozent_Beihilfe, Anzahl_Beihilfe_eingereicht, Durchschnitt_Prozent_Vers, Anzahl_Vers_eingereicht As Integer
    ''' <summary>
    ''' Double keeps these totals in binary floating point, so a cent value such as 0.10 is held
    ''' only approximately, and sums built from many amounts can differ from exact decimal results
    ''' in the last places.
    ''' </summary>
    Dim Summe_Rechnungen, Summe_Beihilfe_erstattet, Summe_Vers_erstattet, Summe_differenz, Summe_Übertrag As Double
    ''' <summary>
    ''' As Byte, this selector holds only 0 to 255; storing a larger or negative value raises an
    ''' OverflowException.
    ''' </summary>
    Dim Auswahl_Datum_setzen As Byte
    Dim RechnungsTypBeihilfe As String
    Dim flag_Einreichungen_Beihilfe As Boolean
    ''' <summary>
    ''' Byte again, limited to 0 to 255, which is enough for a small set of numeric codes.
    ''' </summary>
    Dim byVersicherung As Byte
    Dim flag_Druckvorschau As Boolean
    Dim alle_zudruckende_Positionen, alle_Pos_gedruckt, allePosAntragsteller_gedruckt, allePosEhegatte_gedruckt, allePosKinder_gedruckt As Integer
    ''' <summary>
    ''' These per-person counters are Byte and overflow above 255, while the overall counters on the
    ''' line before are Integer.
    ''' </summary>
    Dim PosAntragsteller_gedruckt, PosEhegatte_gedruckt, PosKinder_gedruckt As Byte
    Dim BelegNr As Integer
    Dim Summe_Einreichungen_Gesamt, Summe_Einreichungen_Antragsteller, Summe_Einreichungen_Ehegatte, Summe_Einreichungen_Kinder As Double
    Dim dblSumme_erwartet As Double
    Dim Formularname As String
    Dim pxÜbertrag, pxstart, px1, px2, px3, px4, px5, px6, px7 As Single
    Dim p, maxPers As Integer
    Dim flag_zweite_Seite As Boolean
    Dim strVersicherung As String
    Dim strVersicherungWeg As String
    Dim strVersicherungort As String
    Dim strKontoBank_Beitrag As String
    Dim strKontoIBAN_Beitrag As String
    Dim strKontoBIC_Beitrag As String
    Dim strKontoInhaber_Beitrag As String
    Dim flag_Versicherung_mit_Formular As Boolean 'eine Versicherung, deren Rechnungen wie Beihilferechnungen behandelt werden, aber mit eigenem Formular. Bisher: Debeka, DKV und BKK
    ''' <summary>
    ''' This is the only Public field, so callers can set it on a form instance from outside. It
    ''' starts False until something assigns it.
    ''' </summary>
    Public flag_Beihilfe_SH_Zusammenstellung_kurz As Boolean
    Dim dbl_SH_ZwS1, dbl_SH_ZwS2, dbl_SH_ZwS3 As Double
    Dim Seite As Integer
    Dim flag_Erstattungsmodus As Boolean
    Dim Zeile_Dagr_Erstattung As Integer
    Dim strVorname, strGeboren, strAbsenderzeile As String
    Dim flag_Antrag_Pflege As Boolean
    Dim flag_Vordruck_Summenzusammenstellung As Boolean
    Dim Summe_Beihilfe_Selbstbehalt, Summe_Beihilfe_von_anderer_Seite As Double
    Dim flag_PBeak_Beihilfe_und_PKV As Boolean
    Dim flag_Scan_vorhanden As Boolean
    Dim flag_Summen_drucken As Boolean 'aktiv: Es werden die Summen in den Formularen ausgedruckt. Nicht aktiv: Es werden Antragssummen als Antragssummen aufgenommen und ausgedruckt.
    Dim flag_Tabelle_geordnet As Boolean
End Class
