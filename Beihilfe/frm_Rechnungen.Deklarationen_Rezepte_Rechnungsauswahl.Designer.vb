Partial Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    Friend WithEvents chk_beihilfefähig7 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_beihilfefähig6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_beihilfefähig5 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_beihilfefähig4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_beihilfefähig3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_beihilfefähig2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_beihilfefähig1 As System.Windows.Forms.CheckBox
    Friend WithEvents tb_Rezept8 As System.Windows.Forms.TextBox
    Friend WithEvents tb_Rezept7 As System.Windows.Forms.TextBox
    Friend WithEvents tb_Rezept6 As System.Windows.Forms.TextBox
    Friend WithEvents tb_Rezept5 As System.Windows.Forms.TextBox
    Friend WithEvents tb_Rezept4 As System.Windows.Forms.TextBox
    Friend WithEvents tb_Rezept3 As System.Windows.Forms.TextBox
    Friend WithEvents tb_Rezept2 As System.Windows.Forms.TextBox
    Friend WithEvents tb_Rezept1 As System.Windows.Forms.TextBox
    Friend WithEvents dagr_Rechnungenauswahl As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xAntragVers As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xAntragBeihilfe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents tb_Behandlungsjahr As System.Windows.Forms.TextBox
    Friend WithEvents grp_Rechnungen As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel_Zoll As LinkLabel
    Friend WithEvents lbl_Summen_nicht_ausfüllen As System.Windows.Forms.Label
    Friend WithEvents lbl_Summen_nur_drucken As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Beihilfe_von_anderer_Seite As System.Windows.Forms.Label
    Friend WithEvents tb_Selbstbehalt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grp_Eintragungen_Formular_Generali As Windows.Forms.GroupBox
    Friend WithEvents btn_Generali_Antrag As Windows.Forms.Button
    Friend WithEvents LinkLabel_PKV_Generali As LinkLabel
    Friend WithEvents btn_SH_VAK_Antrag_lang_Beamte As System.Windows.Forms.Button
    Friend WithEvents grp_Eintragungen_Formular_Continentale As Windows.Forms.GroupBox
    Friend WithEvents btn_Continentale_Anschreiben As System.Windows.Forms.Button
End Class
