Partial Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    Friend WithEvents tb_Beihilfe_hohe_Aufwendungen As System.Windows.Forms.TextBox
    Friend WithEvents rdb_Beihilfebereich_KV_BW As System.Windows.Forms.RadioButton
    Friend WithEvents LinkLabel25 As System.Windows.Forms.LinkLabel
    Friend WithEvents grp_Kind1_PKV As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Kind1_PKV_Ehegatte As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Kind1_PKV_Antragsteller As System.Windows.Forms.RadioButton
    Friend WithEvents grp_Kind2_PKV As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Kind2_PKV_Ehegatte As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Kind2_PKV_Antragsteller As System.Windows.Forms.RadioButton
    Friend WithEvents grp_Kind3_PKV As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Kind3_PKV_Ehegatte As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Kind3_PKV_Antragsteller As System.Windows.Forms.RadioButton
    Friend WithEvents grp_Kind4_PKV As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Kind4_PKV_Ehegatte As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Kind4_PKV_Antragsteller As System.Windows.Forms.RadioButton
    Friend WithEvents grp_Kind5_PKV As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Kind5_PKV_Ehegatte As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Kind5_PKV_Antragsteller As System.Windows.Forms.RadioButton
    Friend WithEvents LinkLabel_PKV As System.Windows.Forms.LinkLabel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents rdb_Beihilfebereich_Brandenburg As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_INFO_KV1 As System.Windows.Forms.Label
    Friend WithEvents lbl_INFO_KV2 As System.Windows.Forms.Label
    Friend WithEvents lbl_INFO_KV3 As System.Windows.Forms.Label
    Friend WithEvents lbl_INFO_KV4 As System.Windows.Forms.Label
    Friend WithEvents lbl_INFO_KV5 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel26 As System.Windows.Forms.LinkLabel
    Friend WithEvents rdb_Beihilfebereich_TH As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Vers_offen As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents lbl_Beihilfe_offen As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents rdb_Beihilfebereich_DRV_Bund As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Beihilfebereich_BP As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Internet_ok As System.Windows.Forms.Label
    Friend WithEvents LinkLabel27 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel28 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel29 As System.Windows.Forms.LinkLabel
    Friend WithEvents rdb_Beihilfebereich_SL As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Beihilfebereich_MäKr As System.Windows.Forms.RadioButton
    Friend WithEvents LinkLabel30 As System.Windows.Forms.LinkLabel
End Class
