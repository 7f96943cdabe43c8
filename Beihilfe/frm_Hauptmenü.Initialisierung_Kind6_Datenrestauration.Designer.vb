Partial Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    'WICHTIG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Hauptmenü))
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl_Vers_Kind5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_Kind5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vers_Kind5.Location = New System.Drawing.Point(25, 123)
        Me.lbl_Vers_Kind5.Name = "lbl_Vers_Kind5"
        Me.lbl_Vers_Kind5.Size = New System.Drawing.Size(218, 24)
        Me.lbl_Vers_Kind5.TabIndex = 132
        Me.lbl_Vers_Kind5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdb_Kind5_eigene_PKV
        '
        Me.rdb_Kind5_eigene_PKV.AutoSize = True
        Me.rdb_Kind5_eigene_PKV.Location = New System.Drawing.Point(23, 98)
        Me.rdb_Kind5_eigene_PKV.Name = "rdb_Kind5_eigene_PKV"
        Me.rdb_Kind5_eigene_PKV.Size = New System.Drawing.Size(111, 22)
        Me.rdb_Kind5_eigene_PKV.TabIndex = 131
        Me.rdb_Kind5_eigene_PKV.Text = "eigene PKV"
        Me.rdb_Kind5_eigene_PKV.UseVisualStyleBackColor = True
        '
        'lbl_INFO_KV5
        '
        Me.lbl_INFO_KV5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_INFO_KV5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_INFO_KV5.Image = CType(resources.GetObject("lbl_INFO_KV5.Image"), System.Drawing.Image)
        Me.lbl_INFO_KV5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_INFO_KV5.Location = New System.Drawing.Point(23, 154)
        Me.lbl_INFO_KV5.Name = "lbl_INFO_KV5"
        Me.lbl_INFO_KV5.Size = New System.Drawing.Size(182, 34)
        Me.lbl_INFO_KV5.TabIndex = 130
        Me.lbl_INFO_KV5.Text = "unterschiedliche PKV"
        Me.lbl_INFO_KV5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdb_Kind5_PKV_Ehegatte
        '
        Me.rdb_Kind5_PKV_Ehegatte.AutoSize = True
        Me.rdb_Kind5_PKV_Ehegatte.Location = New System.Drawing.Point(23, 66)
        Me.rdb_Kind5_PKV_Ehegatte.Name = "rdb_Kind5_PKV_Ehegatte"
        Me.rdb_Kind5_PKV_Ehegatte.Size = New System.Drawing.Size(186, 22)
        Me.rdb_Kind5_PKV_Ehegatte.TabIndex = 125
        Me.rdb_Kind5_PKV_Ehegatte.Text = "versichert bei Ehegatte"
        Me.rdb_Kind5_PKV_Ehegatte.UseVisualStyleBackColor = True
        '
        'rdb_Kind5_PKV_Antragsteller
        '
        Me.rdb_Kind5_PKV_Antragsteller.AutoSize = True
        Me.rdb_Kind5_PKV_Antragsteller.Checked = True
        Me.rdb_Kind5_PKV_Antragsteller.Location = New System.Drawing.Point(23, 34)
        Me.rdb_Kind5_PKV_Antragsteller.Name = "rdb_Kind5_PKV_Antragsteller"
        Me.rdb_Kind5_PKV_Antragsteller.Size = New System.Drawing.Size(209, 22)
        Me.rdb_Kind5_PKV_Antragsteller.TabIndex = 124
        Me.rdb_Kind5_PKV_Antragsteller.TabStop = True
        Me.rdb_Kind5_PKV_Antragsteller.Text = "versichert bei Antragsteller"
        Me.rdb_Kind5_PKV_Antragsteller.UseVisualStyleBackColor = True
        '
        'tb_Kind5_Erstattung_Vers
        '
        Me.tb_Kind5_Erstattung_Vers.Location = New System.Drawing.Point(665, 289)
        Me.tb_Kind5_Erstattung_Vers.Name = "tb_Kind5_Erstattung_Vers"
        Me.tb_Kind5_Erstattung_Vers.Size = New System.Drawing.Size(64, 26)
        Me.tb_Kind5_Erstattung_Vers.TabIndex = 122
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(639, 266)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(116, 16)
        Me.Label111.TabIndex = 123
        Me.Label111.Text = "Vers. erstattet (%)"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Kind5_Erstattung_Beihilfe
        '
        Me.tb_Kind5_Erstattung_Beihilfe.Location = New System.Drawing.Point(493, 286)
        Me.tb_Kind5_Erstattung_Beihilfe.Name = "tb_Kind5_Erstattung_Beihilfe"
        Me.tb_Kind5_Erstattung_Beihilfe.Size = New System.Drawing.Size(64, 26)
        Me.tb_Kind5_Erstattung_Beihilfe.TabIndex = 113
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(471, 265)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(134, 16)
        Me.Label89.TabIndex = 114
        Me.Label89.Text = "Beihilfe erstattet (%)"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_Kind5_Geburtstag
        '
        Me.dtp_Kind5_Geburtstag.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Kind5_Geburtstag.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Kind5_Geburtstag.Location = New System.Drawing.Point(168, 46)
        Me.dtp_Kind5_Geburtstag.Name = "dtp_Kind5_Geburtstag"
        Me.dtp_Kind5_Geburtstag.Size = New System.Drawing.Size(106, 21)
        Me.dtp_Kind5_Geburtstag.TabIndex = 112
        '
        'chk_Kind5_Beihilfeberechtigt
        '
        Me.chk_Kind5_Beihilfeberechtigt.AutoSize = True
        Me.chk_Kind5_Beihilfeberechtigt.Location = New System.Drawing.Point(475, 234)
        Me.chk_Kind5_Beihilfeberechtigt.Name = "chk_Kind5_Beihilfeberechtigt"
        Me.chk_Kind5_Beihilfeberechtigt.Size = New System.Drawing.Size(301, 22)
        Me.chk_Kind5_Beihilfeberechtigt.TabIndex = 78
        Me.chk_Kind5_Beihilfeberechtigt.Text = "beihilfeberechtigt über den Antragsteller"
        Me.chk_Kind5_Beihilfeberechtigt.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(117, 81)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(308, 16)
        Me.Label51.TabIndex = 77
        Me.Label51.Text = "Nachname nur wenn vom Antragsteller abweicht"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Kind5_Vorname
        '
        Me.tb_Kind5_Vorname.Location = New System.Drawing.Point(168, 14)
        Me.tb_Kind5_Vorname.Name = "tb_Kind5_Vorname"
        Me.tb_Kind5_Vorname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Kind5_Vorname.TabIndex = 71
        '
        'tb_Kind5_Nachname
        '
        Me.tb_Kind5_Nachname.Location = New System.Drawing.Point(172, 98)
        Me.tb_Kind5_Nachname.Name = "tb_Kind5_Nachname"
        Me.tb_Kind5_Nachname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Kind5_Nachname.TabIndex = 75
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(78, 47)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(77, 16)
        Me.Label52.TabIndex = 76
        Me.Label52.Text = "Geburtstag"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(89, 17)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(64, 16)
        Me.Label53.TabIndex = 74
        Me.Label53.Text = "Vorname"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(78, 104)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(73, 16)
        Me.Label54.TabIndex = 72
        Me.Label54.Text = "Nachname"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_Impfstatus_Kind5
        '
        Me.btn_Impfstatus_Kind5.BackColor = System.Drawing.Color.Coral
        Me.btn_Impfstatus_Kind5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Impfstatus_Kind5.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Impfstatus_Kind5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Impfstatus_Kind5.Image = CType(resources.GetObject("btn_Impfstatus_Kind5.Image"), System.Drawing.Image)
        Me.btn_Impfstatus_Kind5.Location = New System.Drawing.Point(816, 45)
        Me.btn_Impfstatus_Kind5.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Impfstatus_Kind5.Name = "btn_Impfstatus_Kind5"
        Me.btn_Impfstatus_Kind5.Size = New System.Drawing.Size(89, 80)
        Me.btn_Impfstatus_Kind5.TabIndex = 124
        Me.btn_Impfstatus_Kind5.Text = "Impfstatus"
        Me.btn_Impfstatus_Kind5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Impfstatus_Kind5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_Impfstatus_Kind5.UseVisualStyleBackColor = False
        '
        'Kind6
        '
        Me.Kind6.Controls.Add(Me.btn_Kind6_löschen)
        Me.Kind6.Controls.Add(Me.Label164)
        Me.Kind6.Controls.Add(Me.btn_Impfstatus_Kind6)
        Me.Kind6.Controls.Add(Me.grp_Adresse_Kind6)
        Me.Kind6.Controls.Add(Me.grp_Kind6_PKV)
        Me.Kind6.Controls.Add(Me.tb_Kind6_Erstattung_Vers)
        Me.Kind6.Controls.Add(Me.Label137)
        Me.Kind6.Controls.Add(Me.tb_Kind6_Erstattung_Beihilfe)
        Me.Kind6.Controls.Add(Me.Label138)
        Me.Kind6.Controls.Add(Me.dtp_Kind6_Geburtstag)
        Me.Kind6.Controls.Add(Me.chk_Kind6_Beihilfeberechtigt)
        Me.Kind6.Controls.Add(Me.Label139)
        Me.Kind6.Controls.Add(Me.tb_Kind6_Vorname)
        Me.Kind6.Controls.Add(Me.tb_Kind6_Nachname)
        Me.Kind6.Controls.Add(Me.Label140)
        Me.Kind6.Controls.Add(Me.Label141)
        Me.Kind6.Controls.Add(Me.Label142)
        Me.Kind6.Location = New System.Drawing.Point(4, 27)
        Me.Kind6.Name = "Kind6"
        Me.Kind6.Padding = New System.Windows.Forms.Padding(3)
        Me.Kind6.Size = New System.Drawing.Size(927, 404)
        Me.Kind6.TabIndex = 7
        Me.Kind6.Text = "6. Kind"
        Me.Kind6.UseVisualStyleBackColor = True
        '
        'btn_Kind6_löschen
        '
        Me.btn_Kind6_löschen.Image = My.Resources.Resources.löschen48
        Me.btn_Kind6_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Kind6_löschen.Location = New System.Drawing.Point(810, 144)
        Me.btn_Kind6_löschen.Name = "btn_Kind6_löschen"
        Me.btn_Kind6_löschen.Size = New System.Drawing.Size(97, 61)
        Me.btn_Kind6_löschen.TabIndex = 188
        Me.btn_Kind6_löschen.Text = "Kind 6 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "löschen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_Kind6_löschen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Kind6_löschen.UseVisualStyleBackColor = True
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(790, 11)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(122, 32)
        Me.Label164.TabIndex = 187
        Me.Label164.Text = "ab und zu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Impfstatus prüfen! "
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Impfstatus_Kind6
        '
        Me.btn_Impfstatus_Kind6.BackColor = System.Drawing.Color.Coral
        Me.btn_Impfstatus_Kind6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Impfstatus_Kind6.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Impfstatus_Kind6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Impfstatus_Kind6.Image = CType(resources.GetObject("btn_Impfstatus_Kind6.Image"), System.Drawing.Image)
        Me.btn_Impfstatus_Kind6.Location = New System.Drawing.Point(810, 47)
        Me.btn_Impfstatus_Kind6.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Impfstatus_Kind6.Name = "btn_Impfstatus_Kind6"
        Me.btn_Impfstatus_Kind6.Size = New System.Drawing.Size(89, 80)
        Me.btn_Impfstatus_Kind6.TabIndex = 186
        Me.btn_Impfstatus_Kind6.Text = "Impfstatus"
        Me.btn_Impfstatus_Kind6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Impfstatus_Kind6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_Impfstatus_Kind6.UseVisualStyleBackColor = False
        '
        'grp_Adresse_Kind6
        '
        Me.grp_Adresse_Kind6.Controls.Add(Me.btn_Adresse_Antragsteller_Kind6)
        Me.grp_Adresse_Kind6.Controls.Add(Me.tb_Telefon_Kind6)
        Me.grp_Adresse_Kind6.Controls.Add(Me.Label131)
        Me.grp_Adresse_Kind6.Controls.Add(Me.tb_Weg_Kind6)
        Me.grp_Adresse_Kind6.Controls.Add(Me.Label132)
        Me.grp_Adresse_Kind6.Controls.Add(Me.tb_Ort_Kind6)
        Me.grp_Adresse_Kind6.Controls.Add(Me.Label133)
        Me.grp_Adresse_Kind6.Controls.Add(Me.tb_PLZ_Kind6)
        Me.grp_Adresse_Kind6.Controls.Add(Me.Label134)
        Me.grp_Adresse_Kind6.Location = New System.Drawing.Point(24, 140)
        Me.grp_Adresse_Kind6.Name = "grp_Adresse_Kind6"
        Me.grp_Adresse_Kind6.Size = New System.Drawing.Size(425, 214)
        Me.grp_Adresse_Kind6.TabIndex = 185
        Me.grp_Adresse_Kind6.TabStop = False
        Me.grp_Adresse_Kind6.Text = "Adresse bei eigener PKV"
        '
        'btn_Adresse_Antragsteller_Kind6
        '
        Me.btn_Adresse_Antragsteller_Kind6.BackColor = System.Drawing.Color.Silver
        Me.btn_Adresse_Antragsteller_Kind6.Location = New System.Drawing.Point(171, 130)
        Me.btn_Adresse_Antragsteller_Kind6.Name = "btn_Adresse_Antragsteller_Kind6"
        Me.btn_Adresse_Antragsteller_Kind6.Size = New System.Drawing.Size(158, 58)
        Me.btn_Adresse_Antragsteller_Kind6.TabIndex = 179
        Me.btn_Adresse_Antragsteller_Kind6.Text = "Adresse wie Antragsteller"
        Me.btn_Adresse_Antragsteller_Kind6.UseVisualStyleBackColor = False
        '
        'tb_Telefon_Kind6
        '
        Me.tb_Telefon_Kind6.Location = New System.Drawing.Point(171, 94)
        Me.tb_Telefon_Kind6.Name = "tb_Telefon_Kind6"
        Me.tb_Telefon_Kind6.Size = New System.Drawing.Size(208, 26)
        Me.tb_Telefon_Kind6.TabIndex = 178
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(103, 99)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(55, 16)
        Me.Label131.TabIndex = 177
        Me.Label131.Text = "Telefon"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Weg_Kind6
        '
        Me.tb_Weg_Kind6.Location = New System.Drawing.Point(171, 70)
        Me.tb_Weg_Kind6.Name = "tb_Weg_Kind6"
        Me.tb_Weg_Kind6.Size = New System.Drawing.Size(208, 26)
        Me.tb_Weg_Kind6.TabIndex = 176
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(109, 74)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(48, 16)
        Me.Label132.TabIndex = 175
        Me.Label132.Text = "Straße"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Ort_Kind6
        '
        Me.tb_Ort_Kind6.Location = New System.Drawing.Point(171, 49)
        Me.tb_Ort_Kind6.Name = "tb_Ort_Kind6"
        Me.tb_Ort_Kind6.Size = New System.Drawing.Size(208, 26)
        Me.tb_Ort_Kind6.TabIndex = 174
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(121, 54)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(27, 16)
        Me.Label133.TabIndex = 173
        Me.Label133.Text = "Ort"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_PLZ_Kind6
        '
        Me.tb_PLZ_Kind6.Location = New System.Drawing.Point(171, 28)
        Me.tb_PLZ_Kind6.MaxLength = 5
        Me.tb_PLZ_Kind6.Name = "tb_PLZ_Kind6"
        Me.tb_PLZ_Kind6.Size = New System.Drawing.Size(64, 26)
        Me.tb_PLZ_Kind6.TabIndex = 172
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(121, 33)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(32, 16)
        Me.Label134.TabIndex = 171
        Me.Label134.Text = "PLZ"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp_Kind6_PKV
        '
        Me.grp_Kind6_PKV.Controls.Add(Me.lbl_Vers_Kind6)
        Me.grp_Kind6_PKV.Controls.Add(Me.rdb_Kind6_eigene_PKV)
        Me.grp_Kind6_PKV.Controls.Add(Me.lbl_INFO_KV6)
        Me.grp_Kind6_PKV.Controls.Add(Me.rdb_Kind6_PKV_Ehegatte)
        Me.grp_Kind6_PKV.Controls.Add(Me.rdb_Kind6_PKV_Antragsteller)
        Me.grp_Kind6_PKV.Location = New System.Drawing.Point(477, 14)
        Me.grp_Kind6_PKV.Name = "grp_Kind6_PKV"
        Me.grp_Kind6_PKV.Size = New System.Drawing.Size(249, 195)
        Me.grp_Kind6_PKV.TabIndex = 184
        Me.grp_Kind6_PKV.TabStop = False
        Me.grp_Kind6_PKV.Text = "Welche Krankenversicherung?"
        '
        'lbl_Vers_Kind6
        '
        Me.lbl_Vers_Kind6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_Kind6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vers_Kind6.Location = New System.Drawing.Point(25, 123)
        Me.lbl_Vers_Kind6.Name = "lbl_Vers_Kind6"
        Me.lbl_Vers_Kind6.Size = New System.Drawing.Size(218, 24)
        Me.lbl_Vers_Kind6.TabIndex = 132
        Me.lbl_Vers_Kind6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdb_Kind6_eigene_PKV
        '
        Me.rdb_Kind6_eigene_PKV.AutoSize = True
        Me.rdb_Kind6_eigene_PKV.Location = New System.Drawing.Point(23, 98)
        Me.rdb_Kind6_eigene_PKV.Name = "rdb_Kind6_eigene_PKV"
        Me.rdb_Kind6_eigene_PKV.Size = New System.Drawing.Size(111, 22)
        Me.rdb_Kind6_eigene_PKV.TabIndex = 131
        Me.rdb_Kind6_eigene_PKV.Text = "eigene PKV"
        Me.rdb_Kind6_eigene_PKV.UseVisualStyleBackColor = True
        '
        'lbl_INFO_KV6
        '
        Me.lbl_INFO_KV6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_INFO_KV6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_INFO_KV6.Image = CType(resources.GetObject("lbl_INFO_KV6.Image"), System.Drawing.Image)
        Me.lbl_INFO_KV6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_INFO_KV6.Location = New System.Drawing.Point(23, 154)
        Me.lbl_INFO_KV6.Name = "lbl_INFO_KV6"
        Me.lbl_INFO_KV6.Size = New System.Drawing.Size(182, 34)
        Me.lbl_INFO_KV6.TabIndex = 130
        Me.lbl_INFO_KV6.Text = "unterschiedliche PKV"
        Me.lbl_INFO_KV6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdb_Kind6_PKV_Ehegatte
        '
        Me.rdb_Kind6_PKV_Ehegatte.AutoSize = True
        Me.rdb_Kind6_PKV_Ehegatte.Location = New System.Drawing.Point(23, 66)
        Me.rdb_Kind6_PKV_Ehegatte.Name = "rdb_Kind6_PKV_Ehegatte"
        Me.rdb_Kind6_PKV_Ehegatte.Size = New System.Drawing.Size(186, 22)
        Me.rdb_Kind6_PKV_Ehegatte.TabIndex = 125
        Me.rdb_Kind6_PKV_Ehegatte.Text = "versichert bei Ehegatte"
        Me.rdb_Kind6_PKV_Ehegatte.UseVisualStyleBackColor = True
        '
        'rdb_Kind6_PKV_Antragsteller
        '
        Me.rdb_Kind6_PKV_Antragsteller.AutoSize = True
        Me.rdb_Kind6_PKV_Antragsteller.Checked = True
        Me.rdb_Kind6_PKV_Antragsteller.Location = New System.Drawing.Point(23, 34)
        Me.rdb_Kind6_PKV_Antragsteller.Name = "rdb_Kind6_PKV_Antragsteller"
        Me.rdb_Kind6_PKV_Antragsteller.Size = New System.Drawing.Size(209, 22)
        Me.rdb_Kind6_PKV_Antragsteller.TabIndex = 124
        Me.rdb_Kind6_PKV_Antragsteller.TabStop = True
        Me.rdb_Kind6_PKV_Antragsteller.Text = "versichert bei Antragsteller"
        Me.rdb_Kind6_PKV_Antragsteller.UseVisualStyleBackColor = True
        '
        'tb_Kind6_Erstattung_Vers
        '
        Me.tb_Kind6_Erstattung_Vers.Location = New System.Drawing.Point(674, 289)
        Me.tb_Kind6_Erstattung_Vers.Name = "tb_Kind6_Erstattung_Vers"
        Me.tb_Kind6_Erstattung_Vers.Size = New System.Drawing.Size(64, 26)
        Me.tb_Kind6_Erstattung_Vers.TabIndex = 182
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(648, 266)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(116, 16)
        Me.Label137.TabIndex = 183
        Me.Label137.Text = "Vers. erstattet (%)"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Kind6_Erstattung_Beihilfe
        '
        Me.tb_Kind6_Erstattung_Beihilfe.Location = New System.Drawing.Point(502, 286)
        Me.tb_Kind6_Erstattung_Beihilfe.Name = "tb_Kind6_Erstattung_Beihilfe"
        Me.tb_Kind6_Erstattung_Beihilfe.Size = New System.Drawing.Size(64, 26)
        Me.tb_Kind6_Erstattung_Beihilfe.TabIndex = 180
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(480, 265)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(134, 16)
        Me.Label138.TabIndex = 181
        Me.Label138.Text = "Beihilfe erstattet (%)"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_Kind6_Geburtstag
        '
        Me.dtp_Kind6_Geburtstag.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Kind6_Geburtstag.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Kind6_Geburtstag.Location = New System.Drawing.Point(177, 46)
        Me.dtp_Kind6_Geburtstag.Name = "dtp_Kind6_Geburtstag"
        Me.dtp_Kind6_Geburtstag.Size = New System.Drawing.Size(106, 21)
        Me.dtp_Kind6_Geburtstag.TabIndex = 179
        '
        'chk_Kind6_Beihilfeberechtigt
        '
        Me.chk_Kind6_Beihilfeberechtigt.AutoSize = True
        Me.chk_Kind6_Beihilfeberechtigt.Location = New System.Drawing.Point(484, 234)
        Me.chk_Kind6_Beihilfeberechtigt.Name = "chk_Kind6_Beihilfeberechtigt"
        Me.chk_Kind6_Beihilfeberechtigt.Size = New System.Drawing.Size(301, 22)
        Me.chk_Kind6_Beihilfeberechtigt.TabIndex = 178
        Me.chk_Kind6_Beihilfeberechtigt.Text = "beihilfeberechtigt über den Antragsteller"
        Me.chk_Kind6_Beihilfeberechtigt.UseVisualStyleBackColor = True
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(126, 81)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(308, 16)
        Me.Label139.TabIndex = 177
        Me.Label139.Text = "Nachname nur wenn vom Antragsteller abweicht"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Kind6_Vorname
        '
        Me.tb_Kind6_Vorname.Location = New System.Drawing.Point(177, 14)
        Me.tb_Kind6_Vorname.Name = "tb_Kind6_Vorname"
        Me.tb_Kind6_Vorname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Kind6_Vorname.TabIndex = 172
        '
        'tb_Kind6_Nachname
        '
        Me.tb_Kind6_Nachname.Location = New System.Drawing.Point(181, 98)
        Me.tb_Kind6_Nachname.Name = "tb_Kind6_Nachname"
        Me.tb_Kind6_Nachname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Kind6_Nachname.TabIndex = 175
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(87, 47)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(77, 16)
        Me.Label140.TabIndex = 176
        Me.Label140.Text = "Geburtstag"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(98, 17)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(64, 16)
        Me.Label141.TabIndex = 174
        Me.Label141.Text = "Vorname"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(87, 104)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(73, 16)
        Me.Label142.TabIndex = 173
        Me.Label142.Text = "Nachname"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_schließen_Persdaten
        '
        Me.btn_schließen_Persdaten.BackColor = System.Drawing.Color.Silver
        Me.btn_schließen_Persdaten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_schließen_Persdaten.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_schließen_Persdaten.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_schließen_Persdaten.Image = My.Resources.Resources.Pfeil_links_48x48
        Me.btn_schließen_Persdaten.Location = New System.Drawing.Point(8, 19)
        Me.btn_schließen_Persdaten.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_schließen_Persdaten.Name = "btn_schließen_Persdaten"
        Me.btn_schließen_Persdaten.Size = New System.Drawing.Size(69, 58)
        Me.btn_schließen_Persdaten.TabIndex = 2
        Me.btn_schließen_Persdaten.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_schließen_Persdaten.UseVisualStyleBackColor = False
        '
        'lbl_Programm
        '
        Me.lbl_Programm.AutoSize = True
        Me.lbl_Programm.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Programm.Location = New System.Drawing.Point(309, 9)
        Me.lbl_Programm.Name = "lbl_Programm"
        Me.lbl_Programm.Size = New System.Drawing.Size(73, 23)
        Me.lbl_Programm.TabIndex = 3
        Me.lbl_Programm.Text = "Label2"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1, Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1587, 731)
        Me.ShapeContainer1.TabIndex = 4
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.DarkRed
        Me.LineShape1.BorderWidth = 2
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.SelectionColor = System.Drawing.Color.Tomato
        Me.LineShape1.Visible = False
        Me.LineShape1.X1 = 639
        Me.LineShape1.X2 = 1235
        Me.LineShape1.Y1 = 168
        Me.LineShape1.Y2 = 168
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BackColor = System.Drawing.Color.ForestGreen
        Me.RectangleShape2.BorderColor = System.Drawing.Color.Blue
        Me.RectangleShape2.BorderWidth = 3
        Me.RectangleShape2.CornerRadius = 5
        Me.RectangleShape2.Location = New System.Drawing.Point(481, 129)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(770, 405)
        Me.RectangleShape2.Visible = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderColor = System.Drawing.Color.Red
        Me.RectangleShape1.BorderWidth = 3
        Me.RectangleShape1.CornerRadius = 10
        Me.RectangleShape1.Location = New System.Drawing.Point(289, 2)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(621, 89)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusDatenweg, Me.ToolStripStatusVersion, Me.ToolStripStatusNutzer})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 707)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 15, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1587, 24)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusDatenweg
        '
        Me.ToolStripStatusDatenweg.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusDatenweg.BorderStyle = System.Windows.Forms.Border3DStyle.Bump
        Me.ToolStripStatusDatenweg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusDatenweg.Name = "ToolStripStatusDatenweg"
        Me.ToolStripStatusDatenweg.Size = New System.Drawing.Size(64, 19)
        Me.ToolStripStatusDatenweg.Text = "Datenweg"
        '
        'ToolStripStatusVersion
        '
        Me.ToolStripStatusVersion.BackColor = System.Drawing.Color.Silver
        Me.ToolStripStatusVersion.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusVersion.BorderStyle = System.Windows.Forms.Border3DStyle.Bump
        Me.ToolStripStatusVersion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusVersion.Name = "ToolStripStatusVersion"
        Me.ToolStripStatusVersion.Size = New System.Drawing.Size(49, 19)
        Me.ToolStripStatusVersion.Text = "Version"
        '
        'ToolStripStatusNutzer
        '
        Me.ToolStripStatusNutzer.Name = "ToolStripStatusNutzer"
        Me.ToolStripStatusNutzer.Size = New System.Drawing.Size(42, 19)
        Me.ToolStripStatusNutzer.Text = "Nutzer"
        '
        'Grp_Restaurieren
        '
        Me.Grp_Restaurieren.BackColor = System.Drawing.Color.PaleGreen
        Me.Grp_Restaurieren.Controls.Add(Me.lst_Volumes)
        Me.Grp_Restaurieren.Controls.Add(Me.lbl_Sicherungsverzeichnis)
        Me.Grp_Restaurieren.Controls.Add(Me.btn_Selber_Suchen)
        Me.Grp_Restaurieren.Controls.Add(Me.DaGr_Backup_PC)
        Me.Grp_Restaurieren.Controls.Add(Me.DaGr_Backup)
        Me.Grp_Restaurieren.Controls.Add(Me.btn_Suche_beenden)
        Me.Grp_Restaurieren.Controls.Add(Me.cmd_Hilfe_datenrestauration)
        Me.Grp_Restaurieren.Controls.Add(Me.lb_Gefunden)
        Me.Grp_Restaurieren.Controls.Add(Me.bt_PCnachSicherungen_durchsuchen)
        Me.Grp_Restaurieren.Controls.Add(Me.btn_zurück_Restaurieren)
        Me.Grp_Restaurieren.Controls.Add(Me.Label22)
        Me.Grp_Restaurieren.Controls.Add(Me.Label23)
        Me.Grp_Restaurieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grp_Restaurieren.Location = New System.Drawing.Point(184, 52)
        Me.Grp_Restaurieren.Name = "Grp_Restaurieren"
        Me.Grp_Restaurieren.Size = New System.Drawing.Size(252, 29)
        Me.Grp_Restaurieren.TabIndex = 38
        Me.Grp_Restaurieren.TabStop = False
        Me.Grp_Restaurieren.Text = " Daten Restaurieren  "
        Me.Grp_Restaurieren.Visible = False
        '
        'lst_Volumes
        '
        Me.lst_Volumes.FormattingEnabled = True
        Me.lst_Volumes.ItemHeight = 16
        Me.lst_Volumes.Location = New System.Drawing.Point(435, 21)
        Me.lst_Volumes.Name = "lst_Volumes"
        Me.lst_Volumes.Size = New System.Drawing.Size(229, 36)
        Me.lst_Volumes.TabIndex = 45
        Me.lst_Volumes.Visible = False
        '
        'lbl_Sicherungsverzeichnis
        '
        Me.lbl_Sicherungsverzeichnis.AutoEllipsis = True
        Me.lbl_Sicherungsverzeichnis.AutoSize = True
        Me.lbl_Sicherungsverzeichnis.Location = New System.Drawing.Point(500, 79)
        Me.lbl_Sicherungsverzeichnis.Name = "lbl_Sicherungsverzeichnis"
        Me.lbl_Sicherungsverzeichnis.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_Sicherungsverzeichnis.Size = New System.Drawing.Size(22, 16)
        Me.lbl_Sicherungsverzeichnis.TabIndex = 49
        Me.lbl_Sicherungsverzeichnis.Text = "W"
        Me.lbl_Sicherungsverzeichnis.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btn_Selber_Suchen
        '
        Me.btn_Selber_Suchen.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Selber_Suchen.Image = My.Resources.Resources.PC_Suchen
        Me.btn_Selber_Suchen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn_Selber_Suchen.Location = New System.Drawing.Point(670, 21)
        Me.btn_Selber_Suchen.Name = "btn_Selber_Suchen"
        Me.btn_Selber_Suchen.Size = New System.Drawing.Size(127, 60)
        Me.btn_Selber_Suchen.TabIndex = 48
        Me.btn_Selber_Suchen.Text = "selber Suchen"
        Me.btn_Selber_Suchen.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btn_Selber_Suchen.UseVisualStyleBackColor = False
        '
        'DaGr_Backup_PC
        '
        Me.DaGr_Backup_PC.AllowUserToAddRows = False
        Me.DaGr_Backup_PC.AllowUserToDeleteRows = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DaGr_Backup_PC.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        Me.DaGr_Backup_PC.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DaGr_Backup_PC.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DaGr_Backup_PC.ColumnHeadersHeight = 21
        Me.DaGr_Backup_PC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DaGr_Backup_PC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.DaGr_Backup_PC.Location = New System.Drawing.Point(4, 332)
        Me.DaGr_Backup_PC.MultiSelect = False
        Me.DaGr_Backup_PC.Name = "DaGr_Backup_PC"
        Me.DaGr_Backup_PC.ReadOnly = True
        Me.DaGr_Backup_PC.RowHeadersVisible = False
        Me.DaGr_Backup_PC.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DaGr_Backup_PC.Size = New System.Drawing.Size(985, 208)
        Me.DaGr_Backup_PC.TabIndex = 44
        Me.DaGr_Backup_PC.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn1.HeaderText = "vom"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 4
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Datei"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DaGr_Backup
        '
        Me.DaGr_Backup.AllowUserToAddRows = False
        Me.DaGr_Backup.AllowUserToDeleteRows = False
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DaGr_Backup.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        Me.DaGr_Backup.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DaGr_Backup.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DaGr_Backup.ColumnHeadersHeight = 21
        Me.DaGr_Backup.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DaGr_Backup.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.intDSNr, Me.Urkunde})
        Me.DaGr_Backup.Location = New System.Drawing.Point(10, 100)
        Me.DaGr_Backup.MultiSelect = False
        Me.DaGr_Backup.Name = "DaGr_Backup"
        Me.DaGr_Backup.ReadOnly = True
        Me.DaGr_Backup.RowHeadersVisible = False
        Me.DaGr_Backup.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DaGr_Backup.Size = New System.Drawing.Size(985, 183)
        Me.DaGr_Backup.TabIndex = 43
        Me.DaGr_Backup.TabStop = False
        '
        'intDSNr
        '
        Me.intDSNr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.intDSNr.DefaultCellStyle = DataGridViewCellStyle18
        Me.intDSNr.HeaderText = "vom"
        Me.intDSNr.MaxInputLength = 4
        Me.intDSNr.Name = "intDSNr"
        Me.intDSNr.ReadOnly = True
        Me.intDSNr.Width = 150
        '
        'Urkunde
        '
        Me.Urkunde.HeaderText = "Datei"
        Me.Urkunde.Name = "Urkunde"
        Me.Urkunde.ReadOnly = True
        Me.Urkunde.Width = 70
        '
        'btn_Suche_beenden
        '
        Me.btn_Suche_beenden.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Suche_beenden.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Suche_beenden.Location = New System.Drawing.Point(283, 20)
        Me.btn_Suche_beenden.Name = "btn_Suche_beenden"
        Me.btn_Suche_beenden.Size = New System.Drawing.Size(147, 54)
        Me.btn_Suche_beenden.TabIndex = 8
        Me.btn_Suche_beenden.Text = "Suche abbrechen (Doppelklick)"
        Me.btn_Suche_beenden.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Suche_beenden.UseVisualStyleBackColor = False
        Me.btn_Suche_beenden.Visible = False
        '
        'cmd_Hilfe_datenrestauration
        '
        Me.cmd_Hilfe_datenrestauration.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd_Hilfe_datenrestauration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Hilfe_datenrestauration.Image = My.Resources.Resources.Fragezeichen48
        Me.cmd_Hilfe_datenrestauration.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_Hilfe_datenrestauration.Location = New System.Drawing.Point(849, 20)
        Me.cmd_Hilfe_datenrestauration.Name = "cmd_Hilfe_datenrestauration"
        Me.cmd_Hilfe_datenrestauration.Size = New System.Drawing.Size(135, 57)
        Me.cmd_Hilfe_datenrestauration.TabIndex = 7
        Me.cmd_Hilfe_datenrestauration.Text = "Hilfe anzeigen"
        Me.cmd_Hilfe_datenrestauration.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_Hilfe_datenrestauration.UseVisualStyleBackColor = False
        '
        'lb_Gefunden
        '
        Me.lb_Gefunden.AutoEllipsis = True
        Me.lb_Gefunden.AutoSize = True
        Me.lb_Gefunden.Location = New System.Drawing.Point(6, 285)
        Me.lb_Gefunden.Name = "lb_Gefunden"
        Me.lb_Gefunden.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lb_Gefunden.Size = New System.Drawing.Size(78, 16)
        Me.lb_Gefunden.TabIndex = 6
        Me.lb_Gefunden.Text = "Gefunden:"
        Me.lb_Gefunden.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lb_Gefunden.Visible = False
        '
        'bt_PCnachSicherungen_durchsuchen
        '
        Me.bt_PCnachSicherungen_durchsuchen.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bt_PCnachSicherungen_durchsuchen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_PCnachSicherungen_durchsuchen.Location = New System.Drawing.Point(75, 19)
        Me.bt_PCnachSicherungen_durchsuchen.Name = "bt_PCnachSicherungen_durchsuchen"
        Me.bt_PCnachSicherungen_durchsuchen.Size = New System.Drawing.Size(202, 54)
        Me.bt_PCnachSicherungen_durchsuchen.TabIndex = 5
        Me.bt_PCnachSicherungen_durchsuchen.Text = "PC nach Datensicherungen durchsuchen"
        Me.bt_PCnachSicherungen_durchsuchen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_PCnachSicherungen_durchsuchen.UseVisualStyleBackColor = False
        '
        'btn_zurück_Restaurieren
        '
        Me.btn_zurück_Restaurieren.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_zurück_Restaurieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_zurück_Restaurieren.Image = My.Resources.Resources.Pfeil_links_48x48
        Me.btn_zurück_Restaurieren.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_zurück_Restaurieren.Location = New System.Drawing.Point(10, 20)
        Me.btn_zurück_Restaurieren.Name = "btn_zurück_Restaurieren"
        Me.btn_zurück_Restaurieren.Size = New System.Drawing.Size(59, 56)
        Me.btn_zurück_Restaurieren.TabIndex = 4
        Me.btn_zurück_Restaurieren.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_zurück_Restaurieren.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 307)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label22.Size = New System.Drawing.Size(707, 16)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Wählen Sie das Verzeichnis, aus dem die Daten wiederhergestellt werden sollen von " &
    "anderen Medien"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label23
        '
        Me.Label23.AutoEllipsis = True
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 80)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label23.Size = New System.Drawing.Size(479, 16)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Wählen Sie die Sicherung aus dem gesetzten Sicherungsverzeichnis"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_letzte_Datenrestauration
        '
        Me.lbl_letzte_Datenrestauration.AutoSize = True
        Me.lbl_letzte_Datenrestauration.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_letzte_Datenrestauration.Location = New System.Drawing.Point(3, 668)
        Me.lbl_letzte_Datenrestauration.Name = "lbl_letzte_Datenrestauration"
        Me.lbl_letzte_Datenrestauration.Size = New System.Drawing.Size(164, 16)
        Me.lbl_letzte_Datenrestauration.TabIndex = 42
        Me.lbl_letzte_Datenrestauration.Text = "letzte Datenrestauration:"
        '
        'grp_Versicherung
        '
        Me.grp_Versicherung.BackColor = System.Drawing.Color.PaleGreen
        Me.grp_Versicherung.Controls.Add(Me.lbl_nur_PKV)
        Me.grp_Versicherung.Controls.Add(Me.lbl_GKV)
        Me.grp_Versicherung.Controls.Add(Me.chk_Vers_Zuzahlungen_frei)
        Me.grp_Versicherung.Controls.Add(Me.rdb_VersDaten_Kind6)
        Me.grp_Versicherung.Controls.Add(Me.rdb_VersDaten_Kind5)
        Me.grp_Versicherung.Controls.Add(Me.rdb_VersDaten_Kind4)
        Me.grp_Versicherung.Controls.Add(Me.rdb_VersDaten_Kind3)
        Me.grp_Versicherung.Controls.Add(Me.rdb_VersDaten_Kind2)
        Me.grp_Versicherung.Controls.Add(Me.rdb_VersDaten_Kind1)
        Me.grp_Versicherung.Controls.Add(Me.LinkLabel_PKV)
        Me.grp_Versicherung.Controls.Add(Me.rdb_VersDaten_Ehegatte)
        Me.grp_Versicherung.Controls.Add(Me.rdb_VersDaten_VN)
        Me.grp_Versicherung.Controls.Add(Me.cmd_Hilfe)
        Me.grp_Versicherung.Controls.Add(Me.btn_Beitrag_nach_Erstattung)
        Me.grp_Versicherung.Controls.Add(Me.btn_Erstattung_nach_Beitrag)
        Me.grp_Versicherung.Controls.Add(Me.Button3)
        Me.grp_Versicherung.Controls.Add(Me.Button4)
        Me.grp_Versicherung.Controls.Add(Me.GroupBox4)
        Me.grp_Versicherung.Controls.Add(Me.GroupBox3)
        Me.grp_Versicherung.Controls.Add(Me.tb_Mail)
        Me.grp_Versicherung.Controls.Add(Me.lbl_Mail_Versicherung)
        Me.grp_Versicherung.Controls.Add(Me.tb_Fax)
        Me.grp_Versicherung.Controls.Add(Me.Label63)
        Me.grp_Versicherung.Controls.Add(Me.tb_Telefon)
        Me.grp_Versicherung.Controls.Add(Me.Label62)
        Me.grp_Versicherung.Controls.Add(Me.tb_Weg)
        Me.grp_Versicherung.Controls.Add(Me.Label61)
        Me.grp_Versicherung.Controls.Add(Me.tb_Ort)
        Me.grp_Versicherung.Controls.Add(Me.Label60)
        Me.grp_Versicherung.Controls.Add(Me.tb_Versicherungsnummer)
        Me.grp_Versicherung.Controls.Add(Me.Label59)
        Me.grp_Versicherung.Controls.Add(Me.btn_Speichern_Versicherung)
        Me.grp_Versicherung.Controls.Add(Me.cbo_Versicherung)
        Me.grp_Versicherung.Controls.Add(Me.Label55)
        Me.grp_Versicherung.Controls.Add(Me.btn_Versicherung_schließen)
        Me.grp_Versicherung.Location = New System.Drawing.Point(517, 50)
        Me.grp_Versicherung.Name = "grp_Versicherung"
        Me.grp_Versicherung.Size = New System.Drawing.Size(205, 31)
        Me.grp_Versicherung.TabIndex = 48
        Me.grp_Versicherung.TabStop = False
        Me.grp_Versicherung.Text = "Daten Versicherung"
        Me.grp_Versicherung.Visible = False
        '
        'lbl_nur_PKV
        '
        Me.lbl_nur_PKV.AutoSize = True
        Me.lbl_nur_PKV.BackColor = System.Drawing.Color.Khaki
        Me.lbl_nur_PKV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nur_PKV.Location = New System.Drawing.Point(835, 99)
        Me.lbl_nur_PKV.Name = "lbl_nur_PKV"
        Me.lbl_nur_PKV.Size = New System.Drawing.Size(155, 32)
        Me.lbl_nur_PKV.TabIndex = 86
        Me.lbl_nur_PKV.Text = "Programm nur für PKV." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "keine Beihilfe"
        Me.lbl_nur_PKV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_nur_PKV.Visible = False
        '
        'lbl_GKV
        '
        Me.lbl_GKV.AutoSize = True
        Me.lbl_GKV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_GKV.Location = New System.Drawing.Point(114, 115)
        Me.lbl_GKV.Name = "lbl_GKV"
        Me.lbl_GKV.Size = New System.Drawing.Size(137, 16)
        Me.lbl_GKV.TabIndex = 85
        Me.lbl_GKV.Text = "freiwillig in der GKV"
        Me.lbl_GKV.Visible = False
        '
        'chk_Vers_Zuzahlungen_frei
        '
        Me.chk_Vers_Zuzahlungen_frei.AutoSize = True
        Me.chk_Vers_Zuzahlungen_frei.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Vers_Zuzahlungen_frei.Location = New System.Drawing.Point(15, 88)
        Me.chk_Vers_Zuzahlungen_frei.Name = "chk_Vers_Zuzahlungen_frei"
        Me.chk_Vers_Zuzahlungen_frei.Size = New System.Drawing.Size(261, 20)
        Me.chk_Vers_Zuzahlungen_frei.TabIndex = 84
        Me.chk_Vers_Zuzahlungen_frei.Text = "PKV übernimmt Rezept-Zuzahlungen"
        Me.chk_Vers_Zuzahlungen_frei.UseVisualStyleBackColor = True
        Me.chk_Vers_Zuzahlungen_frei.Visible = False
        '
        'rdb_VersDaten_Kind6
        '
        Me.rdb_VersDaten_Kind6.BackColor = System.Drawing.Color.LightGray
        Me.rdb_VersDaten_Kind6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_VersDaten_Kind6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdb_VersDaten_Kind6.Location = New System.Drawing.Point(549, 125)
        Me.rdb_VersDaten_Kind6.Name = "rdb_VersDaten_Kind6"
        Me.rdb_VersDaten_Kind6.Size = New System.Drawing.Size(221, 28)
        Me.rdb_VersDaten_Kind6.TabIndex = 83
        Me.rdb_VersDaten_Kind6.TabStop = True
        Me.rdb_VersDaten_Kind6.Text = "Kind6"
        Me.rdb_VersDaten_Kind6.UseVisualStyleBackColor = False
        '
        'rdb_VersDaten_Kind5
        '
        Me.rdb_VersDaten_Kind5.BackColor = System.Drawing.Color.LightGray
        Me.rdb_VersDaten_Kind5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_VersDaten_Kind5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdb_VersDaten_Kind5.Location = New System.Drawing.Point(549, 87)
        Me.rdb_VersDaten_Kind5.Name = "rdb_VersDaten_Kind5"
        Me.rdb_VersDaten_Kind5.Size = New System.Drawing.Size(221, 28)
        Me.rdb_VersDaten_Kind5.TabIndex = 82
        Me.rdb_VersDaten_Kind5.TabStop = True
        Me.rdb_VersDaten_Kind5.Text = "Kind5"
        Me.rdb_VersDaten_Kind5.UseVisualStyleBackColor = False
        '
        'rdb_VersDaten_Kind4
        '
        Me.rdb_VersDaten_Kind4.BackColor = System.Drawing.Color.LightGray
        Me.rdb_VersDaten_Kind4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_VersDaten_Kind4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdb_VersDaten_Kind4.Location = New System.Drawing.Point(549, 50)
        Me.rdb_VersDaten_Kind4.Name = "rdb_VersDaten_Kind4"
        Me.rdb_VersDaten_Kind4.Size = New System.Drawing.Size(221, 28)
        Me.rdb_VersDaten_Kind4.TabIndex = 81
        Me.rdb_VersDaten_Kind4.TabStop = True
        Me.rdb_VersDaten_Kind4.Text = "Kind4"
        Me.rdb_VersDaten_Kind4.UseVisualStyleBackColor = False
        '
        'rdb_VersDaten_Kind3
        '
        Me.rdb_VersDaten_Kind3.BackColor = System.Drawing.Color.LightGray
        Me.rdb_VersDaten_Kind3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_VersDaten_Kind3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdb_VersDaten_Kind3.Location = New System.Drawing.Point(549, 15)
        Me.rdb_VersDaten_Kind3.Name = "rdb_VersDaten_Kind3"
        Me.rdb_VersDaten_Kind3.Size = New System.Drawing.Size(221, 28)
        Me.rdb_VersDaten_Kind3.TabIndex = 80
        Me.rdb_VersDaten_Kind3.TabStop = True
        Me.rdb_VersDaten_Kind3.Text = "Kind3"
        Me.rdb_VersDaten_Kind3.UseVisualStyleBackColor = False
        '
        'rdb_VersDaten_Kind2
        '
        Me.rdb_VersDaten_Kind2.BackColor = System.Drawing.Color.LightGray
        Me.rdb_VersDaten_Kind2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_VersDaten_Kind2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdb_VersDaten_Kind2.Location = New System.Drawing.Point(314, 125)
        Me.rdb_VersDaten_Kind2.Name = "rdb_VersDaten_Kind2"
        Me.rdb_VersDaten_Kind2.Size = New System.Drawing.Size(221, 28)
        Me.rdb_VersDaten_Kind2.TabIndex = 79
        Me.rdb_VersDaten_Kind2.TabStop = True
        Me.rdb_VersDaten_Kind2.Text = "Kind2"
        Me.rdb_VersDaten_Kind2.UseVisualStyleBackColor = False
        '
        'rdb_VersDaten_Kind1
        '
        Me.rdb_VersDaten_Kind1.BackColor = System.Drawing.Color.LightGray
        Me.rdb_VersDaten_Kind1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_VersDaten_Kind1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdb_VersDaten_Kind1.Location = New System.Drawing.Point(314, 89)
        Me.rdb_VersDaten_Kind1.Name = "rdb_VersDaten_Kind1"
        Me.rdb_VersDaten_Kind1.Size = New System.Drawing.Size(219, 28)
        Me.rdb_VersDaten_Kind1.TabIndex = 78
        Me.rdb_VersDaten_Kind1.TabStop = True
        Me.rdb_VersDaten_Kind1.Text = "Kind1"
        Me.rdb_VersDaten_Kind1.UseVisualStyleBackColor = False
        '
        'LinkLabel_PKV
        '
        Me.LinkLabel_PKV.BackColor = System.Drawing.Color.PeachPuff
        Me.LinkLabel_PKV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel_PKV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_PKV.Image = My.Resources.Resources.Fernwartung48x481
        Me.LinkLabel_PKV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel_PKV.Location = New System.Drawing.Point(15, 479)
        Me.LinkLabel_PKV.Name = "LinkLabel_PKV"
        Me.LinkLabel_PKV.Size = New System.Drawing.Size(273, 37)
        Me.LinkLabel_PKV.TabIndex = 77
        Me.LinkLabel_PKV.TabStop = True
        Me.LinkLabel_PKV.Text = "Bundesnetzagentur"
        Me.LinkLabel_PKV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdb_VersDaten_Ehegatte
        '
        Me.rdb_VersDaten_Ehegatte.BackColor = System.Drawing.Color.LightGray
        Me.rdb_VersDaten_Ehegatte.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdb_VersDaten_Ehegatte.Location = New System.Drawing.Point(314, 49)
        Me.rdb_VersDaten_Ehegatte.Name = "rdb_VersDaten_Ehegatte"
        Me.rdb_VersDaten_Ehegatte.Size = New System.Drawing.Size(219, 29)
        Me.rdb_VersDaten_Ehegatte.TabIndex = 76
        Me.rdb_VersDaten_Ehegatte.TabStop = True
        Me.rdb_VersDaten_Ehegatte.Text = "Ehegatte"
        Me.rdb_VersDaten_Ehegatte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdb_VersDaten_Ehegatte.UseVisualStyleBackColor = False
        '
        'rdb_VersDaten_VN
        '
        Me.rdb_VersDaten_VN.BackColor = System.Drawing.Color.PeachPuff
        Me.rdb_VersDaten_VN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdb_VersDaten_VN.Location = New System.Drawing.Point(314, 14)
        Me.rdb_VersDaten_VN.Name = "rdb_VersDaten_VN"
        Me.rdb_VersDaten_VN.Size = New System.Drawing.Size(219, 27)
        Me.rdb_VersDaten_VN.TabIndex = 75
        Me.rdb_VersDaten_VN.TabStop = True
        Me.rdb_VersDaten_VN.Text = "Beihilfeberechtigter"
    End Sub

End Class
