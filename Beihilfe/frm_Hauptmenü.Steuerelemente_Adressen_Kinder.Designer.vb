Partial Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    Friend WithEvents rdb_Kind1_eigene_PKV As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Kind2_eigene_PKV As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Kind3_eigene_PKV As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Kind4_eigene_PKV As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Kind5_eigene_PKV As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_VersDaten_Kind1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_VersDaten_Kind5 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_VersDaten_Kind4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_VersDaten_Kind3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_VersDaten_Kind2 As System.Windows.Forms.RadioButton
    Friend WithEvents grp_Adresse_Kind1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Adresse_Antragsteller_Kind1 As System.Windows.Forms.Button
    Friend WithEvents tb_Telefon_Kind1 As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents tb_Weg_Kind1 As System.Windows.Forms.TextBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents tb_Ort_Kind1 As System.Windows.Forms.TextBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents tb_PLZ_Kind1 As System.Windows.Forms.TextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents grp_Adresse_Kind2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Adresse_Antragsteller_Kind2 As System.Windows.Forms.Button
    Friend WithEvents tb_Telefon_Kind2 As System.Windows.Forms.TextBox
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents tb_Weg_Kind2 As System.Windows.Forms.TextBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents tb_Ort_Kind2 As System.Windows.Forms.TextBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents tb_PLZ_Kind2 As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents grp_Adresse_Kind3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Adresse_Antragsteller_Kind3 As System.Windows.Forms.Button
    Friend WithEvents tb_Telefon_Kind3 As System.Windows.Forms.TextBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents tb_Weg_Kind3 As System.Windows.Forms.TextBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents tb_Ort_Kind3 As System.Windows.Forms.TextBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents tb_PLZ_Kind3 As System.Windows.Forms.TextBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents grp_Adresse_Kind4 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Adresse_Antragsteller_Kind4 As System.Windows.Forms.Button
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label

End Class
