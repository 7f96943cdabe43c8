Partial Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    Friend WithEvents dtp_Antragsteller_Geburtstag As DateTimePicker
    Friend WithEvents dtp_Ehegatte_Geburtstag As DateTimePicker
    Friend WithEvents dtp_Kind1_Geburtstag As DateTimePicker
    Friend WithEvents dtp_Kind2_Geburtstag As DateTimePicker
    Friend WithEvents dtp_Kind3_Geburtstag As DateTimePicker
    Friend WithEvents dtp_Kind4_Geburtstag As DateTimePicker
    Friend WithEvents dtp_Kind5_Geburtstag As DateTimePicker
    Friend WithEvents tb_Antragsteller_Dienststelle_Hausruf As TextBox
    Friend WithEvents tb_Antragsteller_Dienststelle_BwWahl As TextBox
    Friend WithEvents Label84 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents tb_Beihilfe_Gehalt_von_Stelle As TextBox
    Friend WithEvents Label86 As Label
    Friend WithEvents rdb_Lebenspartner As RadioButton
    Friend WithEvents rdb_verheiratet As RadioButton
    Friend WithEvents rdb_Witwe As RadioButton
    Friend WithEvents lbl_Info_Lizenz As Label
    Friend WithEvents lbl_Art_Hilfe As Label
    Friend WithEvents grp_Links As GroupBox
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents tb_Kind1_Erstattung_Beihilfe As TextBox
    Friend WithEvents Label64 As Label
    Friend WithEvents tb_Kind2_Erstattung_Beihilfe As TextBox
    Friend WithEvents Label67 As Label
    Friend WithEvents tb_Kind3_Erstattung_Beihilfe As TextBox
    Friend WithEvents Label69 As Label
    Friend WithEvents tb_Kind4_Erstattung_Beihilfe As TextBox
    Friend WithEvents Label70 As Label
    Friend WithEvents tb_Kind5_Erstattung_Beihilfe As TextBox
    Friend WithEvents Label89 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents tb_Beihilfe_Kontoinhaber As TextBox
    Friend WithEvents Label90 As Label
    Friend WithEvents LinkLabel3 As LinkLabel
    Friend WithEvents btn_Kosten As Button
    Friend WithEvents btn_Update As Button
    Friend WithEvents Label91 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents tb_Beitragskonto_Kontoinhaber As TextBox

End Class
