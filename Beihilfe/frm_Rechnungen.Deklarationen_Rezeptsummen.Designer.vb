Partial Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_Outlook As Button
    Friend WithEvents lbl_Beihilfefähig As Label
    Friend WithEvents lbl_Hilfe_Terminüberwachung As Label
    Friend WithEvents lbl_Versicherung_kein_Index As Label
    Friend WithEvents btn_neueRechnung As Button
    Friend WithEvents btn_Neueingabe_abbrechen As Button
    Friend WithEvents btn_Rechnungsauswahl_anzeigen As Button
    Friend WithEvents Label71 As Label
    Friend WithEvents tb_Re_Bemerkung As TextBox
    Friend WithEvents chk_markieren As CheckBox
    Friend WithEvents Label79 As Label
    Friend WithEvents tb_Re_PatNr As TextBox
    Friend WithEvents grp_Rezeptsummen As GroupBox
    Friend WithEvents chk_repZuzahlungbefreit12 As CheckBox
    Friend WithEvents chk_repZuzahlungbefreit11 As CheckBox
    Friend WithEvents chk_repZuzahlungbefreit10 As CheckBox
    Friend WithEvents chk_repZuzahlungbefreit9 As CheckBox
    Friend WithEvents chk_beihilfefähig12 As CheckBox
    Friend WithEvents chk_beihilfefähig11 As CheckBox
    Friend WithEvents chk_beihilfefähig10 As CheckBox
    Friend WithEvents chk_beihilfefähig9 As CheckBox
    Friend WithEvents tb_Rezept12 As TextBox
    Friend WithEvents tb_Rezept11 As TextBox
    Friend WithEvents tb_Rezept10 As TextBox
    Friend WithEvents tb_Rezept9 As TextBox
    Friend WithEvents lbl_Rezeptinformation_Anzeige As Label
    Friend WithEvents lbl_Rezeptinformation As Label
    Friend WithEvents chk_repZuzahlungbefreit8 As CheckBox
    Friend WithEvents chk_RepZuzahlungbefreit7 As CheckBox
    Friend WithEvents chk_RepZuzahlungbefreit6 As CheckBox
    Friend WithEvents chk_RepZuzahlungbefreit5 As CheckBox
    Friend WithEvents chk_RepZuzahlungbefreit4 As CheckBox
    Friend WithEvents chk_RepZuzahlungbefreit3 As CheckBox
    Friend WithEvents chk_RepZuzahlungbefreit2 As CheckBox
    Friend WithEvents chk_RepZuzahlungbefreit1 As CheckBox
    Friend WithEvents chk_beihilfefähig8 As CheckBox
End Class
