Partial Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Hauptmenü))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.rdb_Beihilfebereich_NRW.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_NRW.Location = New System.Drawing.Point(267, 232)
        Me.rdb_Beihilfebereich_NRW.Name = "rdb_Beihilfebereich_NRW"
        Me.rdb_Beihilfebereich_NRW.Size = New System.Drawing.Size(57, 20)
        Me.rdb_Beihilfebereich_NRW.TabIndex = 92
        Me.rdb_Beihilfebereich_NRW.Text = "NRW"
        Me.rdb_Beihilfebereich_NRW.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_NS
        '
        Me.rdb_Beihilfebereich_NS.AutoSize = True
        Me.rdb_Beihilfebereich_NS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_NS.Location = New System.Drawing.Point(267, 210)
        Me.rdb_Beihilfebereich_NS.Name = "rdb_Beihilfebereich_NS"
        Me.rdb_Beihilfebereich_NS.Size = New System.Drawing.Size(119, 20)
        Me.rdb_Beihilfebereich_NS.TabIndex = 91
        Me.rdb_Beihilfebereich_NS.Text = "Niedersachsen"
        Me.rdb_Beihilfebereich_NS.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_HH
        '
        Me.rdb_Beihilfebereich_HH.AutoSize = True
        Me.rdb_Beihilfebereich_HH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_HH.Location = New System.Drawing.Point(267, 166)
        Me.rdb_Beihilfebereich_HH.Name = "rdb_Beihilfebereich_HH"
        Me.rdb_Beihilfebereich_HH.Size = New System.Drawing.Size(84, 20)
        Me.rdb_Beihilfebereich_HH.TabIndex = 90
        Me.rdb_Beihilfebereich_HH.Text = "Hamburg"
        Me.rdb_Beihilfebereich_HH.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_BW
        '
        Me.rdb_Beihilfebereich_BW.AutoSize = True
        Me.rdb_Beihilfebereich_BW.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_BW.Location = New System.Drawing.Point(8, 55)
        Me.rdb_Beihilfebereich_BW.Name = "rdb_Beihilfebereich_BW"
        Me.rdb_Beihilfebereich_BW.Size = New System.Drawing.Size(210, 36)
        Me.rdb_Beihilfebereich_BW.TabIndex = 89
        Me.rdb_Beihilfebereich_BW.Text = "aktive Soldaten und" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Versorgungsempfänger (a.D.)"
        Me.rdb_Beihilfebereich_BW.UseVisualStyleBackColor = True
        '
        'rdb_Beihilfebereich_ohne
        '
        Me.rdb_Beihilfebereich_ohne.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.rdb_Beihilfebereich_ohne.Checked = True
        Me.rdb_Beihilfebereich_ohne.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdb_Beihilfebereich_ohne.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfebereich_ohne.Location = New System.Drawing.Point(221, 7)
        Me.rdb_Beihilfebereich_ohne.Name = "rdb_Beihilfebereich_ohne"
        Me.rdb_Beihilfebereich_ohne.Size = New System.Drawing.Size(253, 24)
        Me.rdb_Beihilfebereich_ohne.TabIndex = 76
        Me.rdb_Beihilfebereich_ohne.TabStop = True
        Me.rdb_Beihilfebereich_ohne.Text = "noch nicht im Programm  vorhanden"
        Me.rdb_Beihilfebereich_ohne.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rdb_Beihilfebereich_ohne.UseVisualStyleBackColor = False
        '
        'btn_Hilfe_Beihilfe
        '
        Me.btn_Hilfe_Beihilfe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Hilfe_Beihilfe.Cursor = System.Windows.Forms.Cursors.Help
        Me.btn_Hilfe_Beihilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hilfe_Beihilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Hilfe_Beihilfe.Image = My.Resources.Resources.Fragezeichen48
        Me.btn_Hilfe_Beihilfe.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Hilfe_Beihilfe.Location = New System.Drawing.Point(613, 19)
        Me.btn_Hilfe_Beihilfe.Name = "btn_Hilfe_Beihilfe"
        Me.btn_Hilfe_Beihilfe.Size = New System.Drawing.Size(74, 58)
        Me.btn_Hilfe_Beihilfe.TabIndex = 118
        Me.btn_Hilfe_Beihilfe.Text = "Hilfe"
        Me.btn_Hilfe_Beihilfe.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Hilfe_Beihilfe.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_Einstellungen
        '
        Me.grp_Beihilfe_Einstellungen.BackColor = System.Drawing.Color.PeachPuff
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.rdb_Beihilfe_kein_Abzug)
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.lbl_Hilfe_Festbetrag)
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.rdb_Beihilfe_Abzug_Festbetrag_nachgelagert)
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.Label68)
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.rdb_Beihilfe_Kostendämpfung)
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.Label135)
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.rdb_Beihilfe_Prozentabzug)
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.Label143)
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.chk_zuzahlungsbefreit)
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.tb_Beihilfe_Selbstbehalt)
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.tb_Beihilfe_Festbetrag_Abzug)
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.tb_Beihilfe_hohe_Aufwendungen)
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.Label73)
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.tb_Beihilfe_Mindestsumme)
        Me.grp_Beihilfe_Einstellungen.Controls.Add(Me.rdb_Beihilfe_Abzug_Festbetrag_vorgelagert)
        Me.grp_Beihilfe_Einstellungen.Location = New System.Drawing.Point(706, 22)
        Me.grp_Beihilfe_Einstellungen.Name = "grp_Beihilfe_Einstellungen"
        Me.grp_Beihilfe_Einstellungen.Size = New System.Drawing.Size(361, 488)
        Me.grp_Beihilfe_Einstellungen.TabIndex = 117
        Me.grp_Beihilfe_Einstellungen.TabStop = False
        Me.grp_Beihilfe_Einstellungen.Text = "Einstellungen Beihilfe"
        '
        'rdb_Beihilfe_kein_Abzug
        '
        Me.rdb_Beihilfe_kein_Abzug.AutoSize = True
        Me.rdb_Beihilfe_kein_Abzug.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfe_kein_Abzug.Location = New System.Drawing.Point(16, 162)
        Me.rdb_Beihilfe_kein_Abzug.Name = "rdb_Beihilfe_kein_Abzug"
        Me.rdb_Beihilfe_kein_Abzug.Size = New System.Drawing.Size(210, 20)
        Me.rdb_Beihilfe_kein_Abzug.TabIndex = 123
        Me.rdb_Beihilfe_kein_Abzug.TabStop = True
        Me.rdb_Beihilfe_kein_Abzug.Text = "kein Abzug, keine Zuzahlung"
        Me.rdb_Beihilfe_kein_Abzug.UseVisualStyleBackColor = True
        '
        'lbl_Hilfe_Festbetrag
        '
        Me.lbl_Hilfe_Festbetrag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Hilfe_Festbetrag.Image = CType(resources.GetObject("lbl_Hilfe_Festbetrag.Image"), System.Drawing.Image)
        Me.lbl_Hilfe_Festbetrag.Location = New System.Drawing.Point(269, 251)
        Me.lbl_Hilfe_Festbetrag.Name = "lbl_Hilfe_Festbetrag"
        Me.lbl_Hilfe_Festbetrag.Size = New System.Drawing.Size(34, 34)
        Me.lbl_Hilfe_Festbetrag.TabIndex = 122
        '
        'rdb_Beihilfe_Abzug_Festbetrag_nachgelagert
        '
        Me.rdb_Beihilfe_Abzug_Festbetrag_nachgelagert.AutoSize = True
        Me.rdb_Beihilfe_Abzug_Festbetrag_nachgelagert.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfe_Abzug_Festbetrag_nachgelagert.Location = New System.Drawing.Point(16, 275)
        Me.rdb_Beihilfe_Abzug_Festbetrag_nachgelagert.Name = "rdb_Beihilfe_Abzug_Festbetrag_nachgelagert"
        Me.rdb_Beihilfe_Abzug_Festbetrag_nachgelagert.Size = New System.Drawing.Size(239, 36)
        Me.rdb_Beihilfe_Abzug_Festbetrag_nachgelagert.TabIndex = 121
        Me.rdb_Beihilfe_Abzug_Festbetrag_nachgelagert.TabStop = True
        Me.rdb_Beihilfe_Abzug_Festbetrag_nachgelagert.Text = "nachgelagerter Festbetragsabzug" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pro Verschreibung"
        Me.rdb_Beihilfe_Abzug_Festbetrag_nachgelagert.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic) Or System.Drawing.FontStyle.Underline, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(11, 125)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(239, 18)
        Me.Label68.TabIndex = 120
        Me.Label68.Text = "Zuzahlungsregel bei Rezepten:"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdb_Beihilfe_Kostendämpfung
        '
        Me.rdb_Beihilfe_Kostendämpfung.AutoSize = True
        Me.rdb_Beihilfe_Kostendämpfung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfe_Kostendämpfung.Location = New System.Drawing.Point(17, 367)
        Me.rdb_Beihilfe_Kostendämpfung.Name = "rdb_Beihilfe_Kostendämpfung"
        Me.rdb_Beihilfe_Kostendämpfung.Size = New System.Drawing.Size(311, 36)
        Me.rdb_Beihilfe_Kostendämpfung.TabIndex = 119
        Me.rdb_Beihilfe_Kostendämpfung.TabStop = True
        Me.rdb_Beihilfe_Kostendämpfung.Text = "Selbstbehalt gemäß Kostendämpfungsgesetz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Z.B. in NRW und Rheinland-Pfalz)"
        Me.rdb_Beihilfe_Kostendämpfung.UseVisualStyleBackColor = True
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(10, 23)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(233, 32)
        Me.Label135.TabIndex = 112
        Me.Label135.Text = "hohe Aufwendungen ab:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(wird bei einigen Anträgen genutzt)"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdb_Beihilfe_Prozentabzug
        '
        Me.rdb_Beihilfe_Prozentabzug.AutoSize = True
        Me.rdb_Beihilfe_Prozentabzug.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfe_Prozentabzug.Location = New System.Drawing.Point(16, 191)
        Me.rdb_Beihilfe_Prozentabzug.Name = "rdb_Beihilfe_Prozentabzug"
        Me.rdb_Beihilfe_Prozentabzug.Size = New System.Drawing.Size(287, 36)
        Me.rdb_Beihilfe_Prozentabzug.TabIndex = 117
        Me.rdb_Beihilfe_Prozentabzug.TabStop = True
        Me.rdb_Beihilfe_Prozentabzug.Text = "10% Abzug, mindesten 5 €, maximal 10 € " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(gilt für die " &
    "meisten Beihilfebereiche)"
        Me.rdb_Beihilfe_Prozentabzug.UseVisualStyleBackColor = True
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.BackColor = System.Drawing.Color.Ivory
        Me.Label143.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(38, 322)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(99, 16)
        Me.Label143.TabIndex = 114
        Me.Label143.Text = "Abzugsbetrag:"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chk_zuzahlungsbefreit
        '
        Me.chk_zuzahlungsbefreit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_zuzahlungsbefreit.Location = New System.Drawing.Point(138, 402)
        Me.chk_zuzahlungsbefreit.Name = "chk_zuzahlungsbefreit"
        Me.chk_zuzahlungsbefreit.Size = New System.Drawing.Size(223, 52)
        Me.chk_zuzahlungsbefreit.TabIndex = 61
        Me.chk_zuzahlungsbefreit.Text = "dann," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "keine weiteren Abzüge" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(zuzahlungsbefreit)"
        Me.chk_zuzahlungsbefreit.UseVisualStyleBackColor = True
        '
        'tb_Beihilfe_Selbstbehalt
        '
        Me.tb_Beihilfe_Selbstbehalt.Location = New System.Drawing.Point(34, 414)
        Me.tb_Beihilfe_Selbstbehalt.Name = "tb_Beihilfe_Selbstbehalt"
        Me.tb_Beihilfe_Selbstbehalt.Size = New System.Drawing.Size(89, 26)
        Me.tb_Beihilfe_Selbstbehalt.TabIndex = 60
        '
        'tb_Beihilfe_Festbetrag_Abzug
        '
        Me.tb_Beihilfe_Festbetrag_Abzug.Location = New System.Drawing.Point(143, 318)
        Me.tb_Beihilfe_Festbetrag_Abzug.Name = "tb_Beihilfe_Festbetrag_Abzug"
        Me.tb_Beihilfe_Festbetrag_Abzug.Size = New System.Drawing.Size(65, 26)
        Me.tb_Beihilfe_Festbetrag_Abzug.TabIndex = 59
        Me.tb_Beihilfe_Festbetrag_Abzug.Text = "0,00 €"
        '
        'tb_Beihilfe_hohe_Aufwendungen
        '
        Me.tb_Beihilfe_hohe_Aufwendungen.Location = New System.Drawing.Point(250, 25)
        Me.tb_Beihilfe_hohe_Aufwendungen.MaxLength = 10
        Me.tb_Beihilfe_hohe_Aufwendungen.Name = "tb_Beihilfe_hohe_Aufwendungen"
        Me.tb_Beihilfe_hohe_Aufwendungen.Size = New System.Drawing.Size(98, 26)
        Me.tb_Beihilfe_hohe_Aufwendungen.TabIndex = 57
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(43, 61)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(200, 51)
        Me.Label73.TabIndex = 51
        Me.Label73.Text = "Mindestsumme für Einreichung bei der Beihilfe (nur zur Information)"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tb_Beihilfe_Mindestsumme
        '
        Me.tb_Beihilfe_Mindestsumme.Location = New System.Drawing.Point(250, 76)
        Me.tb_Beihilfe_Mindestsumme.Name = "tb_Beihilfe_Mindestsumme"
        Me.tb_Beihilfe_Mindestsumme.Size = New System.Drawing.Size(98, 26)
        Me.tb_Beihilfe_Mindestsumme.TabIndex = 58
        '
        'rdb_Beihilfe_Abzug_Festbetrag_vorgelagert
        '
        Me.rdb_Beihilfe_Abzug_Festbetrag_vorgelagert.AutoSize = True
        Me.rdb_Beihilfe_Abzug_Festbetrag_vorgelagert.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfe_Abzug_Festbetrag_vorgelagert.Location = New System.Drawing.Point(16, 236)
        Me.rdb_Beihilfe_Abzug_Festbetrag_vorgelagert.Name = "rdb_Beihilfe_Abzug_Festbetrag_vorgelagert"
        Me.rdb_Beihilfe_Abzug_Festbetrag_vorgelagert.Size = New System.Drawing.Size(228, 36)
        Me.rdb_Beihilfe_Abzug_Festbetrag_vorgelagert.TabIndex = 118
        Me.rdb_Beihilfe_Abzug_Festbetrag_vorgelagert.TabStop = True
        Me.rdb_Beihilfe_Abzug_Festbetrag_vorgelagert.Text = "vorgelagerter Festbetragsabzug" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pro Verschreibung"
        Me.rdb_Beihilfe_Abzug_Festbetrag_vorgelagert.UseVisualStyleBackColor = True
        '
        'chk_SH_Konto_nicht_Gehaltskonto
        '
        Me.chk_SH_Konto_nicht_Gehaltskonto.BackColor = System.Drawing.Color.OrangeRed
        Me.chk_SH_Konto_nicht_Gehaltskonto.Location = New System.Drawing.Point(166, 231)
        Me.chk_SH_Konto_nicht_Gehaltskonto.Name = "chk_SH_Konto_nicht_Gehaltskonto"
        Me.chk_SH_Konto_nicht_Gehaltskonto.Size = New System.Drawing.Size(154, 61)
        Me.chk_SH_Konto_nicht_Gehaltskonto.TabIndex = 111
        Me.chk_SH_Konto_nicht_Gehaltskonto.Text = "Dieses Konto ist NICHT das Gehaltskonto"
        Me.chk_SH_Konto_nicht_Gehaltskonto.UseVisualStyleBackColor = False
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(426, 90)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(173, 16)
        Me.Label87.TabIndex = 109
        Me.Label87.Text = "gewählter Beihilfebereich"
        '
        'lbl_Beihilfebereich
        '
        Me.lbl_Beihilfebereich.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbl_Beihilfebereich.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Beihilfebereich.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Beihilfebereich.Location = New System.Drawing.Point(347, 110)
        Me.lbl_Beihilfebereich.Name = "lbl_Beihilfebereich"
        Me.lbl_Beihilfebereich.Size = New System.Drawing.Size(351, 36)
        Me.lbl_Beihilfebereich.TabIndex = 108
        Me.lbl_Beihilfebereich.Text = "keinen Beihilfebereich aktiviert"
        Me.lbl_Beihilfebereich.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Hilfe_Beihilfebereich
        '
        Me.btn_Hilfe_Beihilfebereich.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Hilfe_Beihilfebereich.Cursor = System.Windows.Forms.Cursors.Help
        Me.btn_Hilfe_Beihilfebereich.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hilfe_Beihilfebereich.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Hilfe_Beihilfebereich.Image = My.Resources.Resources.Fragezeichen48
        Me.btn_Hilfe_Beihilfebereich.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Hilfe_Beihilfebereich.Location = New System.Drawing.Point(334, 19)
        Me.btn_Hilfe_Beihilfebereich.Name = "btn_Hilfe_Beihilfebereich"
        Me.btn_Hilfe_Beihilfebereich.Size = New System.Drawing.Size(242, 58)
        Me.btn_Hilfe_Beihilfebereich.TabIndex = 107
        Me.btn_Hilfe_Beihilfebereich.TabStop = False
        Me.btn_Hilfe_Beihilfebereich.Text = "Wichtig:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Den Beihilfebereich wählen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "B" &
    "itte hier zuerst informieren"
        Me.btn_Hilfe_Beihilfebereich.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Hilfe_Beihilfebereich.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Silver
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(193, 102)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(129, 46)
        Me.Button2.TabIndex = 67
        Me.Button2.TabStop = False
        Me.Button2.Text = "Erstattungskonto Versicherung"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Silver
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(6, 104)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(123, 46)
        Me.Button1.TabIndex = 66
        Me.Button1.TabStop = False
        Me.Button1.Text = "Beitragskonto Versicherung"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(71, 84)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(127, 16)
        Me.Label92.TabIndex = 65
        Me.Label92.Text = "gleiches Konto für:"
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label91.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(9, 156)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(312, 21)
        Me.Label91.TabIndex = 64
        Me.Label91.Text = "Erstattungskonto für die Beihilfe"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tb_Beihilfe_Kontoinhaber
        '
        Me.tb_Beihilfe_Kontoinhaber.Location = New System.Drawing.Point(12, 360)
        Me.tb_Beihilfe_Kontoinhaber.Name = "tb_Beihilfe_Kontoinhaber"
        Me.tb_Beihilfe_Kontoinhaber.Size = New System.Drawing.Size(309, 26)
        Me.tb_Beihilfe_Kontoinhaber.TabIndex = 47
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(9, 339)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(94, 16)
        Me.Label90.TabIndex = 61
        Me.Label90.Text = "Kontoinhaber"
        '
        'tb_Beihilfe_Gehalt_von_Stelle
        '
        Me.tb_Beihilfe_Gehalt_von_Stelle.Location = New System.Drawing.Point(15, 464)
        Me.tb_Beihilfe_Gehalt_von_Stelle.Name = "tb_Beihilfe_Gehalt_von_Stelle"
        Me.tb_Beihilfe_Gehalt_von_Stelle.Size = New System.Drawing.Size(306, 26)
        Me.tb_Beihilfe_Gehalt_von_Stelle.TabIndex = 48
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(14, 444)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(250, 16)
        Me.Label86.TabIndex = 54
        Me.Label86.Text = "Pension/Gehalt/Rente zahlende Stelle"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Bisque
        Me.GroupBox1.Controls.Add(Me.lbl_EMail_Beihilfe)
        Me.GroupBox1.Controls.Add(Me.tb_Beihilfe_Mail)
        Me.GroupBox1.Controls.Add(Me.tb_Beihilfe_Fax)
        Me.GroupBox1.Controls.Add(Me.Label83)
        Me.GroupBox1.Controls.Add(Me.tb_Beihilfe_Telefon)
        Me.GroupBox1.Controls.Add(Me.Label82)
        Me.GroupBox1.Controls.Add(Me.tb_Beihilfe_Sachbearbeiter)
        Me.GroupBox1.Controls.Add(Me.Label81)
        Me.GroupBox1.Controls.Add(Me.tb_Beihilfe_Adresse_Weg)
        Me.GroupBox1.Controls.Add(Me.Label79)
        Me.GroupBox1.Controls.Add(Me.tb_Beihilfe_Adresse_Ort)
        Me.GroupBox1.Controls.Add(Me.Label80)
        Me.GroupBox1.Controls.Add(Me.tb_Beihilfe_Adresse_Zusatz)
        Me.GroupBox1.Controls.Add(Me.Label78)
        Me.GroupBox1.Controls.Add(Me.tb_Beihilfe_Adresse1)
        Me.GroupBox1.Controls.Add(Me.Label77)
        Me.GroupBox1.Location = New System.Drawing.Point(336, 153)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(364, 303)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Daten Beihilfestelle"
        '
        'lbl_EMail_Beihilfe
        '
        Me.lbl_EMail_Beihilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_EMail_Beihilfe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_EMail_Beihilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_EMail_Beihilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EMail_Beihilfe.Image = CType(resources.GetObject("lbl_EMail_Beihilfe.Image"), System.Drawing.Image)
        Me.lbl_EMail_Beihilfe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_EMail_Beihilfe.Location = New System.Drawing.Point(39, 256)
        Me.lbl_EMail_Beihilfe.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_EMail_Beihilfe.Name = "lbl_EMail_Beihilfe"
        Me.lbl_EMail_Beihilfe.Size = New System.Drawing.Size(71, 23)
        Me.lbl_EMail_Beihilfe.TabIndex = 62
        Me.lbl_EMail_Beihilfe.Text = "E-Mail"
        Me.lbl_EMail_Beihilfe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Beihilfe_Mail
        '
        Me.tb_Beihilfe_Mail.Location = New System.Drawing.Point(117, 254)
        Me.tb_Beihilfe_Mail.Name = "tb_Beihilfe_Mail"
        Me.tb_Beihilfe_Mail.Size = New System.Drawing.Size(241, 26)
        Me.tb_Beihilfe_Mail.TabIndex = 56
        Me.tb_Beihilfe_Mail.Text = "WBV"
        '
        'tb_Beihilfe_Fax
        '
        Me.tb_Beihilfe_Fax.Location = New System.Drawing.Point(117, 220)
        Me.tb_Beihilfe_Fax.Name = "tb_Beihilfe_Fax"
        Me.tb_Beihilfe_Fax.Size = New System.Drawing.Size(241, 26)
        Me.tb_Beihilfe_Fax.TabIndex = 55
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(79, 226)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(32, 16)
        Me.Label83.TabIndex = 58
        Me.Label83.Text = "Fax"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb_Beihilfe_Telefon
        '
        Me.tb_Beihilfe_Telefon.Location = New System.Drawing.Point(115, 188)
        Me.tb_Beihilfe_Telefon.Name = "tb_Beihilfe_Telefon"
        Me.tb_Beihilfe_Telefon.Size = New System.Drawing.Size(241, 26)
        Me.tb_Beihilfe_Telefon.TabIndex = 54
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(80, 194)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(31, 16)
        Me.Label82.TabIndex = 56
        Me.Label82.Text = "Tel."
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb_Beihilfe_Sachbearbeiter
        '
        Me.tb_Beihilfe_Sachbearbeiter.Location = New System.Drawing.Point(115, 152)
        Me.tb_Beihilfe_Sachbearbeiter.Name = "tb_Beihilfe_Sachbearbeiter"
        Me.tb_Beihilfe_Sachbearbeiter.Size = New System.Drawing.Size(241, 26)
        Me.tb_Beihilfe_Sachbearbeiter.TabIndex = 53
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(6, 154)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(108, 19)
        Me.Label81.TabIndex = 54
        Me.Label81.Text = "Sachbearbeiter/in"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Beihilfe_Adresse_Weg
        '
        Me.tb_Beihilfe_Adresse_Weg.Location = New System.Drawing.Point(115, 119)
        Me.tb_Beihilfe_Adresse_Weg.Name = "tb_Beihilfe_Adresse_Weg"
        Me.tb_Beihilfe_Adresse_Weg.Size = New System.Drawing.Size(241, 26)
        Me.tb_Beihilfe_Adresse_Weg.TabIndex = 52
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(60, 124)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(52, 18)
        Me.Label79.TabIndex = 52
        Me.Label79.Text = "Straße"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb_Beihilfe_Adresse_Ort
        '
        Me.tb_Beihilfe_Adresse_Ort.Location = New System.Drawing.Point(115, 87)
        Me.tb_Beihilfe_Adresse_Ort.Name = "tb_Beihilfe_Adresse_Ort"
        Me.tb_Beihilfe_Adresse_Ort.Size = New System.Drawing.Size(241, 26)
        Me.tb_Beihilfe_Adresse_Ort.TabIndex = 51
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(81, 92)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(29, 18)
        Me.Label80.TabIndex = 50
        Me.Label80.Text = "Ort"
        '
        'tb_Beihilfe_Adresse_Zusatz
        '
        Me.tb_Beihilfe_Adresse_Zusatz.Location = New System.Drawing.Point(115, 55)
        Me.tb_Beihilfe_Adresse_Zusatz.Name = "tb_Beihilfe_Adresse_Zusatz"
        Me.tb_Beihilfe_Adresse_Zusatz.Size = New System.Drawing.Size(241, 26)
        Me.tb_Beihilfe_Adresse_Zusatz.TabIndex = 50
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(63, 60)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(48, 16)
        Me.Label78.TabIndex = 48
        Me.Label78.Text = "Zusatz"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tb_Beihilfe_Adresse1
        '
        Me.tb_Beihilfe_Adresse1.Location = New System.Drawing.Point(115, 22)
        Me.tb_Beihilfe_Adresse1.Name = "tb_Beihilfe_Adresse1"
        Me.tb_Beihilfe_Adresse1.Size = New System.Drawing.Size(241, 26)
        Me.tb_Beihilfe_Adresse1.TabIndex = 49
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(84, 28)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(27, 18)
        Me.Label77.TabIndex = 46
        Me.Label77.Text = "An"
        '
        'btn_Einstellungen_speichern
        '
        Me.btn_Einstellungen_speichern.BackColor = System.Drawing.Color.Silver
        Me.btn_Einstellungen_speichern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Einstellungen_speichern.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Einstellungen_speichern.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Einstellungen_speichern.Image = My.Resources.Resources.dateiSpeichern
        Me.btn_Einstellungen_speichern.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Einstellungen_speichern.Location = New System.Drawing.Point(81, 18)
        Me.btn_Einstellungen_speichern.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Einstellungen_speichern.Name = "btn_Einstellungen_speichern"
        Me.btn_Einstellungen_speichern.Size = New System.Drawing.Size(117, 58)
        Me.btn_Einstellungen_speichern.TabIndex = 49
        Me.btn_Einstellungen_speichern.TabStop = False
        Me.btn_Einstellungen_speichern.Text = "speichern"
        Me.btn_Einstellungen_speichern.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Einstellungen_speichern.UseVisualStyleBackColor = False
        '
        'tb_Beihilfe_IBAN
        '
        Me.tb_Beihilfe_IBAN.Location = New System.Drawing.Point(12, 298)
        Me.tb_Beihilfe_IBAN.MaxLength = 22
        Me.tb_Beihilfe_IBAN.Name = "tb_Beihilfe_IBAN"
        Me.tb_Beihilfe_IBAN.Size = New System.Drawing.Size(309, 26)
        Me.tb_Beihilfe_IBAN.TabIndex = 46
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(9, 279)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(43, 16)
        Me.Label58.TabIndex = 47
        Me.Label58.Text = "IBAN "
        '
        'tb_Beihilfe_BIC
        '
        Me.tb_Beihilfe_BIC.Location = New System.Drawing.Point(12, 249)
        Me.tb_Beihilfe_BIC.MaxLength = 11
        Me.tb_Beihilfe_BIC.Name = "tb_Beihilfe_BIC"
        Me.tb_Beihilfe_BIC.Size = New System.Drawing.Size(139, 26)
        Me.tb_Beihilfe_BIC.TabIndex = 45
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(9, 230)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(30, 16)
        Me.Label57.TabIndex = 45
        Me.Label57.Text = "BIC"
        '
        'tb_Beihilfe_Bank
        '
        Me.tb_Beihilfe_Bank.Location = New System.Drawing.Point(12, 199)
        Me.tb_Beihilfe_Bank.Name = "tb_Beihilfe_Bank"
        Me.tb_Beihilfe_Bank.Size = New System.Drawing.Size(309, 26)
        Me.tb_Beihilfe_Bank.TabIndex = 44
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(8, 180)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(209, 16)
        Me.Label56.TabIndex = 43
        Me.Label56.Text = "Name und Sitz des Geldinstituts"
        '
        'btn_Einstellungen_Beihilfe_schließen
        '
        Me.btn_Einstellungen_Beihilfe_schließen.BackColor = System.Drawing.Color.Silver
        Me.btn_Einstellungen_Beihilfe_schließen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Einstellungen_Beihilfe_schließen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Einstellungen_Beihilfe_schließen.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Einstellungen_Beihilfe_schließen.Image = My.Resources.Resources.Pfeil_links_48x48
        Me.btn_Einstellungen_Beihilfe_schließen.Location = New System.Drawing.Point(6, 18)
        Me.btn_Einstellungen_Beihilfe_schließen.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Einstellungen_Beihilfe_schließen.Name = "btn_Einstellungen_Beihilfe_schließen"
        Me.btn_Einstellungen_Beihilfe_schließen.Size = New System.Drawing.Size(66, 58)
        Me.btn_Einstellungen_Beihilfe_schließen.TabIndex = 3
        Me.btn_Einstellungen_Beihilfe_schließen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_Einstellungen_Beihilfe_schließen.UseVisualStyleBackColor = False
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 22)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(115, 4)
        Me.ShapeContainer2.TabIndex = 60
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.BorderWidth = 2
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.Visible = False
        Me.LineShape2.X1 = 2
        Me.LineShape2.X2 = 334
        Me.LineShape2.Y1 = 412
        Me.LineShape2.Y2 = 412
        '
        'btn_Beihilfebereich_anzeigen
        '
        Me.btn_Beihilfebereich_anzeigen.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Beihilfebereich_anzeigen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Beihilfebereich_anzeigen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Beihilfebereich_anzeigen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Beihilfebereich_anzeigen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Beihilfebereich_anzeigen.Location = New System.Drawing.Point(205, 20)
        Me.btn_Beihilfebereich_anzeigen.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Beihilfebereich_anzeigen.Name = "btn_Beihilfebereich_anzeigen"
        Me.btn_Beihilfebereich_anzeigen.Size = New System.Drawing.Size(129, 56)
        Me.btn_Beihilfebereich_anzeigen.TabIndex = 90
        Me.btn_Beihilfebereich_anzeigen.TabStop = False
        Me.btn_Beihilfebereich_anzeigen.Text = "Beihilfebereiche" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "anzeigen und wählen"
        Me.ToolTip1.SetToolTip(Me.btn_Beihilfebereich_anzeigen, "schaltet Anzeige ein/aus")
        Me.btn_Beihilfebereich_anzeigen.UseVisualStyleBackColor = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(372, 101)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(104, 16)
        Me.Label72.TabIndex = 55
        Me.Label72.Text = "aktiver Drucker"
        '
        'cbo_Drucker
        '
        Me.cbo_Drucker.FormattingEnabled = True
        Me.cbo_Drucker.Location = New System.Drawing.Point(485, 99)
        Me.cbo_Drucker.MaxDropDownItems = 20
        Me.cbo_Drucker.Name = "cbo_Drucker"
        Me.cbo_Drucker.Size = New System.Drawing.Size(600, 26)
        Me.cbo_Drucker.Sorted = True
        Me.cbo_Drucker.TabIndex = 54
        '
        'lbl_Beihilfe_möglich
        '
        Me.lbl_Beihilfe_möglich.BackColor = System.Drawing.Color.White
        Me.lbl_Beihilfe_möglich.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Beihilfe_möglich.Location = New System.Drawing.Point(983, 159)
        Me.lbl_Beihilfe_möglich.Name = "lbl_Beihilfe_möglich"
        Me.lbl_Beihilfe_möglich.Size = New System.Drawing.Size(98, 22)
        Me.lbl_Beihilfe_möglich.TabIndex = 56
        Me.lbl_Beihilfe_möglich.Text = "0,00 €"
        Me.lbl_Beihilfe_möglich.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(882, 161)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(93, 16)
        Me.Label74.TabIndex = 58
        Me.Label74.Text = "Beihilfe"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(882, 181)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(95, 16)
        Me.Label75.TabIndex = 60
        Me.Label75.Text = "Versicherung"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Vers_möglich
        '
        Me.lbl_Vers_möglich.BackColor = System.Drawing.Color.White
        Me.lbl_Vers_möglich.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_möglich.Location = New System.Drawing.Point(983, 181)
        Me.lbl_Vers_möglich.Name = "lbl_Vers_möglich"
        Me.lbl_Vers_möglich.Size = New System.Drawing.Size(98, 22)
        Me.lbl_Vers_möglich.TabIndex = 59
        Me.lbl_Vers_möglich.Text = "0,00 €"
        Me.lbl_Vers_möglich.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DaGr_Anträge
        '
        Me.DaGr_Anträge.AllowUserToAddRows = False
        Me.DaGr_Anträge.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGray
        Me.DaGr_Anträge.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DaGr_Anträge.ColumnHeadersHeight = 40
        Me.DaGr_Anträge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DaGr_Anträge.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xInfo, Me.xAntragvom, Me.xbei, Me.xSumme, Me.xBeihilfefähig, Me.xSummeErwartet, Me.xErstattetam, Me.xTage, Me.xSummeerhalten, Me.xDifferenz, Me.xprozent, Me.xDateiname})
        Me.DaGr_Anträge.Location = New System.Drawing.Point(454, 270)
        Me.DaGr_Anträge.MultiSelect = False
        Me.DaGr_Anträge.Name = "DaGr_Anträge"
        Me.DaGr_Anträge.ReadOnly = True
        Me.DaGr_Anträge.RowHeadersVisible = False
        Me.DaGr_Anträge.RowHeadersWidth = 50
        Me.DaGr_Anträge.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DaGr_Anträge.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DaGr_Anträge.Size = New System.Drawing.Size(846, 336)
        Me.DaGr_Anträge.TabIndex = 62
        Me.DaGr_Anträge.TabStop = False
        '
        'xInfo
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xInfo.DefaultCellStyle = DataGridViewCellStyle2
        Me.xInfo.HeaderText = "Info"
        Me.xInfo.Name = "xInfo"
        Me.xInfo.ReadOnly = True
        Me.xInfo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xInfo.Width = 36
        '
        'xAntragvom
        '
        Me.xAntragvom.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.xAntragvom.DefaultCellStyle = DataGridViewCellStyle3
        Me.xAntragvom.HeaderText = "Antrag vom"
        Me.xAntragvom.Name = "xAntragvom"
        Me.xAntragvom.ReadOnly = True
        Me.xAntragvom.Width = 63
        '
        'xbei
        '
        Me.xbei.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xbei.DefaultCellStyle = DataGridViewCellStyle4
        Me.xbei.HeaderText = "bei"
        Me.xbei.Name = "xbei"
        Me.xbei.ReadOnly = True
        Me.xbei.Width = 55
        '
        'xSumme
        '
        Me.xSumme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.xSumme.DefaultCellStyle = DataGridViewCellStyle5
        Me.xSumme.HeaderText = "Rechnungs- summe"
        Me.xSumme.Name = "xSumme"
        Me.xSumme.ReadOnly = True
        Me.xSumme.Width = 90
        '
        'xBeihilfefähig
        '
        Me.xBeihilfefähig.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.NullValue = Nothing
        Me.xBeihilfefähig.DefaultCellStyle = DataGridViewCellStyle6
        Me.xBeihilfefähig.HeaderText = "beihilfe- fähig"
        Me.xBeihilfefähig.Name = "xBeihilfefähig"
        Me.xBeihilfefähig.ReadOnly = True
        Me.xBeihilfefähig.Width = 78
        '
        'xSummeErwartet
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.xSummeErwartet.DefaultCellStyle = DataGridViewCellStyle7
        Me.xSummeErwartet.HeaderText = "erwartet"
        Me.xSummeErwartet.Name = "xSummeErwartet"
        Me.xSummeErwartet.ReadOnly = True
        Me.xSummeErwartet.Width = 79
        '
        'xErstattetam
        '
        Me.xErstattetam.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xErstattetam.DefaultCellStyle = DataGridViewCellStyle8
        Me.xErstattetam.HeaderText = "erstattet am"
        Me.xErstattetam.Name = "xErstattetam"
        Me.xErstattetam.ReadOnly = True
        Me.xErstattetam.Width = 77
        '
        'xTage
        '
        Me.xTage.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.Format = "N0"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.xTage.DefaultCellStyle = DataGridViewCellStyle9
        Me.xTage.HeaderText = "Tage"
        Me.xTage.Name = "xTage"
        Me.xTage.ReadOnly = True
        Me.xTage.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xTage.Width = 45
        '
        'xSummeerhalten
        '
        Me.xSummeerhalten.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.xSummeerhalten.DefaultCellStyle = DataGridViewCellStyle10
        Me.xSummeerhalten.HeaderText = "erhalten"
        Me.xSummeerhalten.Name = "xSummeerhalten"
        Me.xSummeerhalten.ReadOnly = True
        Me.xSummeerhalten.Width = 77
        '
        'xDifferenz
        '
        Me.xDifferenz.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.xDifferenz.DefaultCellStyle = DataGridViewCellStyle11
        Me.xDifferenz.HeaderText = "Diff."
        Me.xDifferenz.Name = "xDifferenz"
        Me.xDifferenz.ReadOnly = True
        Me.xDifferenz.Width = 65
        '
        'xprozent
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xprozent.DefaultCellStyle = DataGridViewCellStyle12
        Me.xprozent.HeaderText = "%"
        Me.xprozent.Name = "xprozent"
        Me.xprozent.ReadOnly = True
        Me.xprozent.Width = 45
        '
        'xDateiname
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xDateiname.DefaultCellStyle = DataGridViewCellStyle13
        Me.xDateiname.HeaderText = "Dateinamen"
        Me.xDateiname.Name = "xDateiname"
        Me.xDateiname.ReadOnly = True
        Me.xDateiname.Visible = False
        Me.xDateiname.Width = 102
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(454, 132)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(149, 25)
        Me.Label76.TabIndex = 63
        Me.Label76.Text = "Status Anträge"
        '
        'grp_Links
        '
        Me.grp_Links.BackColor = System.Drawing.Color.PeachPuff
        Me.grp_Links.Controls.Add(Me.LinkLabel8)
        Me.grp_Links.Controls.Add(Me.LinkLabel34)
        Me.grp_Links.Controls.Add(Me.LinkLabel33)
        Me.grp_Links.Controls.Add(Me.LinkLabel32)
        Me.grp_Links.Controls.Add(Me.LinkLabel31)
        Me.grp_Links.Controls.Add(Me.LinkLabel30)
        Me.grp_Links.Controls.Add(Me.LinkLabel29)
        Me.grp_Links.Controls.Add(Me.LinkLabel28)
        Me.grp_Links.Controls.Add(Me.LinkLabel27)
        Me.grp_Links.Controls.Add(Me.LinkLabel26)
        Me.grp_Links.Controls.Add(Me.LinkLabel25)
        Me.grp_Links.Controls.Add(Me.LinkLabel24)
        Me.grp_Links.Controls.Add(Me.LinkLabel23)
        Me.grp_Links.Controls.Add(Me.LinkLabel22)
        Me.grp_Links.Controls.Add(Me.LinkLabel21)
        Me.grp_Links.Controls.Add(Me.LinkLabel20)
        Me.grp_Links.Controls.Add(Me.LinkLabel19)
        Me.grp_Links.Controls.Add(Me.LinkLabel18)
        Me.grp_Links.Controls.Add(Me.LinkLabel17)
        Me.grp_Links.Controls.Add(Me.LinkLabel16)
        Me.grp_Links.Controls.Add(Me.LinkLabel15)
        Me.grp_Links.Controls.Add(Me.LinkLabel14)
        Me.grp_Links.Controls.Add(Me.LinkLabel13)
        Me.grp_Links.Controls.Add(Me.LinkLabel12)
        Me.grp_Links.Controls.Add(Me.LinkLabel11)
        Me.grp_Links.Controls.Add(Me.LinkLabel10)
        Me.grp_Links.Controls.Add(Me.LinkLabel9)
        Me.grp_Links.Controls.Add(Me.LinkLabel7)
        Me.grp_Links.Controls.Add(Me.LinkLabel6)
        Me.grp_Links.Controls.Add(Me.LinkLabel5)
        Me.grp_Links.Controls.Add(Me.LinkLabel4)
        Me.grp_Links.Controls.Add(Me.LinkLabel3)
        Me.grp_Links.Controls.Add(Me.LinkLabel1)
        Me.grp_Links.Controls.Add(Me.LinkLabel2)
        Me.grp_Links.Location = New System.Drawing.Point(758, 5)
        Me.grp_Links.Name = "grp_Links"
        Me.grp_Links.Size = New System.Drawing.Size(184, 38)
        Me.grp_Links.TabIndex = 114
        Me.grp_Links.TabStop = False
        Me.grp_Links.Text = " nützliche Links Beihilfevorschriften"
        Me.grp_Links.Visible = False
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel8.Location = New System.Drawing.Point(14, 138)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(146, 16)
        Me.LinkLabel8.TabIndex = 74
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "Baden-Württemberg"
        '
        'LinkLabel34
        '
        Me.LinkLabel34.AutoSize = True
        Me.LinkLabel34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel34.Location = New System.Drawing.Point(287, 281)
        Me.LinkLabel34.Name = "LinkLabel34"
        Me.LinkLabel34.Size = New System.Drawing.Size(242, 32)
        Me.LinkLabel34.TabIndex = 73
        Me.LinkLabel34.TabStop = True
        Me.LinkLabel34.Text = "Kommunaler Versorgungsverband" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Westfalen"
        '
        'LinkLabel33
        '
        Me.LinkLabel33.AutoSize = True
        Me.LinkLabel33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel33.Location = New System.Drawing.Point(289, 369)
        Me.LinkLabel33.Name = "LinkLabel33"
        Me.LinkLabel33.Size = New System.Drawing.Size(300, 16)
        Me.LinkLabel33.TabIndex = 72
        Me.LinkLabel33.TabStop = True
        Me.LinkLabel33.Text = "Nordeutsche kirchliche Versorgungskasse"
        '
        'LinkLabel32
        '
        Me.LinkLabel32.AutoSize = True
        Me.LinkLabel32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel32.Location = New System.Drawing.Point(288, 345)
        Me.LinkLabel32.Name = "LinkLabel32"
        Me.LinkLabel32.Size = New System.Drawing.Size(267, 16)
        Me.LinkLabel32.TabIndex = 71
        Me.LinkLabel32.TabStop = True
        Me.LinkLabel32.Text = "Niedersächsische Versorgungskasse"
        '
        'LinkLabel31
        '
        Me.LinkLabel31.AutoSize = True
        Me.LinkLabel31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel31.Location = New System.Drawing.Point(14, 214)
        Me.LinkLabel31.Name = "LinkLabel31"
        Me.LinkLabel31.Size = New System.Drawing.Size(61, 16)
        Me.LinkLabel31.TabIndex = 70
        Me.LinkLabel31.TabStop = True
        Me.LinkLabel31.Text = "Bremen"
        '
        'LinkLabel30
        '
        Me.LinkLabel30.AutoSize = True
        Me.LinkLabel30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel30.Location = New System.Drawing.Point(287, 318)
        Me.LinkLabel30.Name = "LinkLabel30"
        Me.LinkLabel30.Size = New System.Drawing.Size(173, 16)
        Me.LinkLabel30.TabIndex = 69
        Me.LinkLabel30.TabStop = True
        Me.LinkLabel30.Text = "Märkischer Kreis (NRW)"
        '
        'LinkLabel29
        '
        Me.LinkLabel29.AutoSize = True
        Me.LinkLabel29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel29.Location = New System.Drawing.Point(14, 398)
        Me.LinkLabel29.Name = "LinkLabel29"
        Me.LinkLabel29.Size = New System.Drawing.Size(71, 16)
        Me.LinkLabel29.TabIndex = 68
        Me.LinkLabel29.TabStop = True
        Me.LinkLabel29.Text = "Saarland"
        '
        'LinkLabel28
        '
        Me.LinkLabel28.AutoSize = True
        Me.LinkLabel28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel28.Location = New System.Drawing.Point(287, 190)
        Me.LinkLabel28.Name = "LinkLabel28"
        Me.LinkLabel28.Size = New System.Drawing.Size(215, 16)
        Me.LinkLabel28.TabIndex = 67
        Me.LinkLabel28.TabStop = True
        Me.LinkLabel28.Text = "Deutsche Rentenversicherung"
        '
        'LinkLabel27
        '
        Me.LinkLabel27.AutoSize = True
        Me.LinkLabel27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel27.Location = New System.Drawing.Point(10, 72)
        Me.LinkLabel27.Name = "LinkLabel27"
        Me.LinkLabel27.Size = New System.Drawing.Size(106, 16)
        Me.LinkLabel27.TabIndex = 66
        Me.LinkLabel27.TabStop = True
        Me.LinkLabel27.Text = "Bundespolizei"
        '
        'LinkLabel26
        '
        Me.LinkLabel26.AutoSize = True
    End Sub

End Class
