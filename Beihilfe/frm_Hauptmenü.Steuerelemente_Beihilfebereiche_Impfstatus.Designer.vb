Partial Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    Friend WithEvents rdb_Beihilfebereich_SA As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Beihilfebereich_MV As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Beihilfebereich_SH_VAK As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Beihilfebereich_BADV As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Beihilfebereich_Berlin As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Beihilfebereich_NRW As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Beihilfebereich_NS As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Beihilfebereich_HH As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Beihilfebereich_BW As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Beihilfebereich_ohne As System.Windows.Forms.RadioButton
    Friend WithEvents btn_Beihilfebereich_anzeigen As System.Windows.Forms.Button
    Friend WithEvents rdb_Beihilfebereich_Hessen As RadioButton
    Friend WithEvents btn_Hilfe_Beihilfebereich As Button
    Friend WithEvents lbl_Beihilfebereich As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents btn_Impfstatus_Antragsteller As Button
    Friend WithEvents btn_Impfstatus_Ehegatte As Button
    Friend WithEvents btn_Impfstatus_Kind1 As Button
    Friend WithEvents btn_Impfstatus_Kind2 As Button
    Friend WithEvents btn_Impfstatus_Kind3 As Button
    Friend WithEvents btn_Impfstatus_Kind4 As Button
    Friend WithEvents btn_Impfstatus_Kind5 As Button
    Friend WithEvents chk_Ehegatte_andere_Versicherung As CheckBox
    Friend WithEvents tb_Beihilfe_Selbstbehalt As TextBox
    Friend WithEvents LinkLabel22 As LinkLabel
    Friend WithEvents rdb_VersDaten_Ehegatte As RadioButton
    Friend WithEvents rdb_VersDaten_VN As RadioButton
    Friend WithEvents lbl_Hilfe_PKV As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents rdb_Beihilfebereich_PBeaK As RadioButton
    Friend WithEvents LinkLabel23 As LinkLabel
    Friend WithEvents LinkLabel24 As LinkLabel
    Friend WithEvents rdb_Beihilfebereich_SH As RadioButton
    Friend WithEvents rdb_Beihilfebereich_Zoll As RadioButton
    Friend WithEvents chk_SH_Konto_nicht_Gehaltskonto As CheckBox
    Friend WithEvents tb_Beihilfe_Festbetrag_Abzug As TextBox
End Class
