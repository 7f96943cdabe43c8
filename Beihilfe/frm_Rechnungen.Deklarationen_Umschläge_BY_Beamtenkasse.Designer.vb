Partial Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    Friend WithEvents grp_Beihilfe_KV_Westfalen As System.Windows.Forms.GroupBox
    Friend WithEvents btn_KVW_Antrag_lang As System.Windows.Forms.Button
    Friend WithEvents btn_KVW_Kurzantrag As System.Windows.Forms.Button
    Friend WithEvents LinkLabel_KVW As System.Windows.Forms.LinkLabel
    Friend WithEvents btn_KVW_Antrag_Pflege As System.Windows.Forms.Button
    Friend WithEvents btn_KVW_Anlage_Kinder As System.Windows.Forms.Button
    Friend WithEvents btn_drucken_Umschläge As System.Windows.Forms.Button
    Friend WithEvents grp_Umschläge_drucken As System.Windows.Forms.GroupBox
    Friend WithEvents btn_drucken_C4 As System.Windows.Forms.Button
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents tb_Umschlag_PY As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents tb_Umschlag_PX As System.Windows.Forms.TextBox
    Friend WithEvents grp_Beihilfe_Bayerische_BK As System.Windows.Forms.GroupBox
    Friend WithEvents chk_Beihilfe_BY_BeamtenKK_Pflege_Rentenbeiträge As System.Windows.Forms.CheckBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents tb_Beihilfe_BY_Pflegeunterbrechung_vom As System.Windows.Forms.TextBox
    Friend WithEvents tb_Beihilfe_BY_Pflegeunterbrechung_bis As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents tb_Beihilfe_BY_Beamtenkasse_Monate_Pflege As System.Windows.Forms.TextBox
    Friend WithEvents chk_Beihilfe_BY_BeamtenKK_anteiliges_Pflegegeld As System.Windows.Forms.CheckBox
    Friend WithEvents tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Ort As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Weg As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents tb_Beihilfe_BY_Beamtenkasse_Pflegeperson As System.Windows.Forms.TextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents tb_Beihilfe_BY_Beamtenkasse_Verwandtverhältnis As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents tb_Beihilfe_BY_Beamtenkasse_Person As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents chk_Beihilfe_BY_BeamtenKK_Pflegeaufwendungen As System.Windows.Forms.CheckBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents btn_BayKK_Antrag_Pflege As System.Windows.Forms.Button
    Friend WithEvents LinkLabel_Beihilfe_BY_BKK As System.Windows.Forms.LinkLabel
    Friend WithEvents chk_Beihilfe_BY_BeamtenKK_ReisePKV As System.Windows.Forms.CheckBox
    Friend WithEvents tb_Beihilfe_BY_Beamtenkasse_Land As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents tb_Beihilfe_BY_Beamtenkasse_bis As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents btn_BayKK_Antrag As System.Windows.Forms.Button
End Class
