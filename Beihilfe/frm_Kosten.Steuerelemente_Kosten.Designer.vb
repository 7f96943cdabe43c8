Partial Class frm_Kosten
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_schließen As Button
    Friend WithEvents btn_NeuerDatensatz As Button
    Friend WithEvents cmd_Hilfe As Button
    Friend WithEvents DaGr_Kosten As DataGridView
    Friend WithEvents btn_Drucke As Button
    Friend WithEvents grp_Kosten As GroupBox
    Friend WithEvents btn_DatensatzLöschen As Button
    Friend WithEvents tb_Bemerkung As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btn_Kosten_speichern As Button
    Friend WithEvents btn_Kosten_schließen As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents tb_Summe As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents lbl_Gesamtsumme As Label
    Friend WithEvents chk_Steuerrelevant As CheckBox
    Friend WithEvents lbl_Summe_steuerrelevant As Label
    Friend WithEvents cbo_Patient As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents btn_Scanverknüpfung As Button
    Friend WithEvents lbl_Scanverknüpfung As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents lbl_Dokument_löschen As Label
    Friend WithEvents btn_Reset_Grid As Button
    Friend WithEvents lst_Kostengrund As ListBox
    Friend WithEvents tb_Kostengrund As TextBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents lbl_Kostengrund_löschen As Label
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents tb_Kostenart As TextBox
    Friend WithEvents lst_Kostenart As ListBox
    Friend WithEvents lbl_Kostenart_löschen As Label
    Friend WithEvents tb_BelegNr As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents cbo_Rechnungsgeber As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents lbl_Belegart As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents chk_alle_anzeigen As CheckBox
    Friend WithEvents btn_Eigenbeleg As Button
    Friend WithEvents LinkLabel1 As LinkLabel
End Class
