Partial Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_Berlin_Antrag As Button
    Friend WithEvents grp_Beihilfe_Hamburg As GroupBox
    Friend WithEvents btn_Hamburg_Antrag As Button
    Friend WithEvents btn_Hamburg_Ergänzungsblatt As Button
    Friend WithEvents btn_Hamburg_Pflege_und_Hospiz As Button
    Friend WithEvents btn_Hamburg_Unfallbericht As Button
    Friend WithEvents btn_Hamburg_Vollmacht As Button
    Friend WithEvents grp_Beihilfe_BADV As GroupBox
    Friend WithEvents btn_BADV_Antrag As Button
    Friend WithEvents btn_BADV_Antragsteller As Button
    Friend WithEvents btn_BADV_Ehegatte As Button
    Friend WithEvents btn_BADV_Kind As Button
    Friend WithEvents btn_BADV_Pflege As Button
    Friend WithEvents btn_BADV_Vollmacht As Button
    Friend WithEvents btn_BADV_Unfall As Button
    Friend WithEvents btn_BADV_Abschlag As Button
    Friend WithEvents grp_Beihilfe_NS As GroupBox
    Friend WithEvents btn_NS_Vollmacht As Button
    Friend WithEvents btn_NS_Unfall As Button
    Friend WithEvents btn_NS_Abschlag As Button
    Friend WithEvents btn_NS_Eränzungsblatt As Button
    Friend WithEvents btn_NS_Antrag As Button
    Friend WithEvents btn_NS_Internet As Button
    Friend WithEvents btn_für_Archiv_auswählen As Button
    Friend WithEvents btn_Ins_Archiv_verschieben As Button
    Friend WithEvents grp_Beihilfe_MV As GroupBox
    Friend WithEvents btn_Beihilfeantrag_MV As Button
    Friend WithEvents btn_MV_Pflege As Button
    Friend WithEvents grp_Beihilfe_SA As GroupBox
    Friend WithEvents btn_SA_Antrag As Button
    Friend WithEvents grp_Beihilfe_BNA As GroupBox
    Friend WithEvents btn_BNA_Unfall As Button
    Friend WithEvents btn_BNA_Vollmacht As Button
    Friend WithEvents btn_BNA_Abschlag As Button
    Friend WithEvents btn_BNA_Kurzantrag As Button
    Friend WithEvents btn_BNA_Antrag As Button
    Friend WithEvents btn_BNA_Anträge_Internet As Button
    Friend WithEvents grp_Beihilfe_SH_VAK As GroupBox
    Friend WithEvents btn_SH_VAK_Internet As Button
    Friend WithEvents btn_SH_VAK_Antrag_beamte As Button
    Friend WithEvents grp_Beihilfe_Bw As GroupBox
    Friend WithEvents btn_Bw_Kurzantrag As Button
    Friend WithEvents grp_Beihilfe_RBK As GroupBox
    Friend WithEvents btn_RMK_Antrag As Button
End Class
