Partial Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    'Für den Windows Form-Designer ist folgende Prozedur erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Hauptmenü))
        Me.rdb_VersDaten_VN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdb_VersDaten_VN.UseVisualStyleBackColor = False
        Me.cmd_Hilfe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd_Hilfe.Cursor = System.Windows.Forms.Cursors.Help
        Me.cmd_Hilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Hilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Hilfe.Image = My.Resources.Resources.Fragezeichen48
        Me.cmd_Hilfe.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_Hilfe.Location = New System.Drawing.Point(872, 20)
        Me.cmd_Hilfe.Name = "cmd_Hilfe"
        Me.cmd_Hilfe.Size = New System.Drawing.Size(121, 63)
        Me.cmd_Hilfe.TabIndex = 72
        Me.cmd_Hilfe.Text = "Hilfe anzeigen"
        Me.cmd_Hilfe.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_Hilfe.UseVisualStyleBackColor = False
        '
        'btn_Beitrag_nach_Erstattung
        '
        Me.btn_Beitrag_nach_Erstattung.BackColor = System.Drawing.Color.Orange
        Me.btn_Beitrag_nach_Erstattung.Image = CType(resources.GetObject("btn_Beitrag_nach_Erstattung.Image"), System.Drawing.Image)
        Me.btn_Beitrag_nach_Erstattung.Location = New System.Drawing.Point(633, 231)
        Me.btn_Beitrag_nach_Erstattung.Name = "btn_Beitrag_nach_Erstattung"
        Me.btn_Beitrag_nach_Erstattung.Size = New System.Drawing.Size(33, 29)
        Me.btn_Beitrag_nach_Erstattung.TabIndex = 71
        Me.btn_Beitrag_nach_Erstattung.UseVisualStyleBackColor = False
        '
        'btn_Erstattung_nach_Beitrag
        '
        Me.btn_Erstattung_nach_Beitrag.BackColor = System.Drawing.Color.Orange
        Me.btn_Erstattung_nach_Beitrag.Image = CType(resources.GetObject("btn_Erstattung_nach_Beitrag.Image"), System.Drawing.Image)
        Me.btn_Erstattung_nach_Beitrag.Location = New System.Drawing.Point(633, 266)
        Me.btn_Erstattung_nach_Beitrag.Name = "btn_Erstattung_nach_Beitrag"
        Me.btn_Erstattung_nach_Beitrag.Size = New System.Drawing.Size(33, 29)
        Me.btn_Erstattung_nach_Beitrag.TabIndex = 70
        Me.btn_Erstattung_nach_Beitrag.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Silver
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(670, 167)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(314, 51)
        Me.Button3.TabIndex = 69
        Me.Button3.Text = "Erstattungskonto Versicherung auch" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "als Erstattungskonto f" &
    "ür Beihilfe setzen"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Silver
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(310, 164)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(318, 51)
        Me.Button4.TabIndex = 68
        Me.Button4.Text = "Beitragskonto Versicherung auch" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "als Erstattungskonto für B" &
    "eihilfe setzen"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.tb_Erstattungskonto_Inhaber)
        Me.GroupBox4.Controls.Add(Me.Label99)
        Me.GroupBox4.Controls.Add(Me.tb_Erstattungskonto_KontoNr)
        Me.GroupBox4.Controls.Add(Me.tb_Erstattungskonto_BLZ)
        Me.GroupBox4.Controls.Add(Me.tb_Erstattungskonto_IBAN)
        Me.GroupBox4.Controls.Add(Me.Label102)
        Me.GroupBox4.Controls.Add(Me.tb_Erstattungskonto_BIC)
        Me.GroupBox4.Controls.Add(Me.Label103)
        Me.GroupBox4.Controls.Add(Me.tb_Erstattungskonto_Bank)
        Me.GroupBox4.Controls.Add(Me.Label104)
        Me.GroupBox4.Location = New System.Drawing.Point(672, 218)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(325, 246)
        Me.GroupBox4.TabIndex = 60
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Erstattungskonto"
        '
        'tb_Erstattungskonto_Inhaber
        '
        Me.tb_Erstattungskonto_Inhaber.Location = New System.Drawing.Point(6, 202)
        Me.tb_Erstattungskonto_Inhaber.Name = "tb_Erstattungskonto_Inhaber"
        Me.tb_Erstattungskonto_Inhaber.Size = New System.Drawing.Size(309, 26)
        Me.tb_Erstattungskonto_Inhaber.TabIndex = 74
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(4, 181)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(94, 16)
        Me.Label99.TabIndex = 73
        Me.Label99.Text = "Kontoinhaber"
        '
        'tb_Erstattungskonto_KontoNr
        '
        Me.tb_Erstattungskonto_KontoNr.Location = New System.Drawing.Point(165, 106)
        Me.tb_Erstattungskonto_KontoNr.Name = "tb_Erstattungskonto_KontoNr"
        Me.tb_Erstattungskonto_KontoNr.Size = New System.Drawing.Size(70, 26)
        Me.tb_Erstattungskonto_KontoNr.TabIndex = 72
        Me.tb_Erstattungskonto_KontoNr.Text = "frei"
        Me.tb_Erstattungskonto_KontoNr.Visible = False
        '
        'tb_Erstattungskonto_BLZ
        '
        Me.tb_Erstattungskonto_BLZ.Location = New System.Drawing.Point(165, 76)
        Me.tb_Erstattungskonto_BLZ.MaxLength = 10
        Me.tb_Erstattungskonto_BLZ.Name = "tb_Erstattungskonto_BLZ"
        Me.tb_Erstattungskonto_BLZ.Size = New System.Drawing.Size(99, 26)
        Me.tb_Erstattungskonto_BLZ.TabIndex = 70
        Me.tb_Erstattungskonto_BLZ.Text = "frei"
        Me.tb_Erstattungskonto_BLZ.Visible = False
        '
        'tb_Erstattungskonto_IBAN
        '
        Me.tb_Erstattungskonto_IBAN.Location = New System.Drawing.Point(12, 140)
        Me.tb_Erstattungskonto_IBAN.MaxLength = 22
        Me.tb_Erstattungskonto_IBAN.Name = "tb_Erstattungskonto_IBAN"
        Me.tb_Erstattungskonto_IBAN.Size = New System.Drawing.Size(309, 26)
        Me.tb_Erstattungskonto_IBAN.TabIndex = 68
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(9, 120)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(43, 16)
        Me.Label102.TabIndex = 67
        Me.Label102.Text = "IBAN "
        '
        'tb_Erstattungskonto_BIC
        '
        Me.tb_Erstattungskonto_BIC.Location = New System.Drawing.Point(12, 90)
        Me.tb_Erstattungskonto_BIC.MaxLength = 11
        Me.tb_Erstattungskonto_BIC.Name = "tb_Erstattungskonto_BIC"
        Me.tb_Erstattungskonto_BIC.Size = New System.Drawing.Size(139, 26)
        Me.tb_Erstattungskonto_BIC.TabIndex = 66
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(12, 69)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(30, 16)
        Me.Label103.TabIndex = 65
        Me.Label103.Text = "BIC"
        '
        'tb_Erstattungskonto_Bank
        '
        Me.tb_Erstattungskonto_Bank.Location = New System.Drawing.Point(12, 40)
        Me.tb_Erstattungskonto_Bank.Name = "tb_Erstattungskonto_Bank"
        Me.tb_Erstattungskonto_Bank.Size = New System.Drawing.Size(309, 26)
        Me.tb_Erstattungskonto_Bank.TabIndex = 64
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(8, 21)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(209, 16)
        Me.Label104.TabIndex = 63
        Me.Label104.Text = "Name und Sitz des Geldinstituts"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.tb_Beitragskonto_Kontoinhaber)
        Me.GroupBox3.Controls.Add(Me.Label93)
        Me.GroupBox3.Controls.Add(Me.tb_Beitragskonto_KontoNr)
        Me.GroupBox3.Controls.Add(Me.tb_Beitragskonto_BLZ)
        Me.GroupBox3.Controls.Add(Me.tb_Beitragskonto_IBAN)
        Me.GroupBox3.Controls.Add(Me.Label96)
        Me.GroupBox3.Controls.Add(Me.tb_Beitragskonto_BIC)
        Me.GroupBox3.Controls.Add(Me.Label97)
        Me.GroupBox3.Controls.Add(Me.tb_Beitragskonto_Bank)
        Me.GroupBox3.Controls.Add(Me.Label98)
        Me.GroupBox3.Location = New System.Drawing.Point(303, 218)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(325, 246)
        Me.GroupBox3.TabIndex = 59
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Beitragskonto"
        '
        'tb_Beitragskonto_Kontoinhaber
        '
        Me.tb_Beitragskonto_Kontoinhaber.Location = New System.Drawing.Point(13, 202)
        Me.tb_Beitragskonto_Kontoinhaber.Name = "tb_Beitragskonto_Kontoinhaber"
        Me.tb_Beitragskonto_Kontoinhaber.Size = New System.Drawing.Size(309, 26)
        Me.tb_Beitragskonto_Kontoinhaber.TabIndex = 74
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(12, 181)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(94, 16)
        Me.Label93.TabIndex = 73
        Me.Label93.Text = "Kontoinhaber"
        '
        'tb_Beitragskonto_KontoNr
        '
        Me.tb_Beitragskonto_KontoNr.Location = New System.Drawing.Point(163, 104)
        Me.tb_Beitragskonto_KontoNr.Name = "tb_Beitragskonto_KontoNr"
        Me.tb_Beitragskonto_KontoNr.Size = New System.Drawing.Size(91, 26)
        Me.tb_Beitragskonto_KontoNr.TabIndex = 72
        Me.tb_Beitragskonto_KontoNr.Text = "frei"
        Me.tb_Beitragskonto_KontoNr.Visible = False
        '
        'tb_Beitragskonto_BLZ
        '
        Me.tb_Beitragskonto_BLZ.Location = New System.Drawing.Point(163, 73)
        Me.tb_Beitragskonto_BLZ.MaxLength = 10
        Me.tb_Beitragskonto_BLZ.Name = "tb_Beitragskonto_BLZ"
        Me.tb_Beitragskonto_BLZ.Size = New System.Drawing.Size(135, 26)
        Me.tb_Beitragskonto_BLZ.TabIndex = 70
        Me.tb_Beitragskonto_BLZ.Text = "frei"
        Me.tb_Beitragskonto_BLZ.Visible = False
        '
        'tb_Beitragskonto_IBAN
        '
        Me.tb_Beitragskonto_IBAN.Location = New System.Drawing.Point(12, 140)
        Me.tb_Beitragskonto_IBAN.MaxLength = 22
        Me.tb_Beitragskonto_IBAN.Name = "tb_Beitragskonto_IBAN"
        Me.tb_Beitragskonto_IBAN.Size = New System.Drawing.Size(309, 26)
        Me.tb_Beitragskonto_IBAN.TabIndex = 68
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(9, 120)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(43, 16)
        Me.Label96.TabIndex = 67
        Me.Label96.Text = "IBAN "
        '
        'tb_Beitragskonto_BIC
        '
        Me.tb_Beitragskonto_BIC.Location = New System.Drawing.Point(12, 90)
        Me.tb_Beitragskonto_BIC.MaxLength = 11
        Me.tb_Beitragskonto_BIC.Name = "tb_Beitragskonto_BIC"
        Me.tb_Beitragskonto_BIC.Size = New System.Drawing.Size(139, 26)
        Me.tb_Beitragskonto_BIC.TabIndex = 66
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(12, 69)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(30, 16)
        Me.Label97.TabIndex = 65
        Me.Label97.Text = "BIC"
        '
        'tb_Beitragskonto_Bank
        '
        Me.tb_Beitragskonto_Bank.Location = New System.Drawing.Point(12, 40)
        Me.tb_Beitragskonto_Bank.Name = "tb_Beitragskonto_Bank"
        Me.tb_Beitragskonto_Bank.Size = New System.Drawing.Size(309, 26)
        Me.tb_Beitragskonto_Bank.TabIndex = 64
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(8, 21)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(209, 16)
        Me.Label98.TabIndex = 63
        Me.Label98.Text = "Name und Sitz des Geldinstituts"
        '
        'tb_Mail
        '
        Me.tb_Mail.Location = New System.Drawing.Point(15, 445)
        Me.tb_Mail.Name = "tb_Mail"
        Me.tb_Mail.Size = New System.Drawing.Size(273, 26)
        Me.tb_Mail.TabIndex = 57
        '
        'lbl_Mail_Versicherung
        '
        Me.lbl_Mail_Versicherung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mail_Versicherung.Image = My.Resources.Resources.Maus_16x16
        Me.lbl_Mail_Versicherung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_Mail_Versicherung.Location = New System.Drawing.Point(15, 428)
        Me.lbl_Mail_Versicherung.Name = "lbl_Mail_Versicherung"
        Me.lbl_Mail_Versicherung.Size = New System.Drawing.Size(69, 16)
        Me.lbl_Mail_Versicherung.TabIndex = 56
        Me.lbl_Mail_Versicherung.Text = "E-Mail"
        Me.lbl_Mail_Versicherung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Fax
        '
        Me.tb_Fax.Location = New System.Drawing.Point(15, 396)
        Me.tb_Fax.Name = "tb_Fax"
        Me.tb_Fax.Size = New System.Drawing.Size(273, 26)
        Me.tb_Fax.TabIndex = 55
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(15, 379)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(32, 16)
        Me.Label63.TabIndex = 54
        Me.Label63.Text = "Fax"
        '
        'tb_Telefon
        '
        Me.tb_Telefon.Location = New System.Drawing.Point(15, 346)
        Me.tb_Telefon.Name = "tb_Telefon"
        Me.tb_Telefon.Size = New System.Drawing.Size(273, 26)
        Me.tb_Telefon.TabIndex = 53
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(15, 329)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(55, 16)
        Me.Label62.TabIndex = 52
        Me.Label62.Text = "Telefon"
        '
        'tb_Weg
        '
        Me.tb_Weg.Location = New System.Drawing.Point(15, 291)
        Me.tb_Weg.Name = "tb_Weg"
        Me.tb_Weg.Size = New System.Drawing.Size(273, 26)
        Me.tb_Weg.TabIndex = 51
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(15, 274)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(50, 16)
        Me.Label61.TabIndex = 50
        Me.Label61.Text = "Straße"
        '
        'tb_Ort
        '
        Me.tb_Ort.Location = New System.Drawing.Point(15, 238)
        Me.tb_Ort.Name = "tb_Ort"
        Me.tb_Ort.Size = New System.Drawing.Size(273, 26)
        Me.tb_Ort.TabIndex = 49
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(12, 221)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(121, 16)
        Me.Label60.TabIndex = 48
        Me.Label60.Text = "Adresse (PLZ, Ort)"
        '
        'tb_Versicherungsnummer
        '
        Me.tb_Versicherungsnummer.Location = New System.Drawing.Point(15, 186)
        Me.tb_Versicherungsnummer.Name = "tb_Versicherungsnummer"
        Me.tb_Versicherungsnummer.Size = New System.Drawing.Size(273, 26)
        Me.tb_Versicherungsnummer.TabIndex = 47
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(12, 169)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(150, 16)
        Me.Label59.TabIndex = 46
        Me.Label59.Text = "Versicherungsnummer"
        '
        'btn_Speichern_Versicherung
        '
        Me.btn_Speichern_Versicherung.BackColor = System.Drawing.Color.Silver
        Me.btn_Speichern_Versicherung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Speichern_Versicherung.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Speichern_Versicherung.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Speichern_Versicherung.Image = My.Resources.Resources.dateiSpeichern
        Me.btn_Speichern_Versicherung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Speichern_Versicherung.Location = New System.Drawing.Point(81, 24)
        Me.btn_Speichern_Versicherung.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Speichern_Versicherung.Name = "btn_Speichern_Versicherung"
        Me.btn_Speichern_Versicherung.Size = New System.Drawing.Size(161, 58)
        Me.btn_Speichern_Versicherung.TabIndex = 45
        Me.btn_Speichern_Versicherung.Text = "speichern"
        Me.btn_Speichern_Versicherung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Speichern_Versicherung.UseVisualStyleBackColor = False
        '
        'cbo_Versicherung
        '
        Me.cbo_Versicherung.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbo_Versicherung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbo_Versicherung.FormattingEnabled = True
        Me.cbo_Versicherung.Location = New System.Drawing.Point(15, 132)
        Me.cbo_Versicherung.MaxDropDownItems = 20
        Me.cbo_Versicherung.Name = "cbo_Versicherung"
        Me.cbo_Versicherung.Size = New System.Drawing.Size(273, 26)
        Me.cbo_Versicherung.Sorted = True
        Me.cbo_Versicherung.TabIndex = 44
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(12, 114)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(91, 16)
        Me.Label55.TabIndex = 43
        Me.Label55.Text = "Versicherung"
        '
        'btn_Versicherung_schließen
        '
        Me.btn_Versicherung_schließen.BackColor = System.Drawing.Color.Silver
        Me.btn_Versicherung_schließen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Versicherung_schließen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Versicherung_schließen.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Versicherung_schließen.Image = My.Resources.Resources.Pfeil_links_48x48
        Me.btn_Versicherung_schließen.Location = New System.Drawing.Point(6, 24)
        Me.btn_Versicherung_schließen.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Versicherung_schließen.Name = "btn_Versicherung_schließen"
        Me.btn_Versicherung_schließen.Size = New System.Drawing.Size(66, 58)
        Me.btn_Versicherung_schließen.TabIndex = 3
        Me.btn_Versicherung_schließen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_Versicherung_schließen.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe
        '
        Me.grp_Beihilfe.BackColor = System.Drawing.Color.PaleGreen
        Me.grp_Beihilfe.Controls.Add(Me.grp_Beihilfebereiche)
        Me.grp_Beihilfe.Controls.Add(Me.btn_Hilfe_Beihilfe)
        Me.grp_Beihilfe.Controls.Add(Me.grp_Beihilfe_Einstellungen)
        Me.grp_Beihilfe.Controls.Add(Me.chk_SH_Konto_nicht_Gehaltskonto)
        Me.grp_Beihilfe.Controls.Add(Me.Label87)
        Me.grp_Beihilfe.Controls.Add(Me.lbl_Beihilfebereich)
        Me.grp_Beihilfe.Controls.Add(Me.btn_Hilfe_Beihilfebereich)
        Me.grp_Beihilfe.Controls.Add(Me.Button2)
        Me.grp_Beihilfe.Controls.Add(Me.Button1)
        Me.grp_Beihilfe.Controls.Add(Me.Label92)
        Me.grp_Beihilfe.Controls.Add(Me.Label91)
        Me.grp_Beihilfe.Controls.Add(Me.tb_Beihilfe_Kontoinhaber)
        Me.grp_Beihilfe.Controls.Add(Me.Label90)
        Me.grp_Beihilfe.Controls.Add(Me.tb_Beihilfe_Gehalt_von_Stelle)
        Me.grp_Beihilfe.Controls.Add(Me.Label86)
        Me.grp_Beihilfe.Controls.Add(Me.GroupBox1)
        Me.grp_Beihilfe.Controls.Add(Me.btn_Einstellungen_speichern)
        Me.grp_Beihilfe.Controls.Add(Me.tb_Beihilfe_IBAN)
        Me.grp_Beihilfe.Controls.Add(Me.Label58)
        Me.grp_Beihilfe.Controls.Add(Me.tb_Beihilfe_BIC)
        Me.grp_Beihilfe.Controls.Add(Me.Label57)
        Me.grp_Beihilfe.Controls.Add(Me.tb_Beihilfe_Bank)
        Me.grp_Beihilfe.Controls.Add(Me.Label56)
        Me.grp_Beihilfe.Controls.Add(Me.btn_Einstellungen_Beihilfe_schließen)
        Me.grp_Beihilfe.Controls.Add(Me.ShapeContainer2)
        Me.grp_Beihilfe.Controls.Add(Me.btn_Beihilfebereich_anzeigen)
        Me.grp_Beihilfe.Location = New System.Drawing.Point(443, 9)
        Me.grp_Beihilfe.Name = "grp_Beihilfe"
        Me.grp_Beihilfe.Size = New System.Drawing.Size(121, 29)
        Me.grp_Beihilfe.TabIndex = 49
        Me.grp_Beihilfe.TabStop = False
        Me.grp_Beihilfe.Text = "Daten Beihilfe "
        Me.grp_Beihilfe.Visible = False
        '
        'grp_Beihilfebereiche
        '
        Me.grp_Beihilfebereiche.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_Bundesbank)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_VRK)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_DRV_Nord)
        Me.grp_Beihilfebereiche.Controls.Add(Me.Label165)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_nur_PKV_verwalten)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_Consal)
        Me.grp_Beihilfebereiche.Controls.Add(Me.Label154)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_Erlangen)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_BAV)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_Sachsen)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_Kreis_Minden)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_München)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_Bayern_Beamtenkasse)
        Me.grp_Beihilfebereiche.Controls.Add(Me.Label152)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_KV_Westfalen)
        Me.grp_Beihilfebereiche.Controls.Add(Me.Label151)
        Me.grp_Beihilfebereiche.Controls.Add(Me.Label150)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_NKVK)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_BGI)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_NVK)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_BAA)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_BadenWürttemberg)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_Bremen_Performa)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_MäKr)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_SL)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_BP)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_DRV_Bund)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_TH)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_Brandenburg)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_KV_BW)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_Zoll)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_SH)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_PBeaK)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_Hessen)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_RP_PPA)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_KVK)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_RVK)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_RP)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_Bayern)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_RBK)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_BNA)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_SA)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_MV)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_SH_VAK)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_BADV)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_Berlin)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_NRW)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_NS)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_HH)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_BW)
        Me.grp_Beihilfebereiche.Controls.Add(Me.rdb_Beihilfebereich_ohne)
        Me.grp_Beihilfebereiche.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Beihilfebereiche.Location = New System.Drawing.Point(109, 14)
        Me.grp_Beihilfebereiche.Name = "grp_Beihilfebereiche"
        Me.grp_Beihilfebereiche.Size = New System.Drawing.Size(212, 28)
        Me.grp_Beihilfebereiche.TabIndex = 89
        Me.grp_Beihilfebereiche.TabStop = False
        Me.grp_Beihilfebereiche.Text = "Beihilfebereiche wählen "
        Me.grp_Beihilfebereiche.Visible = False
        '
        'rdb_Beihilfebereich_Bundesbank
        '
        Me.rdb_Beihilfebereich_Bundesbank.AutoSize = True
        Me.rdb_Beihilfebereich_Bundesbank.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_Bundesbank.Location = New System.Drawing.Point(8, 96)
        Me.rdb_Beihilfebereich_Bundesbank.Name = "rdb_Beihilfebereich_Bundesbank"
        Me.rdb_Beihilfebereich_Bundesbank.Size = New System.Drawing.Size(104, 20)
        Me.rdb_Beihilfebereich_Bundesbank.TabIndex = 140
        Me.rdb_Beihilfebereich_Bundesbank.Text = "Bundesbank"
        Me.rdb_Beihilfebereich_Bundesbank.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_VRK
        '
        Me.rdb_Beihilfebereich_VRK.AutoSize = True
        Me.rdb_Beihilfebereich_VRK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_VRK.Location = New System.Drawing.Point(449, 443)
        Me.rdb_Beihilfebereich_VRK.Name = "rdb_Beihilfebereich_VRK"
        Me.rdb_Beihilfebereich_VRK.Size = New System.Drawing.Size(190, 36)
        Me.rdb_Beihilfebereich_VRK.TabIndex = 139
        Me.rdb_Beihilfebereich_VRK.Text = "VRK Versicherer im Raum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "der Kirchen"
        Me.rdb_Beihilfebereich_VRK.UseVisualStyleBackColor = True
        Me.rdb_Beihilfebereich_VRK.Visible = False
        '
        'rdb_Beihilfebereich_DRV_Nord
        '
        Me.rdb_Beihilfebereich_DRV_Nord.AutoSize = True
        Me.rdb_Beihilfebereich_DRV_Nord.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_DRV_Nord.Location = New System.Drawing.Point(119, 322)
        Me.rdb_Beihilfebereich_DRV_Nord.Name = "rdb_Beihilfebereich_DRV_Nord"
        Me.rdb_Beihilfebereich_DRV_Nord.Size = New System.Drawing.Size(56, 20)
        Me.rdb_Beihilfebereich_DRV_Nord.TabIndex = 138
        Me.rdb_Beihilfebereich_DRV_Nord.Text = "Nord"
        Me.rdb_Beihilfebereich_DRV_Nord.UseVisualStyleBackColor = True
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(9, 300)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(197, 16)
        Me.Label165.TabIndex = 137
        Me.Label165.Text = "Deutsche Rentenversicherung"
        '
        'rdb_nur_PKV_verwalten
        '
        Me.rdb_nur_PKV_verwalten.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.rdb_nur_PKV_verwalten.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdb_nur_PKV_verwalten.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_nur_PKV_verwalten.Location = New System.Drawing.Point(504, 8)
        Me.rdb_nur_PKV_verwalten.Name = "rdb_nur_PKV_verwalten"
        Me.rdb_nur_PKV_verwalten.Size = New System.Drawing.Size(218, 24)
        Me.rdb_nur_PKV_verwalten.TabIndex = 136
        Me.rdb_nur_PKV_verwalten.Text = "nur PKV verwalten"
        Me.rdb_nur_PKV_verwalten.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rdb_nur_PKV_verwalten.UseVisualStyleBackColor = False
        '
        'rdb_Beihilfebereich_Consal
        '
        Me.rdb_Beihilfebereich_Consal.AutoSize = True
        Me.rdb_Beihilfebereich_Consal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_Consal.Location = New System.Drawing.Point(11, 383)
        Me.rdb_Beihilfebereich_Consal.Name = "rdb_Beihilfebereich_Consal"
        Me.rdb_Beihilfebereich_Consal.Size = New System.Drawing.Size(164, 20)
        Me.rdb_Beihilfebereich_Consal.TabIndex = 135
        Me.rdb_Beihilfebereich_Consal.Text = "Consal Service GmbH"
        Me.rdb_Beihilfebereich_Consal.UseVisualStyleBackColor = True
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(13, 359)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(173, 19)
        Me.Label154.TabIndex = 134
        Me.Label154.Text = "gewerbl. Dienstleister"
        '
        'rdb_Beihilfebereich_Erlangen
        '
        Me.rdb_Beihilfebereich_Erlangen.AutoSize = True
        Me.rdb_Beihilfebereich_Erlangen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_Erlangen.Location = New System.Drawing.Point(449, 118)
        Me.rdb_Beihilfebereich_Erlangen.Name = "rdb_Beihilfebereich_Erlangen"
        Me.rdb_Beihilfebereich_Erlangen.Size = New System.Drawing.Size(124, 20)
        Me.rdb_Beihilfebereich_Erlangen.TabIndex = 133
        Me.rdb_Beihilfebereich_Erlangen.Text = "Erlangen, Stadt"
        Me.rdb_Beihilfebereich_Erlangen.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_BAV
        '
        Me.rdb_Beihilfebereich_BAV.AutoSize = True
        Me.rdb_Beihilfebereich_BAV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_BAV.Location = New System.Drawing.Point(10, 169)
        Me.rdb_Beihilfebereich_BAV.Name = "rdb_Beihilfebereich_BAV"
        Me.rdb_Beihilfebereich_BAV.Size = New System.Drawing.Size(246, 36)
        Me.rdb_Beihilfebereich_BAV.TabIndex = 132
        Me.rdb_Beihilfebereich_BAV.Text = "Bundesanstalt für" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Verwaltungsdienstleistungen (BAV)"
        Me.rdb_Beihilfebereich_BAV.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_Sachsen
        '
        Me.rdb_Beihilfebereich_Sachsen.AutoSize = True
        Me.rdb_Beihilfebereich_Sachsen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_Sachsen.Location = New System.Drawing.Point(267, 322)
        Me.rdb_Beihilfebereich_Sachsen.Name = "rdb_Beihilfebereich_Sachsen"
        Me.rdb_Beihilfebereich_Sachsen.Size = New System.Drawing.Size(80, 20)
        Me.rdb_Beihilfebereich_Sachsen.TabIndex = 131
        Me.rdb_Beihilfebereich_Sachsen.Text = "Sachsen"
        Me.rdb_Beihilfebereich_Sachsen.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_Kreis_Minden
        '
        Me.rdb_Beihilfebereich_Kreis_Minden.AutoSize = True
        Me.rdb_Beihilfebereich_Kreis_Minden.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_Kreis_Minden.Location = New System.Drawing.Point(449, 214)
        Me.rdb_Beihilfebereich_Kreis_Minden.Name = "rdb_Beihilfebereich_Kreis_Minden"
        Me.rdb_Beihilfebereich_Kreis_Minden.Size = New System.Drawing.Size(109, 20)
        Me.rdb_Beihilfebereich_Kreis_Minden.TabIndex = 130
        Me.rdb_Beihilfebereich_Kreis_Minden.Text = "Kreis MInden"
        Me.rdb_Beihilfebereich_Kreis_Minden.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_München
        '
        Me.rdb_Beihilfebereich_München.AutoSize = True
        Me.rdb_Beihilfebereich_München.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_München.Location = New System.Drawing.Point(449, 260)
        Me.rdb_Beihilfebereich_München.Name = "rdb_Beihilfebereich_München"
        Me.rdb_Beihilfebereich_München.Size = New System.Drawing.Size(125, 20)
        Me.rdb_Beihilfebereich_München.TabIndex = 129
        Me.rdb_Beihilfebereich_München.Text = "München, Stadt"
        Me.rdb_Beihilfebereich_München.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_Bayern_Beamtenkasse
        '
        Me.rdb_Beihilfebereich_Bayern_Beamtenkasse.AutoSize = True
        Me.rdb_Beihilfebereich_Bayern_Beamtenkasse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_Bayern_Beamtenkasse.Location = New System.Drawing.Point(449, 58)
        Me.rdb_Beihilfebereich_Bayern_Beamtenkasse.Name = "rdb_Beihilfebereich_Bayern_Beamtenkasse"
        Me.rdb_Beihilfebereich_Bayern_Beamtenkasse.Size = New System.Drawing.Size(243, 20)
        Me.rdb_Beihilfebereich_Bayern_Beamtenkasse.TabIndex = 128
        Me.rdb_Beihilfebereich_Bayern_Beamtenkasse.Text = "Bayerische Beamtenkrankenkasse"
        Me.rdb_Beihilfebereich_Bayern_Beamtenkasse.UseVisualStyleBackColor = True
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(445, 35)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(209, 19)
        Me.Label152.TabIndex = 127
        Me.Label152.Text = "kommunale Beihilfestellen"
        '
        'rdb_Beihilfebereich_KV_Westfalen
        '
        Me.rdb_Beihilfebereich_KV_Westfalen.AutoSize = True
        Me.rdb_Beihilfebereich_KV_Westfalen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_KV_Westfalen.Location = New System.Drawing.Point(449, 190)
        Me.rdb_Beihilfebereich_KV_Westfalen.Name = "rdb_Beihilfebereich_KV_Westfalen"
        Me.rdb_Beihilfebereich_KV_Westfalen.Size = New System.Drawing.Size(124, 20)
        Me.rdb_Beihilfebereich_KV_Westfalen.TabIndex = 126
        Me.rdb_Beihilfebereich_KV_Westfalen.Text = "KVW Westfalen"
        Me.rdb_Beihilfebereich_KV_Westfalen.UseVisualStyleBackColor = True
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(263, 35)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(141, 19)
        Me.Label151.TabIndex = 125
        Me.Label151.Text = "auf Landesebene"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(19, 35)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(144, 19)
        Me.Label150.TabIndex = 124
        Me.Label150.Text = "auf Bundesebene"
        '
        'rdb_Beihilfebereich_NKVK
        '
        Me.rdb_Beihilfebereich_NKVK.AutoSize = True
        Me.rdb_Beihilfebereich_NKVK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_NKVK.Location = New System.Drawing.Point(449, 305)
        Me.rdb_Beihilfebereich_NKVK.Name = "rdb_Beihilfebereich_NKVK"
        Me.rdb_Beihilfebereich_NKVK.Size = New System.Drawing.Size(288, 20)
        Me.rdb_Beihilfebereich_NKVK.TabIndex = 123
        Me.rdb_Beihilfebereich_NKVK.Text = "Nordeutsche kirchliche Versorgungskasse"
        Me.rdb_Beihilfebereich_NKVK.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_BGI
        '
        Me.rdb_Beihilfebereich_BGI.AutoSize = True
        Me.rdb_Beihilfebereich_BGI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_BGI.Location = New System.Drawing.Point(449, 82)
        Me.rdb_Beihilfebereich_BGI.Name = "rdb_Beihilfebereich_BGI"
        Me.rdb_Beihilfebereich_BGI.Size = New System.Drawing.Size(244, 36)
        Me.rdb_Beihilfebereich_BGI.TabIndex = 122
        Me.rdb_Beihilfebereich_BGI.Text = "Berufsgenossenschaft" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rohstoffe und chemische Industrie"
        Me.rdb_Beihilfebereich_BGI.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_NVK
        '
        Me.rdb_Beihilfebereich_NVK.AutoSize = True
        Me.rdb_Beihilfebereich_NVK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_NVK.Location = New System.Drawing.Point(449, 282)
        Me.rdb_Beihilfebereich_NVK.Name = "rdb_Beihilfebereich_NVK"
        Me.rdb_Beihilfebereich_NVK.Size = New System.Drawing.Size(253, 20)
        Me.rdb_Beihilfebereich_NVK.TabIndex = 121
        Me.rdb_Beihilfebereich_NVK.Text = "Niedersächsische Versorgungskasse"
        Me.rdb_Beihilfebereich_NVK.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_BAA
        '
        Me.rdb_Beihilfebereich_BAA.AutoSize = True
        Me.rdb_Beihilfebereich_BAA.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_BAA.Location = New System.Drawing.Point(8, 145)
        Me.rdb_Beihilfebereich_BAA.Name = "rdb_Beihilfebereich_BAA"
        Me.rdb_Beihilfebereich_BAA.Size = New System.Drawing.Size(185, 20)
        Me.rdb_Beihilfebereich_BAA.TabIndex = 120
        Me.rdb_Beihilfebereich_BAA.Text = "Bundesagentur für Arbeit"
        Me.rdb_Beihilfebereich_BAA.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_BadenWürttemberg
        '
        Me.rdb_Beihilfebereich_BadenWürttemberg.AutoSize = True
        Me.rdb_Beihilfebereich_BadenWürttemberg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_BadenWürttemberg.Location = New System.Drawing.Point(267, 78)
        Me.rdb_Beihilfebereich_BadenWürttemberg.Name = "rdb_Beihilfebereich_BadenWürttemberg"
        Me.rdb_Beihilfebereich_BadenWürttemberg.Size = New System.Drawing.Size(154, 20)
        Me.rdb_Beihilfebereich_BadenWürttemberg.TabIndex = 119
        Me.rdb_Beihilfebereich_BadenWürttemberg.Text = "Baden Württemberg"
        Me.rdb_Beihilfebereich_BadenWürttemberg.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_Bremen_Performa
        '
        Me.rdb_Beihilfebereich_Bremen_Performa.AutoSize = True
        Me.rdb_Beihilfebereich_Bremen_Performa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_Bremen_Performa.Location = New System.Drawing.Point(267, 144)
        Me.rdb_Beihilfebereich_Bremen_Performa.Name = "rdb_Beihilfebereich_Bremen_Performa"
        Me.rdb_Beihilfebereich_Bremen_Performa.Size = New System.Drawing.Size(76, 20)
        Me.rdb_Beihilfebereich_Bremen_Performa.TabIndex = 118
        Me.rdb_Beihilfebereich_Bremen_Performa.Text = "Bremen"
        Me.rdb_Beihilfebereich_Bremen_Performa.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_MäKr
        '
        Me.rdb_Beihilfebereich_MäKr.AutoSize = True
        Me.rdb_Beihilfebereich_MäKr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_MäKr.Location = New System.Drawing.Point(448, 237)
        Me.rdb_Beihilfebereich_MäKr.Name = "rdb_Beihilfebereich_MäKr"
        Me.rdb_Beihilfebereich_MäKr.Size = New System.Drawing.Size(174, 20)
        Me.rdb_Beihilfebereich_MäKr.TabIndex = 117
        Me.rdb_Beihilfebereich_MäKr.Text = "Märkischer Kreis (NRW)"
        Me.rdb_Beihilfebereich_MäKr.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_SL
        '
        Me.rdb_Beihilfebereich_SL.AutoSize = True
        Me.rdb_Beihilfebereich_SL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_SL.Location = New System.Drawing.Point(267, 298)
        Me.rdb_Beihilfebereich_SL.Name = "rdb_Beihilfebereich_SL"
        Me.rdb_Beihilfebereich_SL.Size = New System.Drawing.Size(84, 20)
        Me.rdb_Beihilfebereich_SL.TabIndex = 116
        Me.rdb_Beihilfebereich_SL.Text = "Saarland"
        Me.rdb_Beihilfebereich_SL.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_BP
        '
        Me.rdb_Beihilfebereich_BP.AutoSize = True
        Me.rdb_Beihilfebereich_BP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_BP.Location = New System.Drawing.Point(8, 236)
        Me.rdb_Beihilfebereich_BP.Name = "rdb_Beihilfebereich_BP"
        Me.rdb_Beihilfebereich_BP.Size = New System.Drawing.Size(116, 20)
        Me.rdb_Beihilfebereich_BP.TabIndex = 115
        Me.rdb_Beihilfebereich_BP.Text = "Bundespolizei"
        Me.rdb_Beihilfebereich_BP.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_DRV_Bund
        '
        Me.rdb_Beihilfebereich_DRV_Bund.AutoSize = True
        Me.rdb_Beihilfebereich_DRV_Bund.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_DRV_Bund.Location = New System.Drawing.Point(26, 322)
        Me.rdb_Beihilfebereich_DRV_Bund.Name = "rdb_Beihilfebereich_DRV_Bund"
        Me.rdb_Beihilfebereich_DRV_Bund.Size = New System.Drawing.Size(59, 20)
        Me.rdb_Beihilfebereich_DRV_Bund.TabIndex = 114
        Me.rdb_Beihilfebereich_DRV_Bund.Text = "Bund"
        Me.rdb_Beihilfebereich_DRV_Bund.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_TH
        '
        Me.rdb_Beihilfebereich_TH.AutoSize = True
        Me.rdb_Beihilfebereich_TH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_TH.Location = New System.Drawing.Point(267, 388)
        Me.rdb_Beihilfebereich_TH.Name = "rdb_Beihilfebereich_TH"
        Me.rdb_Beihilfebereich_TH.Size = New System.Drawing.Size(91, 20)
        Me.rdb_Beihilfebereich_TH.TabIndex = 113
        Me.rdb_Beihilfebereich_TH.Text = "Thüringen"
        Me.rdb_Beihilfebereich_TH.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_Brandenburg
        '
        Me.rdb_Beihilfebereich_Brandenburg.AutoSize = True
        Me.rdb_Beihilfebereich_Brandenburg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_Brandenburg.Location = New System.Drawing.Point(267, 122)
        Me.rdb_Beihilfebereich_Brandenburg.Name = "rdb_Beihilfebereich_Brandenburg"
        Me.rdb_Beihilfebereich_Brandenburg.Size = New System.Drawing.Size(109, 20)
        Me.rdb_Beihilfebereich_Brandenburg.TabIndex = 112
        Me.rdb_Beihilfebereich_Brandenburg.Text = "Brandenburg"
        Me.rdb_Beihilfebereich_Brandenburg.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_KV_BW
        '
        Me.rdb_Beihilfebereich_KV_BW.AutoSize = True
        Me.rdb_Beihilfebereich_KV_BW.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_KV_BW.Location = New System.Drawing.Point(449, 167)
        Me.rdb_Beihilfebereich_KV_BW.Name = "rdb_Beihilfebereich_KV_BW"
        Me.rdb_Beihilfebereich_KV_BW.Size = New System.Drawing.Size(198, 20)
        Me.rdb_Beihilfebereich_KV_BW.TabIndex = 111
        Me.rdb_Beihilfebereich_KV_BW.Text = "KVBW Baden-Württemberg"
        Me.rdb_Beihilfebereich_KV_BW.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_Zoll
        '
        Me.rdb_Beihilfebereich_Zoll.AutoSize = True
        Me.rdb_Beihilfebereich_Zoll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_Zoll.Location = New System.Drawing.Point(8, 262)
        Me.rdb_Beihilfebereich_Zoll.Name = "rdb_Beihilfebereich_Zoll"
        Me.rdb_Beihilfebereich_Zoll.Size = New System.Drawing.Size(49, 20)
        Me.rdb_Beihilfebereich_Zoll.TabIndex = 110
        Me.rdb_Beihilfebereich_Zoll.Text = "Zoll"
        Me.rdb_Beihilfebereich_Zoll.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_SH
        '
        Me.rdb_Beihilfebereich_SH.AutoSize = True
        Me.rdb_Beihilfebereich_SH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_SH.Location = New System.Drawing.Point(267, 366)
        Me.rdb_Beihilfebereich_SH.Name = "rdb_Beihilfebereich_SH"
        Me.rdb_Beihilfebereich_SH.Size = New System.Drawing.Size(146, 20)
        Me.rdb_Beihilfebereich_SH.TabIndex = 109
        Me.rdb_Beihilfebereich_SH.Text = "Schleswig-Holstein"
        Me.rdb_Beihilfebereich_SH.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_PBeaK
        '
        Me.rdb_Beihilfebereich_PBeaK.AutoSize = True
        Me.rdb_Beihilfebereich_PBeaK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_PBeaK.Location = New System.Drawing.Point(449, 351)
        Me.rdb_Beihilfebereich_PBeaK.Name = "rdb_Beihilfebereich_PBeaK"
        Me.rdb_Beihilfebereich_PBeaK.Size = New System.Drawing.Size(199, 20)
        Me.rdb_Beihilfebereich_PBeaK.TabIndex = 108
        Me.rdb_Beihilfebereich_PBeaK.Text = "Postbeamtenkasse (PBeaK)"
        Me.rdb_Beihilfebereich_PBeaK.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_Hessen
        '
        Me.rdb_Beihilfebereich_Hessen.AutoSize = True
        Me.rdb_Beihilfebereich_Hessen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_Hessen.Location = New System.Drawing.Point(267, 188)
        Me.rdb_Beihilfebereich_Hessen.Name = "rdb_Beihilfebereich_Hessen"
        Me.rdb_Beihilfebereich_Hessen.Size = New System.Drawing.Size(71, 20)
        Me.rdb_Beihilfebereich_Hessen.TabIndex = 107
        Me.rdb_Beihilfebereich_Hessen.Text = "Hessen"
        Me.rdb_Beihilfebereich_Hessen.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_RP_PPA
        '
        Me.rdb_Beihilfebereich_RP_PPA.AutoSize = True
        Me.rdb_Beihilfebereich_RP_PPA.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_RP_PPA.Location = New System.Drawing.Point(449, 328)
        Me.rdb_Beihilfebereich_RP_PPA.Name = "rdb_Beihilfebereich_RP_PPA"
        Me.rdb_Beihilfebereich_RP_PPA.Size = New System.Drawing.Size(194, 20)
        Me.rdb_Beihilfebereich_RP_PPA.TabIndex = 105
        Me.rdb_Beihilfebereich_RP_PPA.Text = "Pfälzische Pensionsanstalt"
        Me.rdb_Beihilfebereich_RP_PPA.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_KVK
        '
        Me.rdb_Beihilfebereich_KVK.AutoSize = True
        Me.rdb_Beihilfebereich_KVK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_KVK.Location = New System.Drawing.Point(449, 144)
        Me.rdb_Beihilfebereich_KVK.Name = "rdb_Beihilfebereich_KVK"
        Me.rdb_Beihilfebereich_KVK.Size = New System.Drawing.Size(182, 20)
        Me.rdb_Beihilfebereich_KVK.TabIndex = 104
        Me.rdb_Beihilfebereich_KVK.Text = "KVK Kurhessen Waldeck"
        Me.rdb_Beihilfebereich_KVK.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_RVK
        '
        Me.rdb_Beihilfebereich_RVK.AutoSize = True
        Me.rdb_Beihilfebereich_RVK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_RVK.Location = New System.Drawing.Point(449, 397)
        Me.rdb_Beihilfebereich_RVK.Name = "rdb_Beihilfebereich_RVK"
        Me.rdb_Beihilfebereich_RVK.Size = New System.Drawing.Size(221, 20)
        Me.rdb_Beihilfebereich_RVK.TabIndex = 103
        Me.rdb_Beihilfebereich_RVK.Text = "Rheinische Versorgungskassen"
        Me.rdb_Beihilfebereich_RVK.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_RP
        '
        Me.rdb_Beihilfebereich_RP.AutoSize = True
        Me.rdb_Beihilfebereich_RP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_RP.Location = New System.Drawing.Point(267, 276)
        Me.rdb_Beihilfebereich_RP.Name = "rdb_Beihilfebereich_RP"
        Me.rdb_Beihilfebereich_RP.Size = New System.Drawing.Size(127, 20)
        Me.rdb_Beihilfebereich_RP.TabIndex = 102
        Me.rdb_Beihilfebereich_RP.Text = "Rheinland-Pfalz"
        Me.rdb_Beihilfebereich_RP.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_Bayern
        '
        Me.rdb_Beihilfebereich_Bayern.AutoSize = True
        Me.rdb_Beihilfebereich_Bayern.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_Bayern.Location = New System.Drawing.Point(267, 56)
        Me.rdb_Beihilfebereich_Bayern.Name = "rdb_Beihilfebereich_Bayern"
        Me.rdb_Beihilfebereich_Bayern.Size = New System.Drawing.Size(71, 20)
        Me.rdb_Beihilfebereich_Bayern.TabIndex = 101
        Me.rdb_Beihilfebereich_Bayern.Text = "Bayern"
        Me.rdb_Beihilfebereich_Bayern.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_RBK
        '
        Me.rdb_Beihilfebereich_RBK.AutoSize = True
        Me.rdb_Beihilfebereich_RBK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_RBK.Location = New System.Drawing.Point(449, 374)
        Me.rdb_Beihilfebereich_RBK.Name = "rdb_Beihilfebereich_RBK"
        Me.rdb_Beihilfebereich_RBK.Size = New System.Drawing.Size(196, 20)
        Me.rdb_Beihilfebereich_RBK.TabIndex = 100
        Me.rdb_Beihilfebereich_RBK.Text = "Rheinisch-Bergischer-Kreis"
        Me.rdb_Beihilfebereich_RBK.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_BNA
        '
        Me.rdb_Beihilfebereich_BNA.AutoSize = True
        Me.rdb_Beihilfebereich_BNA.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_BNA.Location = New System.Drawing.Point(8, 209)
        Me.rdb_Beihilfebereich_BNA.Name = "rdb_Beihilfebereich_BNA"
        Me.rdb_Beihilfebereich_BNA.Size = New System.Drawing.Size(149, 20)
        Me.rdb_Beihilfebereich_BNA.TabIndex = 99
        Me.rdb_Beihilfebereich_BNA.Text = "Bundesnetzagentur"
        Me.rdb_Beihilfebereich_BNA.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_SA
        '
        Me.rdb_Beihilfebereich_SA.AutoSize = True
        Me.rdb_Beihilfebereich_SA.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_SA.Location = New System.Drawing.Point(267, 344)
        Me.rdb_Beihilfebereich_SA.Name = "rdb_Beihilfebereich_SA"
        Me.rdb_Beihilfebereich_SA.Size = New System.Drawing.Size(125, 20)
        Me.rdb_Beihilfebereich_SA.TabIndex = 98
        Me.rdb_Beihilfebereich_SA.Text = "Sachsen-Anhalt"
        Me.rdb_Beihilfebereich_SA.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_MV
        '
        Me.rdb_Beihilfebereich_MV.AutoSize = True
        Me.rdb_Beihilfebereich_MV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_MV.Location = New System.Drawing.Point(267, 254)
        Me.rdb_Beihilfebereich_MV.Name = "rdb_Beihilfebereich_MV"
        Me.rdb_Beihilfebereich_MV.Size = New System.Drawing.Size(55, 20)
        Me.rdb_Beihilfebereich_MV.TabIndex = 96
        Me.rdb_Beihilfebereich_MV.Text = "MVP"
        Me.rdb_Beihilfebereich_MV.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_SH_VAK
        '
        Me.rdb_Beihilfebereich_SH_VAK.AutoSize = True
        Me.rdb_Beihilfebereich_SH_VAK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_SH_VAK.Location = New System.Drawing.Point(449, 420)
        Me.rdb_Beihilfebereich_SH_VAK.Name = "rdb_Beihilfebereich_SH_VAK"
        Me.rdb_Beihilfebereich_SH_VAK.Size = New System.Drawing.Size(176, 20)
        Me.rdb_Beihilfebereich_SH_VAK.TabIndex = 95
        Me.rdb_Beihilfebereich_SH_VAK.Text = "VAK Schleswig-Holstein"
        Me.rdb_Beihilfebereich_SH_VAK.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_BADV
        '
        Me.rdb_Beihilfebereich_BADV.AutoSize = True
        Me.rdb_Beihilfebereich_BADV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_BADV.Location = New System.Drawing.Point(8, 121)
        Me.rdb_Beihilfebereich_BADV.Name = "rdb_Beihilfebereich_BADV"
        Me.rdb_Beihilfebereich_BADV.Size = New System.Drawing.Size(212, 20)
        Me.rdb_Beihilfebereich_BADV.TabIndex = 94
        Me.rdb_Beihilfebereich_BADV.Text = "Bundesbehörden (BADV/BVA)"
        Me.rdb_Beihilfebereich_BADV.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_Berlin
        '
        Me.rdb_Beihilfebereich_Berlin.AutoSize = True
        Me.rdb_Beihilfebereich_Berlin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_Berlin.Location = New System.Drawing.Point(267, 100)
        Me.rdb_Beihilfebereich_Berlin.Name = "rdb_Beihilfebereich_Berlin"
        Me.rdb_Beihilfebereich_Berlin.Size = New System.Drawing.Size(64, 20)
        Me.rdb_Beihilfebereich_Berlin.TabIndex = 93
        Me.rdb_Beihilfebereich_Berlin.Text = "Berlin"
        Me.rdb_Beihilfebereich_Berlin.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_NRW
        '
        Me.rdb_Beihilfebereich_NRW.AutoSize = True
    End Sub
End Class
