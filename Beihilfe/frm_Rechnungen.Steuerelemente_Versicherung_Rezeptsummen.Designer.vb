Partial Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Rechnungen))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tb_von_Beihilfe_erstattet.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_von_Beihilfe_erstattet.Location = New System.Drawing.Point(184, 74)
        Me.tb_von_Beihilfe_erstattet.Name = "tb_von_Beihilfe_erstattet"
        Me.tb_von_Beihilfe_erstattet.Size = New System.Drawing.Size(80, 22)
        Me.tb_von_Beihilfe_erstattet.TabIndex = 84
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 77)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(168, 16)
        Me.Label13.TabIndex = 83
        Me.Label13.Text = "von der Beihilfe erstattet:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_bei_Beihilfe_beantragt
        '
        Me.lbl_bei_Beihilfe_beantragt.BackColor = System.Drawing.Color.White
        Me.lbl_bei_Beihilfe_beantragt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_bei_Beihilfe_beantragt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bei_Beihilfe_beantragt.Location = New System.Drawing.Point(174, 15)
        Me.lbl_bei_Beihilfe_beantragt.Name = "lbl_bei_Beihilfe_beantragt"
        Me.lbl_bei_Beihilfe_beantragt.Size = New System.Drawing.Size(92, 21)
        Me.lbl_bei_Beihilfe_beantragt.TabIndex = 82
        Me.lbl_bei_Beihilfe_beantragt.Text = "ZZ"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(1, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(175, 16)
        Me.Label12.TabIndex = 81
        Me.Label12.Text = "bei der Beihilfe beantragt:"
        '
        'grp_Versicherung
        '
        Me.grp_Versicherung.Controls.Add(Me.tb_ID_Vers)
        Me.grp_Versicherung.Controls.Add(Me.Label109)
        Me.grp_Versicherung.Controls.Add(Me.btn_Summe_Erst_Vers_setzen)
        Me.grp_Versicherung.Controls.Add(Me.btn_Pos_Vers_löschen)
        Me.grp_Versicherung.Controls.Add(Me.tb_von_Vers_erstattet)
        Me.grp_Versicherung.Controls.Add(Me.Label15)
        Me.grp_Versicherung.Controls.Add(Me.lbl_bei_Vers_beantragt)
        Me.grp_Versicherung.Controls.Add(Me.Label14)
        Me.grp_Versicherung.Location = New System.Drawing.Point(3, 477)
        Me.grp_Versicherung.Name = "grp_Versicherung"
        Me.grp_Versicherung.Size = New System.Drawing.Size(503, 119)
        Me.grp_Versicherung.TabIndex = 82
        Me.grp_Versicherung.TabStop = False
        '
        'tb_ID_Vers
        '
        Me.tb_ID_Vers.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_ID_Vers.Location = New System.Drawing.Point(188, 45)
        Me.tb_ID_Vers.Name = "tb_ID_Vers"
        Me.tb_ID_Vers.Size = New System.Drawing.Size(80, 22)
        Me.tb_ID_Vers.TabIndex = 93
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(10, 45)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(172, 16)
        Me.Label109.TabIndex = 92
        Me.Label109.Text = "ID Nr bei App-Einreichung"
        '
        'btn_Summe_Erst_Vers_setzen
        '
        Me.btn_Summe_Erst_Vers_setzen.BackColor = System.Drawing.Color.PaleGreen
        Me.btn_Summe_Erst_Vers_setzen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Summe_Erst_Vers_setzen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Summe_Erst_Vers_setzen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Summe_Erst_Vers_setzen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Summe_Erst_Vers_setzen.Location = New System.Drawing.Point(290, 61)
        Me.btn_Summe_Erst_Vers_setzen.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_Summe_Erst_Vers_setzen.Name = "btn_Summe_Erst_Vers_setzen"
        Me.btn_Summe_Erst_Vers_setzen.Size = New System.Drawing.Size(206, 42)
        Me.btn_Summe_Erst_Vers_setzen.TabIndex = 85
        Me.btn_Summe_Erst_Vers_setzen.Text = "Vers setzen"
        Me.btn_Summe_Erst_Vers_setzen.UseVisualStyleBackColor = False
        '
        'btn_Pos_Vers_löschen
        '
        Me.btn_Pos_Vers_löschen.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Pos_Vers_löschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Pos_Vers_löschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Pos_Vers_löschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Pos_Vers_löschen.Image = My.Resources.Resources.löschen48
        Me.btn_Pos_Vers_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Pos_Vers_löschen.Location = New System.Drawing.Point(290, 14)
        Me.btn_Pos_Vers_löschen.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_Pos_Vers_löschen.Name = "btn_Pos_Vers_löschen"
        Me.btn_Pos_Vers_löschen.Size = New System.Drawing.Size(205, 39)
        Me.btn_Pos_Vers_löschen.TabIndex = 84
        Me.btn_Pos_Vers_löschen.Text = "Vers. beantragt löschen"
        Me.btn_Pos_Vers_löschen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Pos_Vers_löschen.UseVisualStyleBackColor = False
        '
        'tb_von_Vers_erstattet
        '
        Me.tb_von_Vers_erstattet.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_von_Vers_erstattet.Location = New System.Drawing.Point(188, 83)
        Me.tb_von_Vers_erstattet.Name = "tb_von_Vers_erstattet"
        Me.tb_von_Vers_erstattet.Size = New System.Drawing.Size(80, 22)
        Me.tb_von_Vers_erstattet.TabIndex = 83
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(17, 85)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 16)
        Me.Label15.TabIndex = 82
        Me.Label15.Text = "von der Vers. erstattet:"
        '
        'lbl_bei_Vers_beantragt
        '
        Me.lbl_bei_Vers_beantragt.BackColor = System.Drawing.Color.White
        Me.lbl_bei_Vers_beantragt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_bei_Vers_beantragt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bei_Vers_beantragt.Location = New System.Drawing.Point(166, 14)
        Me.lbl_bei_Vers_beantragt.Name = "lbl_bei_Vers_beantragt"
        Me.lbl_bei_Vers_beantragt.Size = New System.Drawing.Size(92, 21)
        Me.lbl_bei_Vers_beantragt.TabIndex = 81
        Me.lbl_bei_Vers_beantragt.Text = "ZZ"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(157, 16)
        Me.Label14.TabIndex = 80
        Me.Label14.Text = "bei der Vers. beantragt:"
        '
        'grp_Leistungsart_Versicherung
        '
        Me.grp_Leistungsart_Versicherung.Controls.Add(Me.lbl_Leistungsart_Vers)
        Me.grp_Leistungsart_Versicherung.Controls.Add(Me.lst_Leistungsart_Vers)
        Me.grp_Leistungsart_Versicherung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Leistungsart_Versicherung.Location = New System.Drawing.Point(642, 252)
        Me.grp_Leistungsart_Versicherung.Name = "grp_Leistungsart_Versicherung"
        Me.grp_Leistungsart_Versicherung.Size = New System.Drawing.Size(376, 191)
        Me.grp_Leistungsart_Versicherung.TabIndex = 112
        Me.grp_Leistungsart_Versicherung.TabStop = False
        Me.grp_Leistungsart_Versicherung.Text = "Leistungsart Versicherung"
        Me.grp_Leistungsart_Versicherung.Visible = False
        '
        'lbl_Leistungsart_Vers
        '
        Me.lbl_Leistungsart_Vers.BackColor = System.Drawing.Color.White
        Me.lbl_Leistungsart_Vers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Leistungsart_Vers.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Leistungsart_Vers.Location = New System.Drawing.Point(7, 19)
        Me.lbl_Leistungsart_Vers.Name = "lbl_Leistungsart_Vers"
        Me.lbl_Leistungsart_Vers.Size = New System.Drawing.Size(73, 21)
        Me.lbl_Leistungsart_Vers.TabIndex = 61
        Me.lbl_Leistungsart_Vers.Text = "ZZ"
        '
        'lst_Leistungsart_Vers
        '
        Me.lst_Leistungsart_Vers.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lst_Leistungsart_Vers.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst_Leistungsart_Vers.FormattingEnabled = True
        Me.lst_Leistungsart_Vers.ItemHeight = 16
        Me.lst_Leistungsart_Vers.Location = New System.Drawing.Point(7, 46)
        Me.lst_Leistungsart_Vers.Name = "lst_Leistungsart_Vers"
        Me.lst_Leistungsart_Vers.Size = New System.Drawing.Size(361, 164)
        Me.lst_Leistungsart_Vers.Sorted = True
        Me.lst_Leistungsart_Vers.TabIndex = 60
        '
        'dtp_fällig_am
        '
        Me.dtp_fällig_am.CausesValidation = False
        Me.dtp_fällig_am.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_fällig_am.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_fällig_am.Location = New System.Drawing.Point(25, 158)
        Me.dtp_fällig_am.Name = "dtp_fällig_am"
        Me.dtp_fällig_am.Size = New System.Drawing.Size(105, 21)
        Me.dtp_fällig_am.TabIndex = 114
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(140, 159)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(143, 16)
        Me.Label28.TabIndex = 119
        Me.Label28.Text = "in                     Tagen"
        '
        'lbl_fällig8
        '
        Me.lbl_fällig8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_fällig8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fällig8.Location = New System.Drawing.Point(156, 158)
        Me.lbl_fällig8.Name = "lbl_fällig8"
        Me.lbl_fällig8.Size = New System.Drawing.Size(24, 18)
        Me.lbl_fällig8.TabIndex = 115
        Me.lbl_fällig8.Text = "8"
        Me.lbl_fällig8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_fällig14
        '
        Me.lbl_fällig14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_fällig14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fällig14.Location = New System.Drawing.Point(182, 158)
        Me.lbl_fällig14.Name = "lbl_fällig14"
        Me.lbl_fällig14.Size = New System.Drawing.Size(24, 18)
        Me.lbl_fällig14.TabIndex = 116
        Me.lbl_fällig14.Text = "14"
        Me.lbl_fällig14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_fällig28
        '
        Me.lbl_fällig28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_fällig28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fällig28.Location = New System.Drawing.Point(206, 158)
        Me.lbl_fällig28.Name = "lbl_fällig28"
        Me.lbl_fällig28.Size = New System.Drawing.Size(24, 18)
        Me.lbl_fällig28.TabIndex = 117
        Me.lbl_fällig28.Text = "28"
        Me.lbl_fällig28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(356, 210)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(147, 16)
        Me.Label34.TabIndex = 124
        Me.Label34.Text = "gescanntes Dokument"
        '
        'chk_Berlin_Pflege_Rechnungen
        '
        Me.chk_Berlin_Pflege_Rechnungen.AutoSize = True
        Me.chk_Berlin_Pflege_Rechnungen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Berlin_Pflege_Rechnungen.Location = New System.Drawing.Point(637, 36)
        Me.chk_Berlin_Pflege_Rechnungen.Name = "chk_Berlin_Pflege_Rechnungen"
        Me.chk_Berlin_Pflege_Rechnungen.Size = New System.Drawing.Size(80, 18)
        Me.chk_Berlin_Pflege_Rechnungen.TabIndex = 130
        Me.chk_Berlin_Pflege_Rechnungen.TabStop = False
        Me.chk_Berlin_Pflege_Rechnungen.Text = "für Pflege"
        Me.chk_Berlin_Pflege_Rechnungen.UseVisualStyleBackColor = True
        '
        'chk_bezahlt
        '
        Me.chk_bezahlt.AutoSize = True
        Me.chk_bezahlt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_bezahlt.Location = New System.Drawing.Point(29, 185)
        Me.chk_bezahlt.Name = "chk_bezahlt"
        Me.chk_bezahlt.Size = New System.Drawing.Size(102, 20)
        Me.chk_bezahlt.TabIndex = 131
        Me.chk_bezahlt.TabStop = False
        Me.chk_bezahlt.Text = "bezahlt am:"
        Me.chk_bezahlt.UseVisualStyleBackColor = True
        '
        'chk_fällig_am
        '
        Me.chk_fällig_am.AutoSize = True
        Me.chk_fällig_am.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_fällig_am.Location = New System.Drawing.Point(23, 127)
        Me.chk_fällig_am.Name = "chk_fällig_am"
        Me.chk_fällig_am.Size = New System.Drawing.Size(133, 20)
        Me.chk_fällig_am.TabIndex = 132
        Me.chk_fällig_am.TabStop = False
        Me.chk_fällig_am.Text = "zu bezahlen am:"
        Me.chk_fällig_am.UseVisualStyleBackColor = True
        '
        'chk_im_Archiv
        '
        Me.chk_im_Archiv.AutoSize = True
        Me.chk_im_Archiv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_im_Archiv.Location = New System.Drawing.Point(9, 92)
        Me.chk_im_Archiv.Name = "chk_im_Archiv"
        Me.chk_im_Archiv.Size = New System.Drawing.Size(153, 18)
        Me.chk_im_Archiv.TabIndex = 135
        Me.chk_im_Archiv.TabStop = False
        Me.chk_im_Archiv.Text = "ins Archiv verschieben"
        Me.chk_im_Archiv.UseVisualStyleBackColor = True
        '
        'btn_Outlook
        '
        Me.btn_Outlook.BackColor = System.Drawing.Color.LightSalmon
        Me.btn_Outlook.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Outlook.Location = New System.Drawing.Point(156, 133)
        Me.btn_Outlook.Name = "btn_Outlook"
        Me.btn_Outlook.Size = New System.Drawing.Size(131, 22)
        Me.btn_Outlook.TabIndex = 136
        Me.btn_Outlook.Text = "in Outlook eintragen"
        Me.btn_Outlook.UseVisualStyleBackColor = False
        Me.btn_Outlook.Visible = False
        '
        'lbl_Beihilfefähig
        '
        Me.lbl_Beihilfefähig.AutoSize = True
        Me.lbl_Beihilfefähig.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Beihilfefähig.Location = New System.Drawing.Point(1163, 24)
        Me.lbl_Beihilfefähig.Name = "lbl_Beihilfefähig"
        Me.lbl_Beihilfefähig.Size = New System.Drawing.Size(84, 32)
        Me.lbl_Beihilfefähig.TabIndex = 137
        Me.lbl_Beihilfefähig.Text = "beihifefähig" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0000"
        Me.lbl_Beihilfefähig.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Versicherung_kein_Index
        '
        Me.lbl_Versicherung_kein_Index.AutoSize = True
        Me.lbl_Versicherung_kein_Index.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Versicherung_kein_Index.Location = New System.Drawing.Point(603, 591)
        Me.lbl_Versicherung_kein_Index.Name = "lbl_Versicherung_kein_Index"
        Me.lbl_Versicherung_kein_Index.Size = New System.Drawing.Size(211, 16)
        Me.lbl_Versicherung_kein_Index.TabIndex = 139
        Me.lbl_Versicherung_kein_Index.Text = "Versicherung keine Indexierung"
        Me.lbl_Versicherung_kein_Index.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(21, 605)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(81, 16)
        Me.Label71.TabIndex = 145
        Me.Label71.Text = "Bemerkung"
        '
        'tb_Re_Bemerkung
        '
        Me.tb_Re_Bemerkung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Re_Bemerkung.Location = New System.Drawing.Point(20, 624)
        Me.tb_Re_Bemerkung.Name = "tb_Re_Bemerkung"
        Me.tb_Re_Bemerkung.Size = New System.Drawing.Size(1300, 22)
        Me.tb_Re_Bemerkung.TabIndex = 144
        '
        'chk_markieren
        '
        Me.chk_markieren.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_markieren.Location = New System.Drawing.Point(179, 92)
        Me.chk_markieren.Name = "chk_markieren"
        Me.chk_markieren.Size = New System.Drawing.Size(104, 19)
        Me.chk_markieren.TabIndex = 146
        Me.chk_markieren.Text = "markieren"
        Me.chk_markieren.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(431, 60)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(122, 16)
        Me.Label79.TabIndex = 151
        Me.Label79.Text = "Patientennummer"
        '
        'tb_Re_PatNr
        '
        Me.tb_Re_PatNr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Re_PatNr.Location = New System.Drawing.Point(430, 79)
        Me.tb_Re_PatNr.Name = "tb_Re_PatNr"
        Me.tb_Re_PatNr.Size = New System.Drawing.Size(166, 22)
        Me.tb_Re_PatNr.TabIndex = 150
        Me.tb_Re_PatNr.TabStop = False
        '
        'grp_Rezeptsummen
        '
        Me.grp_Rezeptsummen.BackColor = System.Drawing.Color.White
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_repZuzahlungbefreit12)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_repZuzahlungbefreit11)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_repZuzahlungbefreit10)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_repZuzahlungbefreit9)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_beihilfefähig12)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_beihilfefähig11)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_beihilfefähig10)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_beihilfefähig9)
        Me.grp_Rezeptsummen.Controls.Add(Me.tb_Rezept12)
        Me.grp_Rezeptsummen.Controls.Add(Me.tb_Rezept11)
        Me.grp_Rezeptsummen.Controls.Add(Me.tb_Rezept10)
        Me.grp_Rezeptsummen.Controls.Add(Me.tb_Rezept9)
        Me.grp_Rezeptsummen.Controls.Add(Me.lbl_Rezeptinformation_Anzeige)
        Me.grp_Rezeptsummen.Controls.Add(Me.lbl_Rezeptinformation)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_repZuzahlungbefreit8)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_RepZuzahlungbefreit7)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_RepZuzahlungbefreit6)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_RepZuzahlungbefreit5)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_RepZuzahlungbefreit4)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_RepZuzahlungbefreit3)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_RepZuzahlungbefreit2)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_RepZuzahlungbefreit1)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_beihilfefähig8)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_beihilfefähig7)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_beihilfefähig6)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_beihilfefähig5)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_beihilfefähig4)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_beihilfefähig3)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_beihilfefähig2)
        Me.grp_Rezeptsummen.Controls.Add(Me.chk_beihilfefähig1)
        Me.grp_Rezeptsummen.Controls.Add(Me.tb_Rezept8)
        Me.grp_Rezeptsummen.Controls.Add(Me.tb_Rezept7)
        Me.grp_Rezeptsummen.Controls.Add(Me.tb_Rezept6)
        Me.grp_Rezeptsummen.Controls.Add(Me.tb_Rezept5)
        Me.grp_Rezeptsummen.Controls.Add(Me.tb_Rezept4)
        Me.grp_Rezeptsummen.Controls.Add(Me.tb_Rezept3)
        Me.grp_Rezeptsummen.Controls.Add(Me.tb_Rezept2)
        Me.grp_Rezeptsummen.Controls.Add(Me.tb_Rezept1)
        Me.grp_Rezeptsummen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Rezeptsummen.Location = New System.Drawing.Point(1056, 77)
        Me.grp_Rezeptsummen.Name = "grp_Rezeptsummen"
        Me.grp_Rezeptsummen.Size = New System.Drawing.Size(278, 489)
        Me.grp_Rezeptsummen.TabIndex = 60
        Me.grp_Rezeptsummen.TabStop = False
        Me.grp_Rezeptsummen.Text = "Einzelsummen Rezept"
        Me.grp_Rezeptsummen.Visible = False
        '
        'chk_repZuzahlungbefreit12
        '
        Me.chk_repZuzahlungbefreit12.AutoSize = True
        Me.chk_repZuzahlungbefreit12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_repZuzahlungbefreit12.Location = New System.Drawing.Point(91, 461)
        Me.chk_repZuzahlungbefreit12.Name = "chk_repZuzahlungbefreit12"
        Me.chk_repZuzahlungbefreit12.Size = New System.Drawing.Size(126, 18)
        Me.chk_repZuzahlungbefreit12.TabIndex = 123
        Me.chk_repZuzahlungbefreit12.TabStop = False
        Me.chk_repZuzahlungbefreit12.Text = "zuzahlungsbefreit"
        Me.chk_repZuzahlungbefreit12.UseVisualStyleBackColor = True
        '
        'chk_repZuzahlungbefreit11
        '
        Me.chk_repZuzahlungbefreit11.AutoSize = True
        Me.chk_repZuzahlungbefreit11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_repZuzahlungbefreit11.Location = New System.Drawing.Point(91, 424)
        Me.chk_repZuzahlungbefreit11.Name = "chk_repZuzahlungbefreit11"
        Me.chk_repZuzahlungbefreit11.Size = New System.Drawing.Size(126, 18)
        Me.chk_repZuzahlungbefreit11.TabIndex = 122
        Me.chk_repZuzahlungbefreit11.TabStop = False
        Me.chk_repZuzahlungbefreit11.Text = "zuzahlungsbefreit"
        Me.chk_repZuzahlungbefreit11.UseVisualStyleBackColor = True
        '
        'chk_repZuzahlungbefreit10
        '
        Me.chk_repZuzahlungbefreit10.AutoSize = True
        Me.chk_repZuzahlungbefreit10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_repZuzahlungbefreit10.Location = New System.Drawing.Point(91, 386)
        Me.chk_repZuzahlungbefreit10.Name = "chk_repZuzahlungbefreit10"
        Me.chk_repZuzahlungbefreit10.Size = New System.Drawing.Size(126, 18)
        Me.chk_repZuzahlungbefreit10.TabIndex = 121
        Me.chk_repZuzahlungbefreit10.TabStop = False
        Me.chk_repZuzahlungbefreit10.Text = "zuzahlungsbefreit"
        Me.chk_repZuzahlungbefreit10.UseVisualStyleBackColor = True
        '
        'chk_repZuzahlungbefreit9
        '
        Me.chk_repZuzahlungbefreit9.AutoSize = True
        Me.chk_repZuzahlungbefreit9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_repZuzahlungbefreit9.Location = New System.Drawing.Point(91, 346)
        Me.chk_repZuzahlungbefreit9.Name = "chk_repZuzahlungbefreit9"
        Me.chk_repZuzahlungbefreit9.Size = New System.Drawing.Size(126, 18)
        Me.chk_repZuzahlungbefreit9.TabIndex = 120
        Me.chk_repZuzahlungbefreit9.TabStop = False
        Me.chk_repZuzahlungbefreit9.Text = "zuzahlungsbefreit"
        Me.chk_repZuzahlungbefreit9.UseVisualStyleBackColor = True
        '
        'chk_beihilfefähig12
        '
        Me.chk_beihilfefähig12.AutoSize = True
        Me.chk_beihilfefähig12.Checked = True
        Me.chk_beihilfefähig12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_beihilfefähig12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_beihilfefähig12.Location = New System.Drawing.Point(91, 445)
        Me.chk_beihilfefähig12.Name = "chk_beihilfefähig12"
        Me.chk_beihilfefähig12.Size = New System.Drawing.Size(94, 18)
        Me.chk_beihilfefähig12.TabIndex = 119
        Me.chk_beihilfefähig12.TabStop = False
        Me.chk_beihilfefähig12.Text = "beihilfefähig"
        Me.chk_beihilfefähig12.UseVisualStyleBackColor = True
        '
        'chk_beihilfefähig11
        '
        Me.chk_beihilfefähig11.AutoSize = True
        Me.chk_beihilfefähig11.Checked = True
        Me.chk_beihilfefähig11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_beihilfefähig11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_beihilfefähig11.Location = New System.Drawing.Point(91, 407)
        Me.chk_beihilfefähig11.Name = "chk_beihilfefähig11"
        Me.chk_beihilfefähig11.Size = New System.Drawing.Size(94, 18)
        Me.chk_beihilfefähig11.TabIndex = 118
        Me.chk_beihilfefähig11.TabStop = False
        Me.chk_beihilfefähig11.Text = "beihilfefähig"
        Me.chk_beihilfefähig11.UseVisualStyleBackColor = True
        '
        'chk_beihilfefähig10
        '
        Me.chk_beihilfefähig10.AutoSize = True
        Me.chk_beihilfefähig10.Checked = True
        Me.chk_beihilfefähig10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_beihilfefähig10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_beihilfefähig10.Location = New System.Drawing.Point(91, 368)
        Me.chk_beihilfefähig10.Name = "chk_beihilfefähig10"
        Me.chk_beihilfefähig10.Size = New System.Drawing.Size(94, 18)
        Me.chk_beihilfefähig10.TabIndex = 117
        Me.chk_beihilfefähig10.TabStop = False
        Me.chk_beihilfefähig10.Text = "beihilfefähig"
        Me.chk_beihilfefähig10.UseVisualStyleBackColor = True
        '
        'chk_beihilfefähig9
        '
        Me.chk_beihilfefähig9.AutoSize = True
        Me.chk_beihilfefähig9.Checked = True
        Me.chk_beihilfefähig9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_beihilfefähig9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_beihilfefähig9.Location = New System.Drawing.Point(91, 329)
        Me.chk_beihilfefähig9.Name = "chk_beihilfefähig9"
        Me.chk_beihilfefähig9.Size = New System.Drawing.Size(94, 18)
        Me.chk_beihilfefähig9.TabIndex = 116
        Me.chk_beihilfefähig9.TabStop = False
        Me.chk_beihilfefähig9.Text = "beihilfefähig"
        Me.chk_beihilfefähig9.UseVisualStyleBackColor = True
        '
        'tb_Rezept12
        '
        Me.tb_Rezept12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Rezept12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Rezept12.Location = New System.Drawing.Point(6, 448)
        Me.tb_Rezept12.Name = "tb_Rezept12"
        Me.tb_Rezept12.Size = New System.Drawing.Size(80, 22)
        Me.tb_Rezept12.TabIndex = 115
        Me.tb_Rezept12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Rezept11
        '
        Me.tb_Rezept11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Rezept11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Rezept11.Location = New System.Drawing.Point(5, 410)
        Me.tb_Rezept11.Name = "tb_Rezept11"
        Me.tb_Rezept11.Size = New System.Drawing.Size(80, 22)
        Me.tb_Rezept11.TabIndex = 114
        Me.tb_Rezept11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Rezept10
        '
        Me.tb_Rezept10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Rezept10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Rezept10.Location = New System.Drawing.Point(5, 370)
        Me.tb_Rezept10.Name = "tb_Rezept10"
        Me.tb_Rezept10.Size = New System.Drawing.Size(80, 22)
        Me.tb_Rezept10.TabIndex = 113
        Me.tb_Rezept10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Rezept9
        '
        Me.tb_Rezept9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Rezept9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Rezept9.Location = New System.Drawing.Point(5, 332)
        Me.tb_Rezept9.Name = "tb_Rezept9"
        Me.tb_Rezept9.Size = New System.Drawing.Size(80, 22)
        Me.tb_Rezept9.TabIndex = 112
        Me.tb_Rezept9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_Rezeptinformation_Anzeige
        '
        Me.lbl_Rezeptinformation_Anzeige.BackColor = System.Drawing.Color.LightGray
        Me.lbl_Rezeptinformation_Anzeige.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rezeptinformation_Anzeige.Location = New System.Drawing.Point(6, 53)
        Me.lbl_Rezeptinformation_Anzeige.Name = "lbl_Rezeptinformation_Anzeige"
        Me.lbl_Rezeptinformation_Anzeige.Size = New System.Drawing.Size(117, 25)
        Me.lbl_Rezeptinformation_Anzeige.TabIndex = 111
        Me.lbl_Rezeptinformation_Anzeige.Text = resources.GetString("lbl_Rezeptinformation_Anzeige.Text")
        Me.lbl_Rezeptinformation_Anzeige.Visible = False
        '
        'lbl_Rezeptinformation
        '
        Me.lbl_Rezeptinformation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Rezeptinformation.Image = CType(resources.GetObject("lbl_Rezeptinformation.Image"), System.Drawing.Image)
        Me.lbl_Rezeptinformation.Location = New System.Drawing.Point(246, 15)
        Me.lbl_Rezeptinformation.Name = "lbl_Rezeptinformation"
        Me.lbl_Rezeptinformation.Size = New System.Drawing.Size(34, 34)
        Me.lbl_Rezeptinformation.TabIndex = 110
        '
        'chk_repZuzahlungbefreit8
        '
        Me.chk_repZuzahlungbefreit8.AutoSize = True
        Me.chk_repZuzahlungbefreit8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_repZuzahlungbefreit8.Location = New System.Drawing.Point(91, 307)
        Me.chk_repZuzahlungbefreit8.Name = "chk_repZuzahlungbefreit8"
        Me.chk_repZuzahlungbefreit8.Size = New System.Drawing.Size(126, 18)
        Me.chk_repZuzahlungbefreit8.TabIndex = 93
        Me.chk_repZuzahlungbefreit8.TabStop = False
        Me.chk_repZuzahlungbefreit8.Text = "zuzahlungsbefreit"
        Me.chk_repZuzahlungbefreit8.UseVisualStyleBackColor = True
        '
        'chk_RepZuzahlungbefreit7
        '
        Me.chk_RepZuzahlungbefreit7.AutoSize = True
        Me.chk_RepZuzahlungbefreit7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_RepZuzahlungbefreit7.Location = New System.Drawing.Point(91, 270)
        Me.chk_RepZuzahlungbefreit7.Name = "chk_RepZuzahlungbefreit7"
        Me.chk_RepZuzahlungbefreit7.Size = New System.Drawing.Size(126, 18)
        Me.chk_RepZuzahlungbefreit7.TabIndex = 92
        Me.chk_RepZuzahlungbefreit7.TabStop = False
        Me.chk_RepZuzahlungbefreit7.Text = "zuzahlungsbefreit"
        Me.chk_RepZuzahlungbefreit7.UseVisualStyleBackColor = True
        '
        'chk_RepZuzahlungbefreit6
        '
        Me.chk_RepZuzahlungbefreit6.AutoSize = True
        Me.chk_RepZuzahlungbefreit6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_RepZuzahlungbefreit6.Location = New System.Drawing.Point(91, 232)
        Me.chk_RepZuzahlungbefreit6.Name = "chk_RepZuzahlungbefreit6"
        Me.chk_RepZuzahlungbefreit6.Size = New System.Drawing.Size(126, 18)
        Me.chk_RepZuzahlungbefreit6.TabIndex = 91
        Me.chk_RepZuzahlungbefreit6.TabStop = False
        Me.chk_RepZuzahlungbefreit6.Text = "zuzahlungsbefreit"
        Me.chk_RepZuzahlungbefreit6.UseVisualStyleBackColor = True
        '
        'chk_RepZuzahlungbefreit5
        '
        Me.chk_RepZuzahlungbefreit5.AutoSize = True
        Me.chk_RepZuzahlungbefreit5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_RepZuzahlungbefreit5.Location = New System.Drawing.Point(91, 192)
        Me.chk_RepZuzahlungbefreit5.Name = "chk_RepZuzahlungbefreit5"
        Me.chk_RepZuzahlungbefreit5.Size = New System.Drawing.Size(126, 18)
        Me.chk_RepZuzahlungbefreit5.TabIndex = 90
        Me.chk_RepZuzahlungbefreit5.TabStop = False
        Me.chk_RepZuzahlungbefreit5.Text = "zuzahlungsbefreit"
        Me.chk_RepZuzahlungbefreit5.UseVisualStyleBackColor = True
        '
        'chk_RepZuzahlungbefreit4
        '
        Me.chk_RepZuzahlungbefreit4.AutoSize = True
        Me.chk_RepZuzahlungbefreit4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_RepZuzahlungbefreit4.Location = New System.Drawing.Point(92, 152)
        Me.chk_RepZuzahlungbefreit4.Name = "chk_RepZuzahlungbefreit4"
        Me.chk_RepZuzahlungbefreit4.Size = New System.Drawing.Size(126, 18)
        Me.chk_RepZuzahlungbefreit4.TabIndex = 89
        Me.chk_RepZuzahlungbefreit4.TabStop = False
        Me.chk_RepZuzahlungbefreit4.Text = "zuzahlungsbefreit"
        Me.chk_RepZuzahlungbefreit4.UseVisualStyleBackColor = True
        '
        'chk_RepZuzahlungbefreit3
        '
        Me.chk_RepZuzahlungbefreit3.AutoSize = True
        Me.chk_RepZuzahlungbefreit3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_RepZuzahlungbefreit3.Location = New System.Drawing.Point(92, 113)
        Me.chk_RepZuzahlungbefreit3.Name = "chk_RepZuzahlungbefreit3"
        Me.chk_RepZuzahlungbefreit3.Size = New System.Drawing.Size(126, 18)
        Me.chk_RepZuzahlungbefreit3.TabIndex = 88
        Me.chk_RepZuzahlungbefreit3.TabStop = False
        Me.chk_RepZuzahlungbefreit3.Text = "zuzahlungsbefreit"
        Me.chk_RepZuzahlungbefreit3.UseVisualStyleBackColor = True
        '
        'chk_RepZuzahlungbefreit2
        '
        Me.chk_RepZuzahlungbefreit2.AutoSize = True
        Me.chk_RepZuzahlungbefreit2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_RepZuzahlungbefreit2.Location = New System.Drawing.Point(92, 72)
        Me.chk_RepZuzahlungbefreit2.Name = "chk_RepZuzahlungbefreit2"
        Me.chk_RepZuzahlungbefreit2.Size = New System.Drawing.Size(126, 18)
        Me.chk_RepZuzahlungbefreit2.TabIndex = 87
        Me.chk_RepZuzahlungbefreit2.TabStop = False
        Me.chk_RepZuzahlungbefreit2.Text = "zuzahlungsbefreit"
        Me.chk_RepZuzahlungbefreit2.UseVisualStyleBackColor = True
        '
        'chk_RepZuzahlungbefreit1
        '
        Me.chk_RepZuzahlungbefreit1.AutoSize = True
        Me.chk_RepZuzahlungbefreit1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_RepZuzahlungbefreit1.Location = New System.Drawing.Point(92, 34)
        Me.chk_RepZuzahlungbefreit1.Name = "chk_RepZuzahlungbefreit1"
        Me.chk_RepZuzahlungbefreit1.Size = New System.Drawing.Size(126, 18)
        Me.chk_RepZuzahlungbefreit1.TabIndex = 86
        Me.chk_RepZuzahlungbefreit1.TabStop = False
        Me.chk_RepZuzahlungbefreit1.Text = "zuzahlungsbefreit"
        Me.chk_RepZuzahlungbefreit1.UseVisualStyleBackColor = True
        '
        'chk_beihilfefähig8
        '
        Me.chk_beihilfefähig8.AutoSize = True
        Me.chk_beihilfefähig8.Checked = True
        Me.chk_beihilfefähig8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_beihilfefähig8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_beihilfefähig8.Location = New System.Drawing.Point(91, 291)
        Me.chk_beihilfefähig8.Name = "chk_beihilfefähig8"
        Me.chk_beihilfefähig8.Size = New System.Drawing.Size(94, 18)
        Me.chk_beihilfefähig8.TabIndex = 85
        Me.chk_beihilfefähig8.TabStop = False
        Me.chk_beihilfefähig8.Text = "beihilfefähig"
        Me.chk_beihilfefähig8.UseVisualStyleBackColor = True
        '
        'chk_beihilfefähig7
        '
        Me.chk_beihilfefähig7.AutoSize = True
        Me.chk_beihilfefähig7.Checked = True
        Me.chk_beihilfefähig7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_beihilfefähig7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_beihilfefähig7.Location = New System.Drawing.Point(91, 253)
        Me.chk_beihilfefähig7.Name = "chk_beihilfefähig7"
        Me.chk_beihilfefähig7.Size = New System.Drawing.Size(94, 18)
        Me.chk_beihilfefähig7.TabIndex = 84
        Me.chk_beihilfefähig7.TabStop = False
        Me.chk_beihilfefähig7.Text = "beihilfefähig"
        Me.chk_beihilfefähig7.UseVisualStyleBackColor = True
        '
        'chk_beihilfefähig6
        '
        Me.chk_beihilfefähig6.AutoSize = True
        Me.chk_beihilfefähig6.Checked = True
        Me.chk_beihilfefähig6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_beihilfefähig6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_beihilfefähig6.Location = New System.Drawing.Point(91, 214)
        Me.chk_beihilfefähig6.Name = "chk_beihilfefähig6"
        Me.chk_beihilfefähig6.Size = New System.Drawing.Size(94, 18)
        Me.chk_beihilfefähig6.TabIndex = 83
        Me.chk_beihilfefähig6.TabStop = False
        Me.chk_beihilfefähig6.Text = "beihilfefähig"
        Me.chk_beihilfefähig6.UseVisualStyleBackColor = True
        '
        'chk_beihilfefähig5
        '
        Me.chk_beihilfefähig5.AutoSize = True
        Me.chk_beihilfefähig5.Checked = True
        Me.chk_beihilfefähig5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_beihilfefähig5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_beihilfefähig5.Location = New System.Drawing.Point(91, 175)
        Me.chk_beihilfefähig5.Name = "chk_beihilfefähig5"
        Me.chk_beihilfefähig5.Size = New System.Drawing.Size(94, 18)
        Me.chk_beihilfefähig5.TabIndex = 82
        Me.chk_beihilfefähig5.TabStop = False
        Me.chk_beihilfefähig5.Text = "beihilfefähig"
        Me.chk_beihilfefähig5.UseVisualStyleBackColor = True
        '
        'chk_beihilfefähig4
        '
        Me.chk_beihilfefähig4.AutoSize = True
        Me.chk_beihilfefähig4.Checked = True
        Me.chk_beihilfefähig4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_beihilfefähig4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_beihilfefähig4.Location = New System.Drawing.Point(92, 135)
        Me.chk_beihilfefähig4.Name = "chk_beihilfefähig4"
        Me.chk_beihilfefähig4.Size = New System.Drawing.Size(94, 18)
        Me.chk_beihilfefähig4.TabIndex = 81
        Me.chk_beihilfefähig4.TabStop = False
        Me.chk_beihilfefähig4.Text = "beihilfefähig"
        Me.chk_beihilfefähig4.UseVisualStyleBackColor = True
        '
        'chk_beihilfefähig3
        '
        Me.chk_beihilfefähig3.AutoSize = True
        Me.chk_beihilfefähig3.Checked = True
        Me.chk_beihilfefähig3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_beihilfefähig3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_beihilfefähig3.Location = New System.Drawing.Point(92, 98)
        Me.chk_beihilfefähig3.Name = "chk_beihilfefähig3"
        Me.chk_beihilfefähig3.Size = New System.Drawing.Size(94, 18)
        Me.chk_beihilfefähig3.TabIndex = 80
        Me.chk_beihilfefähig3.TabStop = False
        Me.chk_beihilfefähig3.Text = "beihilfefähig"
        Me.chk_beihilfefähig3.UseVisualStyleBackColor = True
        '
        'chk_beihilfefähig2
        '
        Me.chk_beihilfefähig2.AutoSize = True
        Me.chk_beihilfefähig2.Checked = True
        Me.chk_beihilfefähig2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_beihilfefähig2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_beihilfefähig2.Location = New System.Drawing.Point(92, 55)
        Me.chk_beihilfefähig2.Name = "chk_beihilfefähig2"
        Me.chk_beihilfefähig2.Size = New System.Drawing.Size(94, 18)
        Me.chk_beihilfefähig2.TabIndex = 79
        Me.chk_beihilfefähig2.TabStop = False
        Me.chk_beihilfefähig2.Text = "beihilfefähig"
        Me.chk_beihilfefähig2.UseVisualStyleBackColor = True
        '
        'chk_beihilfefähig1
        '
        Me.chk_beihilfefähig1.AutoSize = True
        Me.chk_beihilfefähig1.Checked = True
        Me.chk_beihilfefähig1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_beihilfefähig1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_beihilfefähig1.Location = New System.Drawing.Point(92, 17)
        Me.chk_beihilfefähig1.Name = "chk_beihilfefähig1"
        Me.chk_beihilfefähig1.Size = New System.Drawing.Size(94, 18)
        Me.chk_beihilfefähig1.TabIndex = 78
        Me.chk_beihilfefähig1.TabStop = False
        Me.chk_beihilfefähig1.Text = "beihilfefähig"
        Me.chk_beihilfefähig1.UseVisualStyleBackColor = True
        '
        'tb_Rezept8
        '
        Me.tb_Rezept8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Rezept8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Rezept8.Location = New System.Drawing.Point(5, 297)
        Me.tb_Rezept8.Name = "tb_Rezept8"
        Me.tb_Rezept8.Size = New System.Drawing.Size(80, 22)
        Me.tb_Rezept8.TabIndex = 77
        Me.tb_Rezept8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Rezept7
        '
        Me.tb_Rezept7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Rezept7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Rezept7.Location = New System.Drawing.Point(5, 257)
        Me.tb_Rezept7.Name = "tb_Rezept7"
        Me.tb_Rezept7.Size = New System.Drawing.Size(80, 22)
        Me.tb_Rezept7.TabIndex = 76
        Me.tb_Rezept7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Rezept6
        '
        Me.tb_Rezept6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Rezept6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Rezept6.Location = New System.Drawing.Point(5, 218)
        Me.tb_Rezept6.Name = "tb_Rezept6"
        Me.tb_Rezept6.Size = New System.Drawing.Size(80, 22)
        Me.tb_Rezept6.TabIndex = 75
        Me.tb_Rezept6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Rezept5
        '
        Me.tb_Rezept5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Rezept5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Rezept5.Location = New System.Drawing.Point(5, 179)
        Me.tb_Rezept5.Name = "tb_Rezept5"
        Me.tb_Rezept5.Size = New System.Drawing.Size(80, 22)
        Me.tb_Rezept5.TabIndex = 74
        Me.tb_Rezept5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Rezept4
        '
        Me.tb_Rezept4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Rezept4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Rezept4.Location = New System.Drawing.Point(6, 140)
        Me.tb_Rezept4.Name = "tb_Rezept4"
        Me.tb_Rezept4.Size = New System.Drawing.Size(80, 22)
        Me.tb_Rezept4.TabIndex = 73
        Me.tb_Rezept4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Rezept3
        '
        Me.tb_Rezept3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Rezept3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Rezept3.Location = New System.Drawing.Point(6, 100)
        Me.tb_Rezept3.Name = "tb_Rezept3"
        Me.tb_Rezept3.Size = New System.Drawing.Size(80, 22)
        Me.tb_Rezept3.TabIndex = 72
        Me.tb_Rezept3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Rezept2
        '
        Me.tb_Rezept2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Rezept2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Rezept2.Location = New System.Drawing.Point(6, 59)
        Me.tb_Rezept2.Name = "tb_Rezept2"
        Me.tb_Rezept2.Size = New System.Drawing.Size(80, 22)
        Me.tb_Rezept2.TabIndex = 71
        Me.tb_Rezept2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Rezept1
        '
        Me.tb_Rezept1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Rezept1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Rezept1.Location = New System.Drawing.Point(6, 21)
        Me.tb_Rezept1.Name = "tb_Rezept1"
        Me.tb_Rezept1.Size = New System.Drawing.Size(80, 22)
        Me.tb_Rezept1.TabIndex = 70
        Me.tb_Rezept1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dagr_Rechnungenauswahl
        '
        Me.dagr_Rechnungenauswahl.AllowUserToAddRows = False
        Me.dagr_Rechnungenauswahl.AllowUserToDeleteRows = False
        Me.dagr_Rechnungenauswahl.AllowUserToResizeColumns = False
        Me.dagr_Rechnungenauswahl.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dagr_Rechnungenauswahl.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dagr_Rechnungenauswahl.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dagr_Rechnungenauswahl.ColumnHeadersHeight = 41
        Me.dagr_Rechnungenauswahl.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dagr_Rechnungenauswahl.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn11, Me.xAntragVers, Me.xAntragBeihilfe})
        Me.dagr_Rechnungenauswahl.Location = New System.Drawing.Point(657, 477)
        Me.dagr_Rechnungenauswahl.MultiSelect = False
        Me.dagr_Rechnungenauswahl.Name = "dagr_Rechnungenauswahl"
        Me.dagr_Rechnungenauswahl.ReadOnly = True
        Me.dagr_Rechnungenauswahl.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dagr_Rechnungenauswahl.Size = New System.Drawing.Size(312, 78)
        Me.dagr_Rechnungenauswahl.TabIndex = 142
        Me.dagr_Rechnungenauswahl.TabStop = False
        Me.dagr_Rechnungenauswahl.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.HeaderText = "DS Nr."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn9.HeaderText = "Rechnungs- datum"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 75
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.Format = "C2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn15.HeaderText = "Summe"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 75
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn11.HeaderText = "Rechnungsgeber"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 167
        '
        'xAntragVers
        '
        Me.xAntragVers.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xAntragVers.DefaultCellStyle = DataGridViewCellStyle6
        Me.xAntragVers.HeaderText = "Antrag bei Vers."
        Me.xAntragVers.Name = "xAntragVers"
        Me.xAntragVers.ReadOnly = True
        Me.xAntragVers.Width = 154
        '
        'xAntragBeihilfe
        '
        Me.xAntragBeihilfe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xAntragBeihilfe.DefaultCellStyle = DataGridViewCellStyle7
        Me.xAntragBeihilfe.HeaderText = "Antrag bei Beihilfe"
        Me.xAntragBeihilfe.Name = "xAntragBeihilfe"
        Me.xAntragBeihilfe.ReadOnly = True
        Me.xAntragBeihilfe.Width = 150
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(306, 62)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(116, 16)
        Me.Label108.TabIndex = 154
        Me.Label108.Text = "Behandlungsjahr"
        '
        'tb_Behandlungsjahr
        '
        Me.tb_Behandlungsjahr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Behandlungsjahr.Location = New System.Drawing.Point(328, 81)
        Me.tb_Behandlungsjahr.Name = "tb_Behandlungsjahr"
        Me.tb_Behandlungsjahr.Size = New System.Drawing.Size(60, 22)
        Me.tb_Behandlungsjahr.TabIndex = 74
        Me.tb_Behandlungsjahr.TabStop = False
        '
        'grp_Rechnungen
        '
        Me.grp_Rechnungen.BackColor = System.Drawing.Color.Bisque
        Me.grp_Rechnungen.Controls.Add(Me.dagr_Rechnungenauswahl)
        Me.grp_Rechnungen.Controls.Add(Me.lbl_ReGeber_anzeigen)
        Me.grp_Rechnungen.Controls.Add(Me.btn_Google)
        Me.grp_Rechnungen.Controls.Add(Me.lbl_Beihilfebereich)
        Me.grp_Rechnungen.Controls.Add(Me.tb_Selbstbehalt)
        Me.grp_Rechnungen.Controls.Add(Me.Label2)
        Me.grp_Rechnungen.Controls.Add(Me.tb_Behandlungsjahr)
        Me.grp_Rechnungen.Controls.Add(Me.Label108)
        Me.grp_Rechnungen.Controls.Add(Me.grp_Rezeptsummen)
        Me.grp_Rechnungen.Controls.Add(Me.tb_Re_PatNr)
    End Sub

End Class
