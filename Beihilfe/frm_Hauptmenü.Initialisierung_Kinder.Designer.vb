Partial Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Hauptmenü))
        Me.grp_Adresse_Kind2.Controls.Add(Me.Label115)
        Me.grp_Adresse_Kind2.Controls.Add(Me.tb_Weg_Kind2)
        Me.grp_Adresse_Kind2.Controls.Add(Me.Label116)
        Me.grp_Adresse_Kind2.Controls.Add(Me.tb_Ort_Kind2)
        Me.grp_Adresse_Kind2.Controls.Add(Me.Label117)
        Me.grp_Adresse_Kind2.Controls.Add(Me.tb_PLZ_Kind2)
        Me.grp_Adresse_Kind2.Controls.Add(Me.Label118)
        Me.grp_Adresse_Kind2.Location = New System.Drawing.Point(36, 147)
        Me.grp_Adresse_Kind2.Name = "grp_Adresse_Kind2"
        Me.grp_Adresse_Kind2.Size = New System.Drawing.Size(389, 206)
        Me.grp_Adresse_Kind2.TabIndex = 144
        Me.grp_Adresse_Kind2.TabStop = False
        Me.grp_Adresse_Kind2.Text = "Adresse bei eigener PKV"
        '
        'btn_Adresse_Antragsteller_Kind2
        '
        Me.btn_Adresse_Antragsteller_Kind2.BackColor = System.Drawing.Color.Silver
        Me.btn_Adresse_Antragsteller_Kind2.Location = New System.Drawing.Point(141, 124)
        Me.btn_Adresse_Antragsteller_Kind2.Name = "btn_Adresse_Antragsteller_Kind2"
        Me.btn_Adresse_Antragsteller_Kind2.Size = New System.Drawing.Size(158, 58)
        Me.btn_Adresse_Antragsteller_Kind2.TabIndex = 152
        Me.btn_Adresse_Antragsteller_Kind2.Text = "Adresse wie Antragsteller"
        Me.btn_Adresse_Antragsteller_Kind2.UseVisualStyleBackColor = False
        '
        'tb_Telefon_Kind2
        '
        Me.tb_Telefon_Kind2.Location = New System.Drawing.Point(140, 91)
        Me.tb_Telefon_Kind2.Name = "tb_Telefon_Kind2"
        Me.tb_Telefon_Kind2.Size = New System.Drawing.Size(208, 26)
        Me.tb_Telefon_Kind2.TabIndex = 151
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(72, 96)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(55, 16)
        Me.Label115.TabIndex = 150
        Me.Label115.Text = "Telefon"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Weg_Kind2
        '
        Me.tb_Weg_Kind2.Location = New System.Drawing.Point(140, 67)
        Me.tb_Weg_Kind2.Name = "tb_Weg_Kind2"
        Me.tb_Weg_Kind2.Size = New System.Drawing.Size(208, 26)
        Me.tb_Weg_Kind2.TabIndex = 149
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(78, 71)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(48, 16)
        Me.Label116.TabIndex = 148
        Me.Label116.Text = "Straße"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Ort_Kind2
        '
        Me.tb_Ort_Kind2.Location = New System.Drawing.Point(140, 46)
        Me.tb_Ort_Kind2.Name = "tb_Ort_Kind2"
        Me.tb_Ort_Kind2.Size = New System.Drawing.Size(208, 26)
        Me.tb_Ort_Kind2.TabIndex = 147
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(90, 51)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(27, 16)
        Me.Label117.TabIndex = 146
        Me.Label117.Text = "Ort"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_PLZ_Kind2
        '
        Me.tb_PLZ_Kind2.Location = New System.Drawing.Point(140, 25)
        Me.tb_PLZ_Kind2.MaxLength = 5
        Me.tb_PLZ_Kind2.Name = "tb_PLZ_Kind2"
        Me.tb_PLZ_Kind2.Size = New System.Drawing.Size(64, 26)
        Me.tb_PLZ_Kind2.TabIndex = 145
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(90, 30)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(32, 16)
        Me.Label118.TabIndex = 144
        Me.Label118.Text = "PLZ"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp_Kind2_PKV
        '
        Me.grp_Kind2_PKV.Controls.Add(Me.lbl_Vers_Kind2)
        Me.grp_Kind2_PKV.Controls.Add(Me.rdb_Kind2_eigene_PKV)
        Me.grp_Kind2_PKV.Controls.Add(Me.lbl_INFO_KV2)
        Me.grp_Kind2_PKV.Controls.Add(Me.rdb_Kind2_PKV_Ehegatte)
        Me.grp_Kind2_PKV.Controls.Add(Me.rdb_Kind2_PKV_Antragsteller)
        Me.grp_Kind2_PKV.Location = New System.Drawing.Point(473, 14)
        Me.grp_Kind2_PKV.Name = "grp_Kind2_PKV"
        Me.grp_Kind2_PKV.Size = New System.Drawing.Size(249, 197)
        Me.grp_Kind2_PKV.TabIndex = 126
        Me.grp_Kind2_PKV.TabStop = False
        Me.grp_Kind2_PKV.Text = "Welche Krankenversicherung?"
        '
        'lbl_Vers_Kind2
        '
        Me.lbl_Vers_Kind2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_Kind2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vers_Kind2.Location = New System.Drawing.Point(23, 123)
        Me.lbl_Vers_Kind2.Name = "lbl_Vers_Kind2"
        Me.lbl_Vers_Kind2.Size = New System.Drawing.Size(220, 24)
        Me.lbl_Vers_Kind2.TabIndex = 133
        Me.lbl_Vers_Kind2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdb_Kind2_eigene_PKV
        '
        Me.rdb_Kind2_eigene_PKV.AutoSize = True
        Me.rdb_Kind2_eigene_PKV.Location = New System.Drawing.Point(23, 98)
        Me.rdb_Kind2_eigene_PKV.Name = "rdb_Kind2_eigene_PKV"
        Me.rdb_Kind2_eigene_PKV.Size = New System.Drawing.Size(111, 22)
        Me.rdb_Kind2_eigene_PKV.TabIndex = 128
        Me.rdb_Kind2_eigene_PKV.Text = "eigene PKV"
        Me.rdb_Kind2_eigene_PKV.UseVisualStyleBackColor = True
        '
        'lbl_INFO_KV2
        '
        Me.lbl_INFO_KV2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_INFO_KV2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_INFO_KV2.Image = CType(resources.GetObject("lbl_INFO_KV2.Image"), System.Drawing.Image)
        Me.lbl_INFO_KV2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_INFO_KV2.Location = New System.Drawing.Point(23, 155)
        Me.lbl_INFO_KV2.Name = "lbl_INFO_KV2"
        Me.lbl_INFO_KV2.Size = New System.Drawing.Size(182, 34)
        Me.lbl_INFO_KV2.TabIndex = 127
        Me.lbl_INFO_KV2.Text = "unterschiedliche PKV"
        Me.lbl_INFO_KV2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdb_Kind2_PKV_Ehegatte
        '
        Me.rdb_Kind2_PKV_Ehegatte.AutoSize = True
        Me.rdb_Kind2_PKV_Ehegatte.Location = New System.Drawing.Point(23, 66)
        Me.rdb_Kind2_PKV_Ehegatte.Name = "rdb_Kind2_PKV_Ehegatte"
        Me.rdb_Kind2_PKV_Ehegatte.Size = New System.Drawing.Size(186, 22)
        Me.rdb_Kind2_PKV_Ehegatte.TabIndex = 125
        Me.rdb_Kind2_PKV_Ehegatte.Text = "versichert bei Ehegatte"
        Me.rdb_Kind2_PKV_Ehegatte.UseVisualStyleBackColor = True
        '
        'rdb_Kind2_PKV_Antragsteller
        '
        Me.rdb_Kind2_PKV_Antragsteller.AutoSize = True
        Me.rdb_Kind2_PKV_Antragsteller.Checked = True
        Me.rdb_Kind2_PKV_Antragsteller.Location = New System.Drawing.Point(23, 34)
        Me.rdb_Kind2_PKV_Antragsteller.Name = "rdb_Kind2_PKV_Antragsteller"
        Me.rdb_Kind2_PKV_Antragsteller.Size = New System.Drawing.Size(209, 22)
        Me.rdb_Kind2_PKV_Antragsteller.TabIndex = 124
        Me.rdb_Kind2_PKV_Antragsteller.TabStop = True
        Me.rdb_Kind2_PKV_Antragsteller.Text = "versichert bei Antragsteller"
        Me.rdb_Kind2_PKV_Antragsteller.UseVisualStyleBackColor = True
        '
        'tb_Kind2_Erstattung_Vers
        '
        Me.tb_Kind2_Erstattung_Vers.Location = New System.Drawing.Point(674, 290)
        Me.tb_Kind2_Erstattung_Vers.Name = "tb_Kind2_Erstattung_Vers"
        Me.tb_Kind2_Erstattung_Vers.Size = New System.Drawing.Size(64, 26)
        Me.tb_Kind2_Erstattung_Vers.TabIndex = 113
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(647, 267)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(116, 16)
        Me.Label108.TabIndex = 117
        Me.Label108.Text = "Vers. erstattet (%)"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Kind2_Erstattung_Beihilfe
        '
        Me.tb_Kind2_Erstattung_Beihilfe.Location = New System.Drawing.Point(503, 287)
        Me.tb_Kind2_Erstattung_Beihilfe.Name = "tb_Kind2_Erstattung_Beihilfe"
        Me.tb_Kind2_Erstattung_Beihilfe.Size = New System.Drawing.Size(64, 26)
        Me.tb_Kind2_Erstattung_Beihilfe.TabIndex = 112
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(473, 267)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(134, 16)
        Me.Label67.TabIndex = 113
        Me.Label67.Text = "Beihilfe erstattet (%)"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_Kind2_Geburtstag
        '
        Me.dtp_Kind2_Geburtstag.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Kind2_Geburtstag.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Kind2_Geburtstag.Location = New System.Drawing.Point(168, 47)
        Me.dtp_Kind2_Geburtstag.Name = "dtp_Kind2_Geburtstag"
        Me.dtp_Kind2_Geburtstag.Size = New System.Drawing.Size(106, 21)
        Me.dtp_Kind2_Geburtstag.TabIndex = 111
        '
        'chk_Kind2_Beihilfeberechtigt
        '
        Me.chk_Kind2_Beihilfeberechtigt.Location = New System.Drawing.Point(476, 227)
        Me.chk_Kind2_Beihilfeberechtigt.Name = "chk_Kind2_Beihilfeberechtigt"
        Me.chk_Kind2_Beihilfeberechtigt.Size = New System.Drawing.Size(318, 28)
        Me.chk_Kind2_Beihilfeberechtigt.TabIndex = 64
        Me.chk_Kind2_Beihilfeberechtigt.Text = "beihilfeberechtigt über den Antragsteller"
        Me.chk_Kind2_Beihilfeberechtigt.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(117, 81)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(308, 16)
        Me.Label39.TabIndex = 63
        Me.Label39.Text = "Nachname nur wenn vom Antragsteller abweicht"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Kind2_Vorname
        '
        Me.tb_Kind2_Vorname.Location = New System.Drawing.Point(168, 14)
        Me.tb_Kind2_Vorname.Name = "tb_Kind2_Vorname"
        Me.tb_Kind2_Vorname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Kind2_Vorname.TabIndex = 57
        '
        'tb_Kind2_Nachname
        '
        Me.tb_Kind2_Nachname.Location = New System.Drawing.Point(172, 98)
        Me.tb_Kind2_Nachname.Name = "tb_Kind2_Nachname"
        Me.tb_Kind2_Nachname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Kind2_Nachname.TabIndex = 59
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(78, 47)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(77, 16)
        Me.Label40.TabIndex = 59
        Me.Label40.Text = "Geburtstag"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(89, 17)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(64, 16)
        Me.Label41.TabIndex = 58
        Me.Label41.Text = "Vorname"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(78, 104)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(73, 16)
        Me.Label42.TabIndex = 57
        Me.Label42.Text = "Nachname"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_Impfstatus_Kind2
        '
        Me.btn_Impfstatus_Kind2.BackColor = System.Drawing.Color.Coral
        Me.btn_Impfstatus_Kind2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Impfstatus_Kind2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Impfstatus_Kind2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Impfstatus_Kind2.Image = CType(resources.GetObject("btn_Impfstatus_Kind2.Image"), System.Drawing.Image)
        Me.btn_Impfstatus_Kind2.Location = New System.Drawing.Point(815, 44)
        Me.btn_Impfstatus_Kind2.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Impfstatus_Kind2.Name = "btn_Impfstatus_Kind2"
        Me.btn_Impfstatus_Kind2.Size = New System.Drawing.Size(89, 80)
        Me.btn_Impfstatus_Kind2.TabIndex = 122
        Me.btn_Impfstatus_Kind2.Text = "Impfstatus"
        Me.btn_Impfstatus_Kind2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Impfstatus_Kind2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_Impfstatus_Kind2.UseVisualStyleBackColor = False
        '
        'Kind3
        '
        Me.Kind3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kind3.Controls.Add(Me.btn_Kind3_löschen)
        Me.Kind3.Controls.Add(Me.Label157)
        Me.Kind3.Controls.Add(Me.grp_Adresse_Kind3)
        Me.Kind3.Controls.Add(Me.grp_Kind3_PKV)
        Me.Kind3.Controls.Add(Me.tb_Kind3_Erstattung_Vers)
        Me.Kind3.Controls.Add(Me.Label109)
        Me.Kind3.Controls.Add(Me.tb_Kind3_Erstattung_Beihilfe)
        Me.Kind3.Controls.Add(Me.Label69)
        Me.Kind3.Controls.Add(Me.dtp_Kind3_Geburtstag)
        Me.Kind3.Controls.Add(Me.chk_Kind3_Beihilfeberechtigt)
        Me.Kind3.Controls.Add(Me.Label43)
        Me.Kind3.Controls.Add(Me.tb_Kind3_Vorname)
        Me.Kind3.Controls.Add(Me.tb_Kind3_Nachname)
        Me.Kind3.Controls.Add(Me.Label44)
        Me.Kind3.Controls.Add(Me.Label45)
        Me.Kind3.Controls.Add(Me.Label46)
        Me.Kind3.Controls.Add(Me.btn_Impfstatus_Kind3)
        Me.Kind3.Location = New System.Drawing.Point(4, 27)
        Me.Kind3.Name = "Kind3"
        Me.Kind3.Padding = New System.Windows.Forms.Padding(3)
        Me.Kind3.Size = New System.Drawing.Size(927, 404)
        Me.Kind3.TabIndex = 4
        Me.Kind3.Text = "3. Kind"
        Me.Kind3.UseVisualStyleBackColor = True
        '
        'btn_Kind3_löschen
        '
        Me.btn_Kind3_löschen.Image = My.Resources.Resources.löschen48
        Me.btn_Kind3_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Kind3_löschen.Location = New System.Drawing.Point(799, 144)
        Me.btn_Kind3_löschen.Name = "btn_Kind3_löschen"
        Me.btn_Kind3_löschen.Size = New System.Drawing.Size(97, 61)
        Me.btn_Kind3_löschen.TabIndex = 159
        Me.btn_Kind3_löschen.Text = "Kind 3 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "löschen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_Kind3_löschen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Kind3_löschen.UseVisualStyleBackColor = True
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.Location = New System.Drawing.Point(777, 12)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(122, 32)
        Me.Label157.TabIndex = 154
        Me.Label157.Text = "ab und zu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Impfstatus prüfen! "
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp_Adresse_Kind3
        '
        Me.grp_Adresse_Kind3.Controls.Add(Me.btn_Adresse_Antragsteller_Kind3)
        Me.grp_Adresse_Kind3.Controls.Add(Me.tb_Telefon_Kind3)
        Me.grp_Adresse_Kind3.Controls.Add(Me.Label119)
        Me.grp_Adresse_Kind3.Controls.Add(Me.tb_Weg_Kind3)
        Me.grp_Adresse_Kind3.Controls.Add(Me.Label120)
        Me.grp_Adresse_Kind3.Controls.Add(Me.tb_Ort_Kind3)
        Me.grp_Adresse_Kind3.Controls.Add(Me.Label121)
        Me.grp_Adresse_Kind3.Controls.Add(Me.tb_PLZ_Kind3)
        Me.grp_Adresse_Kind3.Controls.Add(Me.Label122)
        Me.grp_Adresse_Kind3.Location = New System.Drawing.Point(27, 136)
        Me.grp_Adresse_Kind3.Name = "grp_Adresse_Kind3"
        Me.grp_Adresse_Kind3.Size = New System.Drawing.Size(413, 218)
        Me.grp_Adresse_Kind3.TabIndex = 153
        Me.grp_Adresse_Kind3.TabStop = False
        Me.grp_Adresse_Kind3.Text = "Adresse bei eigener PKV"
        '
        'btn_Adresse_Antragsteller_Kind3
        '
        Me.btn_Adresse_Antragsteller_Kind3.BackColor = System.Drawing.Color.Silver
        Me.btn_Adresse_Antragsteller_Kind3.Location = New System.Drawing.Point(165, 127)
        Me.btn_Adresse_Antragsteller_Kind3.Name = "btn_Adresse_Antragsteller_Kind3"
        Me.btn_Adresse_Antragsteller_Kind3.Size = New System.Drawing.Size(158, 58)
        Me.btn_Adresse_Antragsteller_Kind3.TabIndex = 161
        Me.btn_Adresse_Antragsteller_Kind3.Text = "Adresse wie Antragsteller"
        Me.btn_Adresse_Antragsteller_Kind3.UseVisualStyleBackColor = False
        '
        'tb_Telefon_Kind3
        '
        Me.tb_Telefon_Kind3.Location = New System.Drawing.Point(165, 88)
        Me.tb_Telefon_Kind3.Name = "tb_Telefon_Kind3"
        Me.tb_Telefon_Kind3.Size = New System.Drawing.Size(208, 26)
        Me.tb_Telefon_Kind3.TabIndex = 160
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(97, 93)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(55, 16)
        Me.Label119.TabIndex = 159
        Me.Label119.Text = "Telefon"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Weg_Kind3
        '
        Me.tb_Weg_Kind3.Location = New System.Drawing.Point(165, 64)
        Me.tb_Weg_Kind3.Name = "tb_Weg_Kind3"
        Me.tb_Weg_Kind3.Size = New System.Drawing.Size(208, 26)
        Me.tb_Weg_Kind3.TabIndex = 158
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(103, 68)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(48, 16)
        Me.Label120.TabIndex = 157
        Me.Label120.Text = "Straße"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Ort_Kind3
        '
        Me.tb_Ort_Kind3.Location = New System.Drawing.Point(165, 43)
        Me.tb_Ort_Kind3.Name = "tb_Ort_Kind3"
        Me.tb_Ort_Kind3.Size = New System.Drawing.Size(208, 26)
        Me.tb_Ort_Kind3.TabIndex = 156
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(115, 48)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(27, 16)
        Me.Label121.TabIndex = 155
        Me.Label121.Text = "Ort"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_PLZ_Kind3
        '
        Me.tb_PLZ_Kind3.Location = New System.Drawing.Point(165, 22)
        Me.tb_PLZ_Kind3.MaxLength = 5
        Me.tb_PLZ_Kind3.Name = "tb_PLZ_Kind3"
        Me.tb_PLZ_Kind3.Size = New System.Drawing.Size(64, 26)
        Me.tb_PLZ_Kind3.TabIndex = 154
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(115, 27)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(32, 16)
        Me.Label122.TabIndex = 153
        Me.Label122.Text = "PLZ"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp_Kind3_PKV
        '
        Me.grp_Kind3_PKV.Controls.Add(Me.lbl_Vers_Kind3)
        Me.grp_Kind3_PKV.Controls.Add(Me.rdb_Kind3_eigene_PKV)
        Me.grp_Kind3_PKV.Controls.Add(Me.lbl_INFO_KV3)
        Me.grp_Kind3_PKV.Controls.Add(Me.rdb_Kind3_PKV_Ehegatte)
        Me.grp_Kind3_PKV.Controls.Add(Me.rdb_Kind3_PKV_Antragsteller)
        Me.grp_Kind3_PKV.Location = New System.Drawing.Point(467, 9)
        Me.grp_Kind3_PKV.Name = "grp_Kind3_PKV"
        Me.grp_Kind3_PKV.Size = New System.Drawing.Size(249, 200)
        Me.grp_Kind3_PKV.TabIndex = 126
        Me.grp_Kind3_PKV.TabStop = False
        Me.grp_Kind3_PKV.Text = "Welche Krankenversicherung?"
        '
        'lbl_Vers_Kind3
        '
        Me.lbl_Vers_Kind3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_Kind3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vers_Kind3.Location = New System.Drawing.Point(23, 120)
        Me.lbl_Vers_Kind3.Name = "lbl_Vers_Kind3"
        Me.lbl_Vers_Kind3.Size = New System.Drawing.Size(220, 24)
        Me.lbl_Vers_Kind3.TabIndex = 133
        Me.lbl_Vers_Kind3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdb_Kind3_eigene_PKV
        '
        Me.rdb_Kind3_eigene_PKV.AutoSize = True
        Me.rdb_Kind3_eigene_PKV.Location = New System.Drawing.Point(23, 99)
        Me.rdb_Kind3_eigene_PKV.Name = "rdb_Kind3_eigene_PKV"
        Me.rdb_Kind3_eigene_PKV.Size = New System.Drawing.Size(111, 22)
        Me.rdb_Kind3_eigene_PKV.TabIndex = 129
        Me.rdb_Kind3_eigene_PKV.Text = "eigene PKV"
        Me.rdb_Kind3_eigene_PKV.UseVisualStyleBackColor = True
        '
        'lbl_INFO_KV3
        '
        Me.lbl_INFO_KV3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_INFO_KV3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_INFO_KV3.Image = CType(resources.GetObject("lbl_INFO_KV3.Image"), System.Drawing.Image)
        Me.lbl_INFO_KV3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_INFO_KV3.Location = New System.Drawing.Point(23, 154)
        Me.lbl_INFO_KV3.Name = "lbl_INFO_KV3"
        Me.lbl_INFO_KV3.Size = New System.Drawing.Size(182, 34)
        Me.lbl_INFO_KV3.TabIndex = 128
        Me.lbl_INFO_KV3.Text = "unterschiedliche PKV"
        Me.lbl_INFO_KV3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdb_Kind3_PKV_Ehegatte
        '
        Me.rdb_Kind3_PKV_Ehegatte.AutoSize = True
        Me.rdb_Kind3_PKV_Ehegatte.Location = New System.Drawing.Point(23, 66)
        Me.rdb_Kind3_PKV_Ehegatte.Name = "rdb_Kind3_PKV_Ehegatte"
        Me.rdb_Kind3_PKV_Ehegatte.Size = New System.Drawing.Size(186, 22)
        Me.rdb_Kind3_PKV_Ehegatte.TabIndex = 125
        Me.rdb_Kind3_PKV_Ehegatte.Text = "versichert bei Ehegatte"
        Me.rdb_Kind3_PKV_Ehegatte.UseVisualStyleBackColor = True
        '
        'rdb_Kind3_PKV_Antragsteller
        '
        Me.rdb_Kind3_PKV_Antragsteller.AutoSize = True
        Me.rdb_Kind3_PKV_Antragsteller.Checked = True
        Me.rdb_Kind3_PKV_Antragsteller.Location = New System.Drawing.Point(23, 34)
        Me.rdb_Kind3_PKV_Antragsteller.Name = "rdb_Kind3_PKV_Antragsteller"
        Me.rdb_Kind3_PKV_Antragsteller.Size = New System.Drawing.Size(209, 22)
        Me.rdb_Kind3_PKV_Antragsteller.TabIndex = 124
        Me.rdb_Kind3_PKV_Antragsteller.TabStop = True
        Me.rdb_Kind3_PKV_Antragsteller.Text = "versichert bei Antragsteller"
        Me.rdb_Kind3_PKV_Antragsteller.UseVisualStyleBackColor = True
        '
        'tb_Kind3_Erstattung_Vers
        '
        Me.tb_Kind3_Erstattung_Vers.Location = New System.Drawing.Point(657, 289)
        Me.tb_Kind3_Erstattung_Vers.Name = "tb_Kind3_Erstattung_Vers"
        Me.tb_Kind3_Erstattung_Vers.Size = New System.Drawing.Size(64, 26)
        Me.tb_Kind3_Erstattung_Vers.TabIndex = 118
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(632, 266)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(116, 16)
        Me.Label109.TabIndex = 119
        Me.Label109.Text = "Vers. erstattet (%)"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Kind3_Erstattung_Beihilfe
        '
        Me.tb_Kind3_Erstattung_Beihilfe.Location = New System.Drawing.Point(488, 289)
        Me.tb_Kind3_Erstattung_Beihilfe.Name = "tb_Kind3_Erstattung_Beihilfe"
        Me.tb_Kind3_Erstattung_Beihilfe.Size = New System.Drawing.Size(64, 26)
        Me.tb_Kind3_Erstattung_Beihilfe.TabIndex = 112
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(463, 265)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(134, 16)
        Me.Label69.TabIndex = 113
        Me.Label69.Text = "Beihilfe erstattet (%)"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_Kind3_Geburtstag
        '
        Me.dtp_Kind3_Geburtstag.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Kind3_Geburtstag.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Kind3_Geburtstag.Location = New System.Drawing.Point(168, 44)
        Me.dtp_Kind3_Geburtstag.Name = "dtp_Kind3_Geburtstag"
        Me.dtp_Kind3_Geburtstag.Size = New System.Drawing.Size(106, 21)
        Me.dtp_Kind3_Geburtstag.TabIndex = 111
        '
        'chk_Kind3_Beihilfeberechtigt
        '
        Me.chk_Kind3_Beihilfeberechtigt.AutoSize = True
        Me.chk_Kind3_Beihilfeberechtigt.Location = New System.Drawing.Point(466, 230)
        Me.chk_Kind3_Beihilfeberechtigt.Name = "chk_Kind3_Beihilfeberechtigt"
        Me.chk_Kind3_Beihilfeberechtigt.Size = New System.Drawing.Size(301, 22)
        Me.chk_Kind3_Beihilfeberechtigt.TabIndex = 71
        Me.chk_Kind3_Beihilfeberechtigt.Text = "beihilfeberechtigt über den Antragsteller"
        Me.chk_Kind3_Beihilfeberechtigt.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(117, 78)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(308, 16)
        Me.Label43.TabIndex = 70
        Me.Label43.Text = "Nachname nur wenn vom Antragsteller abweicht"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Kind3_Vorname
        '
        Me.tb_Kind3_Vorname.Location = New System.Drawing.Point(168, 10)
        Me.tb_Kind3_Vorname.Name = "tb_Kind3_Vorname"
        Me.tb_Kind3_Vorname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Kind3_Vorname.TabIndex = 64
        '
        'tb_Kind3_Nachname
        '
        Me.tb_Kind3_Nachname.Location = New System.Drawing.Point(172, 94)
        Me.tb_Kind3_Nachname.Name = "tb_Kind3_Nachname"
        Me.tb_Kind3_Nachname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Kind3_Nachname.TabIndex = 68
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(78, 44)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(77, 16)
        Me.Label44.TabIndex = 69
        Me.Label44.Text = "Geburtstag"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(89, 14)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(64, 16)
        Me.Label45.TabIndex = 67
        Me.Label45.Text = "Vorname"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(78, 100)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(73, 16)
        Me.Label46.TabIndex = 65
        Me.Label46.Text = "Nachname"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_Impfstatus_Kind3
        '
        Me.btn_Impfstatus_Kind3.BackColor = System.Drawing.Color.Coral
        Me.btn_Impfstatus_Kind3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Impfstatus_Kind3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Impfstatus_Kind3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Impfstatus_Kind3.Image = CType(resources.GetObject("btn_Impfstatus_Kind3.Image"), System.Drawing.Image)
        Me.btn_Impfstatus_Kind3.Location = New System.Drawing.Point(799, 47)
        Me.btn_Impfstatus_Kind3.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Impfstatus_Kind3.Name = "btn_Impfstatus_Kind3"
        Me.btn_Impfstatus_Kind3.Size = New System.Drawing.Size(89, 80)
        Me.btn_Impfstatus_Kind3.TabIndex = 122
        Me.btn_Impfstatus_Kind3.Text = "Impfstatus"
        Me.btn_Impfstatus_Kind3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Impfstatus_Kind3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_Impfstatus_Kind3.UseVisualStyleBackColor = False
        '
        'Kind4
        '
        Me.Kind4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kind4.Controls.Add(Me.btn_Kind4_löschen)
        Me.Kind4.Controls.Add(Me.Label162)
        Me.Kind4.Controls.Add(Me.grp_Adresse_Kind4)
        Me.Kind4.Controls.Add(Me.grp_Kind4_PKV)
        Me.Kind4.Controls.Add(Me.tb_Kind4_Erstattung_Vers)
        Me.Kind4.Controls.Add(Me.Label110)
        Me.Kind4.Controls.Add(Me.tb_Kind4_Erstattung_Beihilfe)
        Me.Kind4.Controls.Add(Me.Label70)
        Me.Kind4.Controls.Add(Me.dtp_Kind4_Geburtstag)
        Me.Kind4.Controls.Add(Me.chk_Kind4_Beihilfeberechtigt)
        Me.Kind4.Controls.Add(Me.Label47)
        Me.Kind4.Controls.Add(Me.tb_Kind4_Vorname)
        Me.Kind4.Controls.Add(Me.tb_Kind4_Nachname)
        Me.Kind4.Controls.Add(Me.Label48)
        Me.Kind4.Controls.Add(Me.Label49)
        Me.Kind4.Controls.Add(Me.Label50)
        Me.Kind4.Controls.Add(Me.btn_Impfstatus_Kind4)
        Me.Kind4.Location = New System.Drawing.Point(4, 27)
        Me.Kind4.Name = "Kind4"
        Me.Kind4.Padding = New System.Windows.Forms.Padding(3)
        Me.Kind4.Size = New System.Drawing.Size(927, 404)
        Me.Kind4.TabIndex = 5
        Me.Kind4.Text = "4. Kind"
        Me.Kind4.UseVisualStyleBackColor = True
        '
        'btn_Kind4_löschen
        '
        Me.btn_Kind4_löschen.Image = My.Resources.Resources.löschen48
        Me.btn_Kind4_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Kind4_löschen.Location = New System.Drawing.Point(810, 132)
        Me.btn_Kind4_löschen.Name = "btn_Kind4_löschen"
        Me.btn_Kind4_löschen.Size = New System.Drawing.Size(97, 61)
        Me.btn_Kind4_löschen.TabIndex = 164
        Me.btn_Kind4_löschen.Text = "Kind 4 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "löschen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_Kind4_löschen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Kind4_löschen.UseVisualStyleBackColor = True
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(789, 3)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(122, 32)
        Me.Label162.TabIndex = 163
        Me.Label162.Text = "ab und zu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Impfstatus prüfen! "
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp_Adresse_Kind4
        '
        Me.grp_Adresse_Kind4.Controls.Add(Me.tb_Telefon_Kind4)
        Me.grp_Adresse_Kind4.Controls.Add(Me.tb_Weg_Kind4)
        Me.grp_Adresse_Kind4.Controls.Add(Me.tb_Ort_Kind4)
        Me.grp_Adresse_Kind4.Controls.Add(Me.btn_Adresse_Antragsteller_Kind4)
        Me.grp_Adresse_Kind4.Controls.Add(Me.Label123)
        Me.grp_Adresse_Kind4.Controls.Add(Me.Label124)
        Me.grp_Adresse_Kind4.Controls.Add(Me.Label125)
        Me.grp_Adresse_Kind4.Controls.Add(Me.tb_PLZ_Kind4)
        Me.grp_Adresse_Kind4.Controls.Add(Me.Label126)
        Me.grp_Adresse_Kind4.Location = New System.Drawing.Point(6, 136)
        Me.grp_Adresse_Kind4.Name = "grp_Adresse_Kind4"
        Me.grp_Adresse_Kind4.Size = New System.Drawing.Size(434, 210)
        Me.grp_Adresse_Kind4.TabIndex = 162
        Me.grp_Adresse_Kind4.TabStop = False
        Me.grp_Adresse_Kind4.Text = "Adresse bei eigener PKV"
        '
        'tb_Telefon_Kind4
        '
        Me.tb_Telefon_Kind4.Location = New System.Drawing.Point(176, 95)
        Me.tb_Telefon_Kind4.Name = "tb_Telefon_Kind4"
        Me.tb_Telefon_Kind4.Size = New System.Drawing.Size(208, 26)
        Me.tb_Telefon_Kind4.TabIndex = 173
        '
        'tb_Weg_Kind4
        '
        Me.tb_Weg_Kind4.Location = New System.Drawing.Point(176, 71)
        Me.tb_Weg_Kind4.Name = "tb_Weg_Kind4"
        Me.tb_Weg_Kind4.Size = New System.Drawing.Size(208, 26)
        Me.tb_Weg_Kind4.TabIndex = 172
        '
        'tb_Ort_Kind4
        '
        Me.tb_Ort_Kind4.Location = New System.Drawing.Point(176, 50)
        Me.tb_Ort_Kind4.Name = "tb_Ort_Kind4"
        Me.tb_Ort_Kind4.Size = New System.Drawing.Size(208, 26)
        Me.tb_Ort_Kind4.TabIndex = 171
        '
        'btn_Adresse_Antragsteller_Kind4
        '
        Me.btn_Adresse_Antragsteller_Kind4.BackColor = System.Drawing.Color.Silver
        Me.btn_Adresse_Antragsteller_Kind4.Location = New System.Drawing.Point(176, 128)
        Me.btn_Adresse_Antragsteller_Kind4.Name = "btn_Adresse_Antragsteller_Kind4"
        Me.btn_Adresse_Antragsteller_Kind4.Size = New System.Drawing.Size(158, 58)
        Me.btn_Adresse_Antragsteller_Kind4.TabIndex = 170
        Me.btn_Adresse_Antragsteller_Kind4.Text = "Adresse wie Antragsteller"
        Me.btn_Adresse_Antragsteller_Kind4.UseVisualStyleBackColor = False
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(108, 95)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(55, 16)
        Me.Label123.TabIndex = 168
        Me.Label123.Text = "Telefon"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(114, 70)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(48, 16)
        Me.Label124.TabIndex = 166
        Me.Label124.Text = "Straße"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(126, 50)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(27, 16)
        Me.Label125.TabIndex = 164
        Me.Label125.Text = "Ort"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_PLZ_Kind4
        '
        Me.tb_PLZ_Kind4.Location = New System.Drawing.Point(176, 24)
        Me.tb_PLZ_Kind4.MaxLength = 5
        Me.tb_PLZ_Kind4.Name = "tb_PLZ_Kind4"
        Me.tb_PLZ_Kind4.Size = New System.Drawing.Size(64, 26)
        Me.tb_PLZ_Kind4.TabIndex = 163
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(126, 29)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(32, 16)
        Me.Label126.TabIndex = 162
        Me.Label126.Text = "PLZ"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp_Kind4_PKV
        '
        Me.grp_Kind4_PKV.Controls.Add(Me.lbl_Vers_Kind4)
        Me.grp_Kind4_PKV.Controls.Add(Me.rdb_Kind4_eigene_PKV)
        Me.grp_Kind4_PKV.Controls.Add(Me.lbl_INFO_KV4)
        Me.grp_Kind4_PKV.Controls.Add(Me.rdb_Kind4_PKV_Ehegatte)
        Me.grp_Kind4_PKV.Controls.Add(Me.rdb_Kind4_PKV_Antragsteller)
        Me.grp_Kind4_PKV.Location = New System.Drawing.Point(467, 14)
        Me.grp_Kind4_PKV.Name = "grp_Kind4_PKV"
        Me.grp_Kind4_PKV.Size = New System.Drawing.Size(249, 209)
        Me.grp_Kind4_PKV.TabIndex = 126
        Me.grp_Kind4_PKV.TabStop = False
        Me.grp_Kind4_PKV.Text = "Welche Krankenversicherung?"
        '
        'lbl_Vers_Kind4
        '
        Me.lbl_Vers_Kind4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_Kind4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vers_Kind4.Location = New System.Drawing.Point(23, 118)
        Me.lbl_Vers_Kind4.Name = "lbl_Vers_Kind4"
        Me.lbl_Vers_Kind4.Size = New System.Drawing.Size(220, 24)
        Me.lbl_Vers_Kind4.TabIndex = 133
        Me.lbl_Vers_Kind4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdb_Kind4_eigene_PKV
        '
        Me.rdb_Kind4_eigene_PKV.AutoSize = True
        Me.rdb_Kind4_eigene_PKV.Location = New System.Drawing.Point(23, 94)
        Me.rdb_Kind4_eigene_PKV.Name = "rdb_Kind4_eigene_PKV"
        Me.rdb_Kind4_eigene_PKV.Size = New System.Drawing.Size(111, 22)
        Me.rdb_Kind4_eigene_PKV.TabIndex = 130
        Me.rdb_Kind4_eigene_PKV.Text = "eigene PKV"
        Me.rdb_Kind4_eigene_PKV.UseVisualStyleBackColor = True
        '
        'lbl_INFO_KV4
        '
        Me.lbl_INFO_KV4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_INFO_KV4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_INFO_KV4.Image = CType(resources.GetObject("lbl_INFO_KV4.Image"), System.Drawing.Image)
        Me.lbl_INFO_KV4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_INFO_KV4.Location = New System.Drawing.Point(23, 152)
        Me.lbl_INFO_KV4.Name = "lbl_INFO_KV4"
        Me.lbl_INFO_KV4.Size = New System.Drawing.Size(182, 34)
        Me.lbl_INFO_KV4.TabIndex = 129
        Me.lbl_INFO_KV4.Text = "unterschiedliche PKV"
        Me.lbl_INFO_KV4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdb_Kind4_PKV_Ehegatte
        '
        Me.rdb_Kind4_PKV_Ehegatte.AutoSize = True
        Me.rdb_Kind4_PKV_Ehegatte.Location = New System.Drawing.Point(23, 62)
        Me.rdb_Kind4_PKV_Ehegatte.Name = "rdb_Kind4_PKV_Ehegatte"
        Me.rdb_Kind4_PKV_Ehegatte.Size = New System.Drawing.Size(186, 22)
        Me.rdb_Kind4_PKV_Ehegatte.TabIndex = 125
        Me.rdb_Kind4_PKV_Ehegatte.Text = "versichert bei Ehegatte"
        Me.rdb_Kind4_PKV_Ehegatte.UseVisualStyleBackColor = True
        '
        'rdb_Kind4_PKV_Antragsteller
        '
        Me.rdb_Kind4_PKV_Antragsteller.AutoSize = True
        Me.rdb_Kind4_PKV_Antragsteller.Checked = True
        Me.rdb_Kind4_PKV_Antragsteller.Location = New System.Drawing.Point(23, 34)
        Me.rdb_Kind4_PKV_Antragsteller.Name = "rdb_Kind4_PKV_Antragsteller"
        Me.rdb_Kind4_PKV_Antragsteller.Size = New System.Drawing.Size(209, 22)
        Me.rdb_Kind4_PKV_Antragsteller.TabIndex = 124
        Me.rdb_Kind4_PKV_Antragsteller.TabStop = True
        Me.rdb_Kind4_PKV_Antragsteller.Text = "versichert bei Antragsteller"
        Me.rdb_Kind4_PKV_Antragsteller.UseVisualStyleBackColor = True
        '
        'tb_Kind4_Erstattung_Vers
        '
        Me.tb_Kind4_Erstattung_Vers.Location = New System.Drawing.Point(652, 296)
        Me.tb_Kind4_Erstattung_Vers.Name = "tb_Kind4_Erstattung_Vers"
        Me.tb_Kind4_Erstattung_Vers.Size = New System.Drawing.Size(64, 26)
        Me.tb_Kind4_Erstattung_Vers.TabIndex = 113
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(626, 273)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(116, 16)
        Me.Label110.TabIndex = 121
        Me.Label110.Text = "Vers. erstattet (%)"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Kind4_Erstattung_Beihilfe
        '
        Me.tb_Kind4_Erstattung_Beihilfe.Location = New System.Drawing.Point(494, 296)
        Me.tb_Kind4_Erstattung_Beihilfe.Name = "tb_Kind4_Erstattung_Beihilfe"
        Me.tb_Kind4_Erstattung_Beihilfe.Size = New System.Drawing.Size(64, 26)
        Me.tb_Kind4_Erstattung_Beihilfe.TabIndex = 112
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(472, 271)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(134, 16)
        Me.Label70.TabIndex = 113
        Me.Label70.Text = "Beihilfe erstattet (%)"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_Kind4_Geburtstag
        '
        Me.dtp_Kind4_Geburtstag.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Kind4_Geburtstag.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Kind4_Geburtstag.Location = New System.Drawing.Point(168, 47)
        Me.dtp_Kind4_Geburtstag.Name = "dtp_Kind4_Geburtstag"
        Me.dtp_Kind4_Geburtstag.Size = New System.Drawing.Size(106, 21)
        Me.dtp_Kind4_Geburtstag.TabIndex = 111
        '
        'chk_Kind4_Beihilfeberechtigt
        '
        Me.chk_Kind4_Beihilfeberechtigt.AutoSize = True
        Me.chk_Kind4_Beihilfeberechtigt.Location = New System.Drawing.Point(470, 237)
        Me.chk_Kind4_Beihilfeberechtigt.Name = "chk_Kind4_Beihilfeberechtigt"
        Me.chk_Kind4_Beihilfeberechtigt.Size = New System.Drawing.Size(301, 22)
        Me.chk_Kind4_Beihilfeberechtigt.TabIndex = 78
        Me.chk_Kind4_Beihilfeberechtigt.Text = "beihilfeberechtigt über den Antragsteller"
        Me.chk_Kind4_Beihilfeberechtigt.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(117, 81)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(308, 16)
        Me.Label47.TabIndex = 77
        Me.Label47.Text = "Nachname nur wenn vom Antragsteller abweicht"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Kind4_Vorname
        '
        Me.tb_Kind4_Vorname.Location = New System.Drawing.Point(168, 14)
        Me.tb_Kind4_Vorname.Name = "tb_Kind4_Vorname"
        Me.tb_Kind4_Vorname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Kind4_Vorname.TabIndex = 71
        '
        'tb_Kind4_Nachname
        '
        Me.tb_Kind4_Nachname.Location = New System.Drawing.Point(172, 98)
        Me.tb_Kind4_Nachname.Name = "tb_Kind4_Nachname"
        Me.tb_Kind4_Nachname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Kind4_Nachname.TabIndex = 75
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(78, 47)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(77, 16)
        Me.Label48.TabIndex = 76
        Me.Label48.Text = "Geburtstag"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(89, 17)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(64, 16)
        Me.Label49.TabIndex = 74
        Me.Label49.Text = "Vorname"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(78, 104)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(73, 16)
        Me.Label50.TabIndex = 72
        Me.Label50.Text = "Nachname"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_Impfstatus_Kind4
        '
        Me.btn_Impfstatus_Kind4.BackColor = System.Drawing.Color.Coral
        Me.btn_Impfstatus_Kind4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Impfstatus_Kind4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Impfstatus_Kind4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Impfstatus_Kind4.Image = CType(resources.GetObject("btn_Impfstatus_Kind4.Image"), System.Drawing.Image)
        Me.btn_Impfstatus_Kind4.Location = New System.Drawing.Point(809, 34)
        Me.btn_Impfstatus_Kind4.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Impfstatus_Kind4.Name = "btn_Impfstatus_Kind4"
        Me.btn_Impfstatus_Kind4.Size = New System.Drawing.Size(89, 80)
        Me.btn_Impfstatus_Kind4.TabIndex = 122
        Me.btn_Impfstatus_Kind4.Text = "Impfstatus"
        Me.btn_Impfstatus_Kind4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Impfstatus_Kind4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_Impfstatus_Kind4.UseVisualStyleBackColor = False
        '
        'Kind5
        '
        Me.Kind5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kind5.Controls.Add(Me.btn_Kind5_löschen)
        Me.Kind5.Controls.Add(Me.Label163)
        Me.Kind5.Controls.Add(Me.grp_Adresse_Kind5)
        Me.Kind5.Controls.Add(Me.grp_Kind5_PKV)
        Me.Kind5.Controls.Add(Me.tb_Kind5_Erstattung_Vers)
        Me.Kind5.Controls.Add(Me.Label111)
        Me.Kind5.Controls.Add(Me.tb_Kind5_Erstattung_Beihilfe)
        Me.Kind5.Controls.Add(Me.Label89)
        Me.Kind5.Controls.Add(Me.dtp_Kind5_Geburtstag)
        Me.Kind5.Controls.Add(Me.chk_Kind5_Beihilfeberechtigt)
        Me.Kind5.Controls.Add(Me.Label51)
        Me.Kind5.Controls.Add(Me.tb_Kind5_Vorname)
        Me.Kind5.Controls.Add(Me.tb_Kind5_Nachname)
        Me.Kind5.Controls.Add(Me.Label52)
        Me.Kind5.Controls.Add(Me.Label53)
        Me.Kind5.Controls.Add(Me.Label54)
        Me.Kind5.Controls.Add(Me.btn_Impfstatus_Kind5)
        Me.Kind5.Location = New System.Drawing.Point(4, 27)
        Me.Kind5.Name = "Kind5"
        Me.Kind5.Padding = New System.Windows.Forms.Padding(3)
        Me.Kind5.Size = New System.Drawing.Size(927, 404)
        Me.Kind5.TabIndex = 6
        Me.Kind5.Text = "5. Kind"
        Me.Kind5.UseVisualStyleBackColor = True
        '
        'btn_Kind5_löschen
        '
        Me.btn_Kind5_löschen.Image = My.Resources.Resources.löschen48
        Me.btn_Kind5_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Kind5_löschen.Location = New System.Drawing.Point(816, 141)
        Me.btn_Kind5_löschen.Name = "btn_Kind5_löschen"
        Me.btn_Kind5_löschen.Size = New System.Drawing.Size(97, 61)
        Me.btn_Kind5_löschen.TabIndex = 173
        Me.btn_Kind5_löschen.Text = "Kind 5 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "löschen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_Kind5_löschen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Kind5_löschen.UseVisualStyleBackColor = True
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(789, 3)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(122, 32)
        Me.Label163.TabIndex = 172
        Me.Label163.Text = "ab und zu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Impfstatus prüfen! "
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp_Adresse_Kind5
        '
        Me.grp_Adresse_Kind5.Controls.Add(Me.btn_Adresse_Antragsteller_Kind5)
        Me.grp_Adresse_Kind5.Controls.Add(Me.tb_Telefon_Kind5)
        Me.grp_Adresse_Kind5.Controls.Add(Me.Label127)
        Me.grp_Adresse_Kind5.Controls.Add(Me.tb_Weg_Kind5)
        Me.grp_Adresse_Kind5.Controls.Add(Me.Label128)
        Me.grp_Adresse_Kind5.Controls.Add(Me.tb_Ort_Kind5)
        Me.grp_Adresse_Kind5.Controls.Add(Me.Label129)
        Me.grp_Adresse_Kind5.Controls.Add(Me.tb_PLZ_Kind5)
        Me.grp_Adresse_Kind5.Controls.Add(Me.Label130)
        Me.grp_Adresse_Kind5.Location = New System.Drawing.Point(15, 140)
        Me.grp_Adresse_Kind5.Name = "grp_Adresse_Kind5"
        Me.grp_Adresse_Kind5.Size = New System.Drawing.Size(425, 214)
        Me.grp_Adresse_Kind5.TabIndex = 171
        Me.grp_Adresse_Kind5.TabStop = False
        Me.grp_Adresse_Kind5.Text = "Adresse bei eigener PKV"
        '
        'btn_Adresse_Antragsteller_Kind5
        '
        Me.btn_Adresse_Antragsteller_Kind5.BackColor = System.Drawing.Color.Silver
        Me.btn_Adresse_Antragsteller_Kind5.Location = New System.Drawing.Point(171, 130)
        Me.btn_Adresse_Antragsteller_Kind5.Name = "btn_Adresse_Antragsteller_Kind5"
        Me.btn_Adresse_Antragsteller_Kind5.Size = New System.Drawing.Size(158, 58)
        Me.btn_Adresse_Antragsteller_Kind5.TabIndex = 179
        Me.btn_Adresse_Antragsteller_Kind5.Text = "Adresse wie Antragsteller"
        Me.btn_Adresse_Antragsteller_Kind5.UseVisualStyleBackColor = False
        '
        'tb_Telefon_Kind5
        '
        Me.tb_Telefon_Kind5.Location = New System.Drawing.Point(171, 94)
        Me.tb_Telefon_Kind5.Name = "tb_Telefon_Kind5"
        Me.tb_Telefon_Kind5.Size = New System.Drawing.Size(208, 26)
        Me.tb_Telefon_Kind5.TabIndex = 178
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(103, 99)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(55, 16)
        Me.Label127.TabIndex = 177
        Me.Label127.Text = "Telefon"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Weg_Kind5
        '
        Me.tb_Weg_Kind5.Location = New System.Drawing.Point(171, 70)
        Me.tb_Weg_Kind5.Name = "tb_Weg_Kind5"
        Me.tb_Weg_Kind5.Size = New System.Drawing.Size(208, 26)
        Me.tb_Weg_Kind5.TabIndex = 176
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(109, 74)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(48, 16)
        Me.Label128.TabIndex = 175
        Me.Label128.Text = "Straße"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Ort_Kind5
        '
        Me.tb_Ort_Kind5.Location = New System.Drawing.Point(171, 49)
        Me.tb_Ort_Kind5.Name = "tb_Ort_Kind5"
        Me.tb_Ort_Kind5.Size = New System.Drawing.Size(208, 26)
        Me.tb_Ort_Kind5.TabIndex = 174
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(121, 54)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(27, 16)
        Me.Label129.TabIndex = 173
        Me.Label129.Text = "Ort"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_PLZ_Kind5
        '
        Me.tb_PLZ_Kind5.Location = New System.Drawing.Point(171, 28)
        Me.tb_PLZ_Kind5.MaxLength = 5
        Me.tb_PLZ_Kind5.Name = "tb_PLZ_Kind5"
        Me.tb_PLZ_Kind5.Size = New System.Drawing.Size(64, 26)
        Me.tb_PLZ_Kind5.TabIndex = 172
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(121, 33)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(32, 16)
        Me.Label130.TabIndex = 171
        Me.Label130.Text = "PLZ"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp_Kind5_PKV
        '
        Me.grp_Kind5_PKV.Controls.Add(Me.lbl_Vers_Kind5)
        Me.grp_Kind5_PKV.Controls.Add(Me.rdb_Kind5_eigene_PKV)
        Me.grp_Kind5_PKV.Controls.Add(Me.lbl_INFO_KV5)
        Me.grp_Kind5_PKV.Controls.Add(Me.rdb_Kind5_PKV_Ehegatte)
        Me.grp_Kind5_PKV.Controls.Add(Me.rdb_Kind5_PKV_Antragsteller)
        Me.grp_Kind5_PKV.Location = New System.Drawing.Point(468, 14)
        Me.grp_Kind5_PKV.Name = "grp_Kind5_PKV"
        Me.grp_Kind5_PKV.Size = New System.Drawing.Size(249, 195)
        Me.grp_Kind5_PKV.TabIndex = 126
        Me.grp_Kind5_PKV.TabStop = False
        Me.grp_Kind5_PKV.Text = "Welche Krankenversicherung?"
    End Sub
End Class
