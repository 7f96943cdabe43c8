Partial Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl_Info As Label
    Friend WithEvents btn_EMail As Button
    Friend WithEvents lbl_Sicherungsverzeichnis As Label
    Friend WithEvents tb_Antragsteller_Erstattung_Vers As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents tb_Ehegatte_Erstattung_Vers As TextBox
    Friend WithEvents Label106 As Label
    Friend WithEvents tb_Kind1_Erstattung_Vers As TextBox
    Friend WithEvents Label107 As Label
    Friend WithEvents tb_Kind2_Erstattung_Vers As TextBox
    Friend WithEvents Label108 As Label
    Friend WithEvents tb_Kind3_Erstattung_Vers As TextBox
    Friend WithEvents Label109 As Label
    Friend WithEvents tb_Kind4_Erstattung_Vers As TextBox
    Friend WithEvents Label110 As Label
    Friend WithEvents tb_Kind5_Erstattung_Vers As TextBox
    Friend WithEvents Label111 As Label
    Friend WithEvents LinkLabel12 As LinkLabel
    Friend WithEvents LinkLabel13 As LinkLabel
    Friend WithEvents LinkLabel14 As LinkLabel
    Friend WithEvents LinkLabel15 As LinkLabel
    Friend WithEvents LinkLabel16 As LinkLabel
    Friend WithEvents lbl_Tabelle_drucken As Label
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents LinkLabel17 As LinkLabel
    Friend WithEvents LinkLabel18 As LinkLabel
    Friend WithEvents tb_Antragsteller_Dienststelle_Nr As TextBox
    Friend WithEvents Label112 As Label
    Friend WithEvents tb_Antragsteller_PK_Beihilfe As TextBox
    Friend WithEvents LinkLabel19 As LinkLabel
    Friend WithEvents LinkLabel20 As LinkLabel
    Friend WithEvents btn_Links_Beihilfe As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents LinkLabel21 As LinkLabel
    Friend WithEvents grp_Beihilfebereiche As GroupBox
    Friend WithEvents rdb_Beihilfebereich_RP_PPA As RadioButton
    Friend WithEvents rdb_Beihilfebereich_KVK As RadioButton
    Friend WithEvents rdb_Beihilfebereich_RVK As RadioButton
    Friend WithEvents rdb_Beihilfebereich_RP As RadioButton
    Friend WithEvents rdb_Beihilfebereich_Bayern As RadioButton
    Friend WithEvents rdb_Beihilfebereich_RBK As RadioButton
    Friend WithEvents rdb_Beihilfebereich_BNA As RadioButton
End Class
