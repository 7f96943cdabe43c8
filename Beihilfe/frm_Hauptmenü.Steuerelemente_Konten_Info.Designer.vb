Partial Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents tb_Beitragskonto_KontoNr As System.Windows.Forms.TextBox
    Friend WithEvents tb_Beitragskonto_BLZ As System.Windows.Forms.TextBox
    Friend WithEvents tb_Beitragskonto_IBAN As System.Windows.Forms.TextBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents tb_Beitragskonto_BIC As System.Windows.Forms.TextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents tb_Beitragskonto_Bank As System.Windows.Forms.TextBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_Erstattungskonto_Inhaber As System.Windows.Forms.TextBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents tb_Erstattungskonto_KontoNr As System.Windows.Forms.TextBox
    Friend WithEvents tb_Erstattungskonto_BLZ As System.Windows.Forms.TextBox
    Friend WithEvents tb_Erstattungskonto_IBAN As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents tb_Erstattungskonto_BIC As System.Windows.Forms.TextBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents tb_Erstattungskonto_Bank As System.Windows.Forms.TextBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents btn_Beitrag_nach_Erstattung As System.Windows.Forms.Button
    Friend WithEvents btn_Erstattung_nach_Beitrag As System.Windows.Forms.Button
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents btn_Einstellungen As System.Windows.Forms.Button
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents cmd_Hilfe As System.Windows.Forms.Button
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripStatusNutzer As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel
    Friend WithEvents tb_Antragsteller_PK_Behörde As System.Windows.Forms.TextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents grp_Info As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Sicherungspfad As System.Windows.Forms.Label
    Friend WithEvents lbl_User As System.Windows.Forms.Label
    Friend WithEvents lbl_Programmpfad As System.Windows.Forms.Label
    Friend WithEvents lbl_OS As System.Windows.Forms.Label
End Class
