Partial Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Rechnungen))
        Me.grp_Eintragungen_Formular_Barmenia.Size = New System.Drawing.Size(277, 29)
        Me.grp_Eintragungen_Formular_Barmenia.TabIndex = 75
        Me.grp_Eintragungen_Formular_Barmenia.TabStop = False
        Me.grp_Eintragungen_Formular_Barmenia.Text = "Einreichungen für Barmenia"
        Me.grp_Eintragungen_Formular_Barmenia.Visible = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(9, 134)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(235, 64)
        Me.Label65.TabIndex = 129
        Me.Label65.Text = "Hinweis:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bitte bei Kostenbelegen aus einer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Auslandsreise-Krankenversicherung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "diese händisch eintrage" &
    "n." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(13, 31)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(228, 16)
        Me.Label64.TabIndex = 128
        Me.Label64.Text = "Mitteilung  (wird nicht gespeichert)"
        '
        'tb_Einreichung_Barmenia_Mitteilung
        '
        Me.tb_Einreichung_Barmenia_Mitteilung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Einreichung_Barmenia_Mitteilung.Location = New System.Drawing.Point(6, 50)
        Me.tb_Einreichung_Barmenia_Mitteilung.Multiline = True
        Me.tb_Einreichung_Barmenia_Mitteilung.Name = "tb_Einreichung_Barmenia_Mitteilung"
        Me.tb_Einreichung_Barmenia_Mitteilung.Size = New System.Drawing.Size(352, 58)
        Me.tb_Einreichung_Barmenia_Mitteilung.TabIndex = 127
        '
        'grp_Eintragungen_Formular_Signal_Iduna
        '
        Me.grp_Eintragungen_Formular_Signal_Iduna.Controls.Add(Me.grp_Iduna_Adressen)
        Me.grp_Eintragungen_Formular_Signal_Iduna.Controls.Add(Me.Label101)
        Me.grp_Eintragungen_Formular_Signal_Iduna.Controls.Add(Me.tb_Signal_Mitteilung)
        Me.grp_Eintragungen_Formular_Signal_Iduna.Controls.Add(Me.Label100)
        Me.grp_Eintragungen_Formular_Signal_Iduna.Controls.Add(Me.tb_Signal_IBAN)
        Me.grp_Eintragungen_Formular_Signal_Iduna.Controls.Add(Me.Label99)
        Me.grp_Eintragungen_Formular_Signal_Iduna.Controls.Add(Me.tb_Signal_Rechnungsgeber)
        Me.grp_Eintragungen_Formular_Signal_Iduna.Controls.Add(Me.rdb_Signal_Fremdkonto)
        Me.grp_Eintragungen_Formular_Signal_Iduna.Controls.Add(Me.rdb_Signal_Wunschkonto)
        Me.grp_Eintragungen_Formular_Signal_Iduna.Controls.Add(Me.Label98)
        Me.grp_Eintragungen_Formular_Signal_Iduna.Controls.Add(Me.rdb_Signal_Beitragskonto)
        Me.grp_Eintragungen_Formular_Signal_Iduna.Location = New System.Drawing.Point(329, 144)
        Me.grp_Eintragungen_Formular_Signal_Iduna.Name = "grp_Eintragungen_Formular_Signal_Iduna"
        Me.grp_Eintragungen_Formular_Signal_Iduna.Size = New System.Drawing.Size(256, 34)
        Me.grp_Eintragungen_Formular_Signal_Iduna.TabIndex = 74
        Me.grp_Eintragungen_Formular_Signal_Iduna.TabStop = False
        Me.grp_Eintragungen_Formular_Signal_Iduna.Text = "Einreichungen für Signal Iduna"
        Me.grp_Eintragungen_Formular_Signal_Iduna.Visible = False
        '
        'grp_Iduna_Adressen
        '
        Me.grp_Iduna_Adressen.Controls.Add(Me.rdb_Signal_Adresse_DatenVersicherung)
        Me.grp_Iduna_Adressen.Controls.Add(Me.rdb_Signal_Adresse_Süd)
        Me.grp_Iduna_Adressen.Controls.Add(Me.rdb_Signal_Adresse_Nord)
        Me.grp_Iduna_Adressen.Location = New System.Drawing.Point(257, 23)
        Me.grp_Iduna_Adressen.Name = "grp_Iduna_Adressen"
        Me.grp_Iduna_Adressen.Size = New System.Drawing.Size(177, 123)
        Me.grp_Iduna_Adressen.TabIndex = 142
        Me.grp_Iduna_Adressen.TabStop = False
        Me.grp_Iduna_Adressen.Text = "Adresse:"
        '
        'rdb_Signal_Adresse_DatenVersicherung
        '
        Me.rdb_Signal_Adresse_DatenVersicherung.AutoSize = True
        Me.rdb_Signal_Adresse_DatenVersicherung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Signal_Adresse_DatenVersicherung.Location = New System.Drawing.Point(13, 75)
        Me.rdb_Signal_Adresse_DatenVersicherung.Name = "rdb_Signal_Adresse_DatenVersicherung"
        Me.rdb_Signal_Adresse_DatenVersicherung.Size = New System.Drawing.Size(162, 36)
        Me.rdb_Signal_Adresse_DatenVersicherung.TabIndex = 144
        Me.rdb_Signal_Adresse_DatenVersicherung.Text = "Adresse aus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Daten Versicherung"""
        Me.rdb_Signal_Adresse_DatenVersicherung.UseVisualStyleBackColor = True
        '
        'rdb_Signal_Adresse_Süd
        '
        Me.rdb_Signal_Adresse_Süd.AutoSize = True
        Me.rdb_Signal_Adresse_Süd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Signal_Adresse_Süd.Location = New System.Drawing.Point(13, 50)
        Me.rdb_Signal_Adresse_Süd.Name = "rdb_Signal_Adresse_Süd"
        Me.rdb_Signal_Adresse_Süd.Size = New System.Drawing.Size(88, 20)
        Me.rdb_Signal_Adresse_Süd.TabIndex = 143
        Me.rdb_Signal_Adresse_Süd.Text = "Dortmund"
        Me.rdb_Signal_Adresse_Süd.UseVisualStyleBackColor = True
        '
        'rdb_Signal_Adresse_Nord
        '
        Me.rdb_Signal_Adresse_Nord.AutoSize = True
        Me.rdb_Signal_Adresse_Nord.Checked = True
        Me.rdb_Signal_Adresse_Nord.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Signal_Adresse_Nord.Location = New System.Drawing.Point(13, 20)
        Me.rdb_Signal_Adresse_Nord.Name = "rdb_Signal_Adresse_Nord"
        Me.rdb_Signal_Adresse_Nord.Size = New System.Drawing.Size(84, 20)
        Me.rdb_Signal_Adresse_Nord.TabIndex = 142
        Me.rdb_Signal_Adresse_Nord.TabStop = True
        Me.rdb_Signal_Adresse_Nord.Text = "Hamburg"
        Me.rdb_Signal_Adresse_Nord.UseVisualStyleBackColor = True
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(18, 257)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(228, 16)
        Me.Label101.TabIndex = 137
        Me.Label101.Text = "Mitteilung  (wird nicht gespeichert)"
        '
        'tb_Signal_Mitteilung
        '
        Me.tb_Signal_Mitteilung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Signal_Mitteilung.Location = New System.Drawing.Point(11, 276)
        Me.tb_Signal_Mitteilung.Multiline = True
        Me.tb_Signal_Mitteilung.Name = "tb_Signal_Mitteilung"
        Me.tb_Signal_Mitteilung.Size = New System.Drawing.Size(730, 55)
        Me.tb_Signal_Mitteilung.TabIndex = 136
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(41, 192)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(39, 16)
        Me.Label100.TabIndex = 135
        Me.Label100.Text = "IBAN"
        '
        'tb_Signal_IBAN
        '
        Me.tb_Signal_IBAN.Location = New System.Drawing.Point(40, 212)
        Me.tb_Signal_IBAN.Name = "tb_Signal_IBAN"
        Me.tb_Signal_IBAN.Size = New System.Drawing.Size(258, 26)
        Me.tb_Signal_IBAN.TabIndex = 134
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(38, 137)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(45, 16)
        Me.Label99.TabIndex = 133
        Me.Label99.Text = "Name"
        '
        'tb_Signal_Rechnungsgeber
        '
        Me.tb_Signal_Rechnungsgeber.Location = New System.Drawing.Point(37, 157)
        Me.tb_Signal_Rechnungsgeber.Name = "tb_Signal_Rechnungsgeber"
        Me.tb_Signal_Rechnungsgeber.Size = New System.Drawing.Size(258, 26)
        Me.tb_Signal_Rechnungsgeber.TabIndex = 132
        '
        'rdb_Signal_Fremdkonto
        '
        Me.rdb_Signal_Fremdkonto.AutoSize = True
        Me.rdb_Signal_Fremdkonto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Signal_Fremdkonto.Location = New System.Drawing.Point(37, 115)
        Me.rdb_Signal_Fremdkonto.Name = "rdb_Signal_Fremdkonto"
        Me.rdb_Signal_Fremdkonto.Size = New System.Drawing.Size(157, 20)
        Me.rdb_Signal_Fremdkonto.TabIndex = 131
        Me.rdb_Signal_Fremdkonto.Text = "Rechnungsaussteller"
        Me.rdb_Signal_Fremdkonto.UseVisualStyleBackColor = True
        '
        'rdb_Signal_Wunschkonto
        '
        Me.rdb_Signal_Wunschkonto.AutoSize = True
        Me.rdb_Signal_Wunschkonto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Signal_Wunschkonto.Location = New System.Drawing.Point(37, 83)
        Me.rdb_Signal_Wunschkonto.Name = "rdb_Signal_Wunschkonto"
        Me.rdb_Signal_Wunschkonto.Size = New System.Drawing.Size(169, 20)
        Me.rdb_Signal_Wunschkonto.TabIndex = 130
        Me.rdb_Signal_Wunschkonto.Text = "Leistungswunschkonto"
        Me.rdb_Signal_Wunschkonto.UseVisualStyleBackColor = True
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(12, 31)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(136, 16)
        Me.Label98.TabIndex = 129
        Me.Label98.Text = "überweisen auf das:"
        '
        'rdb_Signal_Beitragskonto
        '
        Me.rdb_Signal_Beitragskonto.AutoSize = True
        Me.rdb_Signal_Beitragskonto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Signal_Beitragskonto.Location = New System.Drawing.Point(37, 51)
        Me.rdb_Signal_Beitragskonto.Name = "rdb_Signal_Beitragskonto"
        Me.rdb_Signal_Beitragskonto.Size = New System.Drawing.Size(113, 20)
        Me.rdb_Signal_Beitragskonto.TabIndex = 0
        Me.rdb_Signal_Beitragskonto.Text = "Beitragskonto"
        Me.rdb_Signal_Beitragskonto.UseVisualStyleBackColor = True
        '
        'grp_Eintragungen_Formular_Central
        '
        Me.grp_Eintragungen_Formular_Central.Controls.Add(Me.tb_Einreichung_Central_KTG_bis)
        Me.grp_Eintragungen_Formular_Central.Controls.Add(Me.Label58)
        Me.grp_Eintragungen_Formular_Central.Controls.Add(Me.tb_Einreichung_Central_KTG_von)
        Me.grp_Eintragungen_Formular_Central.Controls.Add(Me.Label57)
        Me.grp_Eintragungen_Formular_Central.Controls.Add(Me.Label56)
        Me.grp_Eintragungen_Formular_Central.Controls.Add(Me.grp_Central_Konto)
        Me.grp_Eintragungen_Formular_Central.Controls.Add(Me.grp_Central_Unfall)
        Me.grp_Eintragungen_Formular_Central.Controls.Add(Me.chk_Einreichung_Central_Unfall)
        Me.grp_Eintragungen_Formular_Central.Controls.Add(Me.chk_Einreichung_Central_neueKontaktdaten)
        Me.grp_Eintragungen_Formular_Central.Controls.Add(Me.chk_Einreichung_Central_Konto)
        Me.grp_Eintragungen_Formular_Central.Location = New System.Drawing.Point(351, 85)
        Me.grp_Eintragungen_Formular_Central.Name = "grp_Eintragungen_Formular_Central"
        Me.grp_Eintragungen_Formular_Central.Size = New System.Drawing.Size(226, 37)
        Me.grp_Eintragungen_Formular_Central.TabIndex = 73
        Me.grp_Eintragungen_Formular_Central.TabStop = False
        Me.grp_Eintragungen_Formular_Central.Text = "Einreichungen für Central"
        Me.grp_Eintragungen_Formular_Central.Visible = False
        '
        'tb_Einreichung_Central_KTG_bis
        '
        Me.tb_Einreichung_Central_KTG_bis.Location = New System.Drawing.Point(231, 321)
        Me.tb_Einreichung_Central_KTG_bis.MaxLength = 10
        Me.tb_Einreichung_Central_KTG_bis.Name = "tb_Einreichung_Central_KTG_bis"
        Me.tb_Einreichung_Central_KTG_bis.Size = New System.Drawing.Size(95, 26)
        Me.tb_Einreichung_Central_KTG_bis.TabIndex = 88
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(198, 325)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(30, 16)
        Me.Label58.TabIndex = 87
        Me.Label58.Text = "bis:"
        '
        'tb_Einreichung_Central_KTG_von
        '
        Me.tb_Einreichung_Central_KTG_von.Location = New System.Drawing.Point(49, 322)
        Me.tb_Einreichung_Central_KTG_von.MaxLength = 10
        Me.tb_Einreichung_Central_KTG_von.Name = "tb_Einreichung_Central_KTG_von"
        Me.tb_Einreichung_Central_KTG_von.Size = New System.Drawing.Size(95, 26)
        Me.tb_Einreichung_Central_KTG_von.TabIndex = 86
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(16, 326)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(35, 16)
        Me.Label57.TabIndex = 84
        Me.Label57.Text = "von:"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(16, 292)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(237, 16)
        Me.Label56.TabIndex = 83
        Me.Label56.Text = "Krankenhaustagegeld / Kurtagegeld"
        '
        'grp_Central_Konto
        '
        Me.grp_Central_Konto.Controls.Add(Me.tb_Einreichung_Central_Kontoinhaber)
        Me.grp_Central_Konto.Controls.Add(Me.Label59)
        Me.grp_Central_Konto.Controls.Add(Me.chk_Einreichung_Central_Konto_immer)
        Me.grp_Central_Konto.Controls.Add(Me.chk_Einreichung_Central_Konto_Beitrag)
        Me.grp_Central_Konto.Controls.Add(Me.chk_Einreichung_Central_Konto_einmalig)
        Me.grp_Central_Konto.Enabled = False
        Me.grp_Central_Konto.Location = New System.Drawing.Point(14, 42)
        Me.grp_Central_Konto.Name = "grp_Central_Konto"
        Me.grp_Central_Konto.Size = New System.Drawing.Size(626, 123)
        Me.grp_Central_Konto.TabIndex = 82
        Me.grp_Central_Konto.TabStop = False
        '
        'tb_Einreichung_Central_Kontoinhaber
        '
        Me.tb_Einreichung_Central_Kontoinhaber.Location = New System.Drawing.Point(41, 95)
        Me.tb_Einreichung_Central_Kontoinhaber.MaxLength = 35
        Me.tb_Einreichung_Central_Kontoinhaber.Name = "tb_Einreichung_Central_Kontoinhaber"
        Me.tb_Einreichung_Central_Kontoinhaber.Size = New System.Drawing.Size(364, 26)
        Me.tb_Einreichung_Central_Kontoinhaber.TabIndex = 88
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(38, 77)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(313, 16)
        Me.Label59.TabIndex = 87
        Me.Label59.Text = "Kontoinhaber, wenn nicht Versicherungsnehmer"
        '
        'chk_Einreichung_Central_Konto_immer
        '
        Me.chk_Einreichung_Central_Konto_immer.AutoSize = True
        Me.chk_Einreichung_Central_Konto_immer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_Central_Konto_immer.Location = New System.Drawing.Point(21, 33)
        Me.chk_Einreichung_Central_Konto_immer.Name = "chk_Einreichung_Central_Konto_immer"
        Me.chk_Einreichung_Central_Konto_immer.Size = New System.Drawing.Size(425, 20)
        Me.chk_Einreichung_Central_Konto_immer.TabIndex = 72
        Me.chk_Einreichung_Central_Konto_immer.Text = "dauerhafte Überweisungen der Leistungen auf das neue Konto"
        Me.chk_Einreichung_Central_Konto_immer.UseVisualStyleBackColor = True
        '
        'chk_Einreichung_Central_Konto_Beitrag
        '
        Me.chk_Einreichung_Central_Konto_Beitrag.AutoSize = True
        Me.chk_Einreichung_Central_Konto_Beitrag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_Central_Konto_Beitrag.Location = New System.Drawing.Point(21, 53)
        Me.chk_Einreichung_Central_Konto_Beitrag.Name = "chk_Einreichung_Central_Konto_Beitrag"
        Me.chk_Einreichung_Central_Konto_Beitrag.Size = New System.Drawing.Size(264, 20)
        Me.chk_Einreichung_Central_Konto_Beitrag.TabIndex = 71
        Me.chk_Einreichung_Central_Konto_Beitrag.Text = "Diese Konto auch für Beiträge nutzen"
        Me.chk_Einreichung_Central_Konto_Beitrag.UseVisualStyleBackColor = True
        '
        'chk_Einreichung_Central_Konto_einmalig
        '
        Me.chk_Einreichung_Central_Konto_einmalig.AutoSize = True
        Me.chk_Einreichung_Central_Konto_einmalig.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_Central_Konto_einmalig.Location = New System.Drawing.Point(21, 15)
        Me.chk_Einreichung_Central_Konto_einmalig.Name = "chk_Einreichung_Central_Konto_einmalig"
        Me.chk_Einreichung_Central_Konto_einmalig.Size = New System.Drawing.Size(603, 20)
        Me.chk_Einreichung_Central_Konto_einmalig.TabIndex = 70
        Me.chk_Einreichung_Central_Konto_einmalig.Text = "einmalige Überweisung auf anderes Konto (in diesem Fall Kontodaten händisch eintra" &
    "gen)"
        Me.chk_Einreichung_Central_Konto_einmalig.UseVisualStyleBackColor = True
        '
        'grp_Central_Unfall
        '
        Me.grp_Central_Unfall.Controls.Add(Me.chk_Einreichung_Central_Unfallart)
        Me.grp_Central_Unfall.Controls.Add(Me.chk_Einreichung_Central_Fremdverschulden)
        Me.grp_Central_Unfall.Enabled = False
        Me.grp_Central_Unfall.Location = New System.Drawing.Point(37, 208)
        Me.grp_Central_Unfall.Name = "grp_Central_Unfall"
        Me.grp_Central_Unfall.Size = New System.Drawing.Size(289, 72)
        Me.grp_Central_Unfall.TabIndex = 81
        Me.grp_Central_Unfall.TabStop = False
        '
        'chk_Einreichung_Central_Unfallart
        '
        Me.chk_Einreichung_Central_Unfallart.AutoSize = True
        Me.chk_Einreichung_Central_Unfallart.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_Central_Unfallart.Location = New System.Drawing.Point(12, 10)
        Me.chk_Einreichung_Central_Unfallart.Name = "chk_Einreichung_Central_Unfallart"
        Me.chk_Einreichung_Central_Unfallart.Size = New System.Drawing.Size(240, 36)
        Me.chk_Einreichung_Central_Unfallart.TabIndex = 82
        Me.chk_Einreichung_Central_Unfallart.Text = "es handelt sich um einen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Freizeit-, Berufs- oder Schulunfall"
        Me.chk_Einreichung_Central_Unfallart.UseVisualStyleBackColor = True
        '
        'chk_Einreichung_Central_Fremdverschulden
        '
        Me.chk_Einreichung_Central_Fremdverschulden.AutoSize = True
        Me.chk_Einreichung_Central_Fremdverschulden.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_Central_Fremdverschulden.Location = New System.Drawing.Point(12, 47)
        Me.chk_Einreichung_Central_Fremdverschulden.Name = "chk_Einreichung_Central_Fremdverschulden"
        Me.chk_Einreichung_Central_Fremdverschulden.Size = New System.Drawing.Size(145, 20)
        Me.chk_Einreichung_Central_Fremdverschulden.TabIndex = 81
        Me.chk_Einreichung_Central_Fremdverschulden.Text = "Fremdverschulden"
        Me.chk_Einreichung_Central_Fremdverschulden.UseVisualStyleBackColor = True
        '
        'chk_Einreichung_Central_Unfall
        '
        Me.chk_Einreichung_Central_Unfall.AutoSize = True
        Me.chk_Einreichung_Central_Unfall.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_Central_Unfall.Location = New System.Drawing.Point(16, 174)
        Me.chk_Einreichung_Central_Unfall.Name = "chk_Einreichung_Central_Unfall"
        Me.chk_Einreichung_Central_Unfall.Size = New System.Drawing.Size(191, 36)
        Me.chk_Einreichung_Central_Unfall.TabIndex = 79
        Me.chk_Einreichung_Central_Unfall.Text = "beinhaltet Aufwendungen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "durch einen Unfall"
        Me.chk_Einreichung_Central_Unfall.UseVisualStyleBackColor = True
        '
        'chk_Einreichung_Central_neueKontaktdaten
        '
        Me.chk_Einreichung_Central_neueKontaktdaten.AutoSize = True
        Me.chk_Einreichung_Central_neueKontaktdaten.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_Central_neueKontaktdaten.Location = New System.Drawing.Point(247, 23)
        Me.chk_Einreichung_Central_neueKontaktdaten.Name = "chk_Einreichung_Central_neueKontaktdaten"
        Me.chk_Einreichung_Central_neueKontaktdaten.Size = New System.Drawing.Size(147, 20)
        Me.chk_Einreichung_Central_neueKontaktdaten.TabIndex = 70
        Me.chk_Einreichung_Central_neueKontaktdaten.Text = "neue Kontaktdaten"
        Me.chk_Einreichung_Central_neueKontaktdaten.UseVisualStyleBackColor = True
        '
        'chk_Einreichung_Central_Konto
        '
        Me.chk_Einreichung_Central_Konto.AutoSize = True
        Me.chk_Einreichung_Central_Konto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_Central_Konto.Location = New System.Drawing.Point(14, 25)
        Me.chk_Einreichung_Central_Konto.Name = "chk_Einreichung_Central_Konto"
        Me.chk_Einreichung_Central_Konto.Size = New System.Drawing.Size(125, 20)
        Me.chk_Einreichung_Central_Konto.TabIndex = 66
        Me.chk_Einreichung_Central_Konto.Text = "Kontoänderung"
        Me.chk_Einreichung_Central_Konto.UseVisualStyleBackColor = True
        '
        'grp_Eintragungen_Formular_DKV
        '
        Me.grp_Eintragungen_Formular_DKV.Controls.Add(Me.Label48)
        Me.grp_Eintragungen_Formular_DKV.Controls.Add(Me.tb_Einreichung_DKV_Mitteilung)
        Me.grp_Eintragungen_Formular_DKV.Controls.Add(Me.chk_Einreichung_DKV_neuesKonto)
        Me.grp_Eintragungen_Formular_DKV.Location = New System.Drawing.Point(16, 464)
        Me.grp_Eintragungen_Formular_DKV.Name = "grp_Eintragungen_Formular_DKV"
        Me.grp_Eintragungen_Formular_DKV.Size = New System.Drawing.Size(218, 42)
        Me.grp_Eintragungen_Formular_DKV.TabIndex = 72
        Me.grp_Eintragungen_Formular_DKV.TabStop = False
        Me.grp_Eintragungen_Formular_DKV.Text = "Einreichungen für DKV:"
        Me.grp_Eintragungen_Formular_DKV.Visible = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(13, 70)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(228, 16)
        Me.Label48.TabIndex = 128
        Me.Label48.Text = "Mitteilung  (wird nicht gespeichert)"
        '
        'tb_Einreichung_DKV_Mitteilung
        '
        Me.tb_Einreichung_DKV_Mitteilung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Einreichung_DKV_Mitteilung.Location = New System.Drawing.Point(6, 89)
        Me.tb_Einreichung_DKV_Mitteilung.Multiline = True
        Me.tb_Einreichung_DKV_Mitteilung.Name = "tb_Einreichung_DKV_Mitteilung"
        Me.tb_Einreichung_DKV_Mitteilung.Size = New System.Drawing.Size(730, 55)
        Me.tb_Einreichung_DKV_Mitteilung.TabIndex = 127
        '
        'chk_Einreichung_DKV_neuesKonto
        '
        Me.chk_Einreichung_DKV_neuesKonto.AutoSize = True
        Me.chk_Einreichung_DKV_neuesKonto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_DKV_neuesKonto.Location = New System.Drawing.Point(17, 25)
        Me.chk_Einreichung_DKV_neuesKonto.Name = "chk_Einreichung_DKV_neuesKonto"
        Me.chk_Einreichung_DKV_neuesKonto.Size = New System.Drawing.Size(173, 20)
        Me.chk_Einreichung_DKV_neuesKonto.TabIndex = 66
        Me.chk_Einreichung_DKV_neuesKonto.Text = "neues Erstattungskonto"
        Me.chk_Einreichung_DKV_neuesKonto.UseVisualStyleBackColor = True
        '
        'grp_Eintragungen_Formular_BKK
        '
        Me.grp_Eintragungen_Formular_BKK.Controls.Add(Me.chk_Einreichung_BKK_Pflegeleistungen)
        Me.grp_Eintragungen_Formular_BKK.Controls.Add(Me.grp_BKK_Unfall)
        Me.grp_Eintragungen_Formular_BKK.Controls.Add(Me.chk_Einreichung_BKK_Pflegestufe)
        Me.grp_Eintragungen_Formular_BKK.Location = New System.Drawing.Point(327, 197)
        Me.grp_Eintragungen_Formular_BKK.Name = "grp_Eintragungen_Formular_BKK"
        Me.grp_Eintragungen_Formular_BKK.Size = New System.Drawing.Size(227, 49)
        Me.grp_Eintragungen_Formular_BKK.TabIndex = 71
        Me.grp_Eintragungen_Formular_BKK.TabStop = False
        Me.grp_Eintragungen_Formular_BKK.Text = "Einreichungen für Bayerische Beamtenkasse"
        Me.grp_Eintragungen_Formular_BKK.Visible = False
        '
        'chk_Einreichung_BKK_Pflegeleistungen
        '
        Me.chk_Einreichung_BKK_Pflegeleistungen.AutoSize = True
        Me.chk_Einreichung_BKK_Pflegeleistungen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_BKK_Pflegeleistungen.Location = New System.Drawing.Point(227, 21)
        Me.chk_Einreichung_BKK_Pflegeleistungen.Name = "chk_Einreichung_BKK_Pflegeleistungen"
        Me.chk_Einreichung_BKK_Pflegeleistungen.Size = New System.Drawing.Size(199, 36)
        Me.chk_Einreichung_BKK_Pflegeleistungen.TabIndex = 68
        Me.chk_Einreichung_BKK_Pflegeleistungen.TabStop = False
        Me.chk_Einreichung_BKK_Pflegeleistungen.Text = "mit diesem Antrag werden" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pflegeleistungen beantragt"
        Me.chk_Einreichung_BKK_Pflegeleistungen.UseVisualStyleBackColor = True
        '
        'grp_BKK_Unfall
        '
        Me.grp_BKK_Unfall.Controls.Add(Me.Label47)
        Me.grp_BKK_Unfall.Controls.Add(Me.tb_Einreichung_BKK_Unfallhergang)
        Me.grp_BKK_Unfall.Controls.Add(Me.Label46)
        Me.grp_BKK_Unfall.Controls.Add(Me.rdb_Einreichung_BKK_Freizeitunfall)
        Me.grp_BKK_Unfall.Controls.Add(Me.rdb_Einreichung_BKK_Schulunfall)
        Me.grp_BKK_Unfall.Controls.Add(Me.rdb_Einreichung_BKK_Dienstunfall)
        Me.grp_BKK_Unfall.Controls.Add(Me.rdb_Einreichung_BKK_Arbeitsunfall)
        Me.grp_BKK_Unfall.Controls.Add(Me.tb_Einreichung_BKK_verletztePerson)
        Me.grp_BKK_Unfall.Controls.Add(Me.Label45)
        Me.grp_BKK_Unfall.Controls.Add(Me.Label44)
        Me.grp_BKK_Unfall.Controls.Add(Me.DTP_Unfall)
        Me.grp_BKK_Unfall.Enabled = False
        Me.grp_BKK_Unfall.Location = New System.Drawing.Point(10, 110)
        Me.grp_BKK_Unfall.Name = "grp_BKK_Unfall"
        Me.grp_BKK_Unfall.Size = New System.Drawing.Size(254, 337)
        Me.grp_BKK_Unfall.TabIndex = 69
        Me.grp_BKK_Unfall.TabStop = False
        Me.grp_BKK_Unfall.Text = "bei Unfall bearbeiten"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(8, 167)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(98, 16)
        Me.Label47.TabIndex = 126
        Me.Label47.Text = "Unfallhergang"
        '
        'tb_Einreichung_BKK_Unfallhergang
        '
        Me.tb_Einreichung_BKK_Unfallhergang.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Einreichung_BKK_Unfallhergang.Location = New System.Drawing.Point(5, 186)
        Me.tb_Einreichung_BKK_Unfallhergang.Multiline = True
        Me.tb_Einreichung_BKK_Unfallhergang.Name = "tb_Einreichung_BKK_Unfallhergang"
        Me.tb_Einreichung_BKK_Unfallhergang.Size = New System.Drawing.Size(394, 126)
        Me.tb_Einreichung_BKK_Unfallhergang.TabIndex = 125
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(12, 86)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(171, 16)
        Me.Label46.TabIndex = 124
        Me.Label46.Text = "es handelt sich um einen:"
        '
        'rdb_Einreichung_BKK_Freizeitunfall
        '
        Me.rdb_Einreichung_BKK_Freizeitunfall.AutoSize = True
        Me.rdb_Einreichung_BKK_Freizeitunfall.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Einreichung_BKK_Freizeitunfall.Location = New System.Drawing.Point(162, 130)
        Me.rdb_Einreichung_BKK_Freizeitunfall.Name = "rdb_Einreichung_BKK_Freizeitunfall"
        Me.rdb_Einreichung_BKK_Freizeitunfall.Size = New System.Drawing.Size(110, 20)
        Me.rdb_Einreichung_BKK_Freizeitunfall.TabIndex = 123
        Me.rdb_Einreichung_BKK_Freizeitunfall.TabStop = True
        Me.rdb_Einreichung_BKK_Freizeitunfall.Text = "Freizeitunfall"
        Me.rdb_Einreichung_BKK_Freizeitunfall.UseVisualStyleBackColor = True
        '
        'rdb_Einreichung_BKK_Schulunfall
        '
        Me.rdb_Einreichung_BKK_Schulunfall.AutoSize = True
        Me.rdb_Einreichung_BKK_Schulunfall.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Einreichung_BKK_Schulunfall.Location = New System.Drawing.Point(12, 130)
        Me.rdb_Einreichung_BKK_Schulunfall.Name = "rdb_Einreichung_BKK_Schulunfall"
        Me.rdb_Einreichung_BKK_Schulunfall.Size = New System.Drawing.Size(98, 20)
        Me.rdb_Einreichung_BKK_Schulunfall.TabIndex = 122
        Me.rdb_Einreichung_BKK_Schulunfall.TabStop = True
        Me.rdb_Einreichung_BKK_Schulunfall.Text = "Schulunfall"
        Me.rdb_Einreichung_BKK_Schulunfall.UseVisualStyleBackColor = True
        '
        'rdb_Einreichung_BKK_Dienstunfall
        '
        Me.rdb_Einreichung_BKK_Dienstunfall.AutoSize = True
        Me.rdb_Einreichung_BKK_Dienstunfall.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Einreichung_BKK_Dienstunfall.Location = New System.Drawing.Point(162, 106)
        Me.rdb_Einreichung_BKK_Dienstunfall.Name = "rdb_Einreichung_BKK_Dienstunfall"
        Me.rdb_Einreichung_BKK_Dienstunfall.Size = New System.Drawing.Size(101, 20)
        Me.rdb_Einreichung_BKK_Dienstunfall.TabIndex = 121
        Me.rdb_Einreichung_BKK_Dienstunfall.TabStop = True
        Me.rdb_Einreichung_BKK_Dienstunfall.Text = "Dienstunfall"
        Me.rdb_Einreichung_BKK_Dienstunfall.UseVisualStyleBackColor = True
        '
        'rdb_Einreichung_BKK_Arbeitsunfall
        '
        Me.rdb_Einreichung_BKK_Arbeitsunfall.AutoSize = True
        Me.rdb_Einreichung_BKK_Arbeitsunfall.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Einreichung_BKK_Arbeitsunfall.Location = New System.Drawing.Point(12, 104)
        Me.rdb_Einreichung_BKK_Arbeitsunfall.Name = "rdb_Einreichung_BKK_Arbeitsunfall"
        Me.rdb_Einreichung_BKK_Arbeitsunfall.Size = New System.Drawing.Size(106, 20)
        Me.rdb_Einreichung_BKK_Arbeitsunfall.TabIndex = 120
        Me.rdb_Einreichung_BKK_Arbeitsunfall.TabStop = True
        Me.rdb_Einreichung_BKK_Arbeitsunfall.Text = "Arbeitsunfall"
        Me.rdb_Einreichung_BKK_Arbeitsunfall.UseVisualStyleBackColor = True
        '
        'tb_Einreichung_BKK_verletztePerson
        '
        Me.tb_Einreichung_BKK_verletztePerson.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Einreichung_BKK_verletztePerson.Location = New System.Drawing.Point(124, 57)
        Me.tb_Einreichung_BKK_verletztePerson.Name = "tb_Einreichung_BKK_verletztePerson"
        Me.tb_Einreichung_BKK_verletztePerson.Size = New System.Drawing.Size(204, 22)
        Me.tb_Einreichung_BKK_verletztePerson.TabIndex = 118
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(9, 55)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(111, 16)
        Me.Label45.TabIndex = 117
        Me.Label45.Text = "verletzte Person"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(33, 33)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(85, 16)
        Me.Label44.TabIndex = 116
        Me.Label44.Text = "Unfalldatum"
        '
        'DTP_Unfall
        '
        Me.DTP_Unfall.CausesValidation = False
        Me.DTP_Unfall.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Unfall.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Unfall.Location = New System.Drawing.Point(124, 29)
        Me.DTP_Unfall.Name = "DTP_Unfall"
        Me.DTP_Unfall.Size = New System.Drawing.Size(105, 21)
        Me.DTP_Unfall.TabIndex = 115
        '
        'chk_Einreichung_BKK_Pflegestufe
        '
        Me.chk_Einreichung_BKK_Pflegestufe.AutoSize = True
        Me.chk_Einreichung_BKK_Pflegestufe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_BKK_Pflegestufe.Location = New System.Drawing.Point(9, 23)
        Me.chk_Einreichung_BKK_Pflegestufe.Name = "chk_Einreichung_BKK_Pflegestufe"
        Me.chk_Einreichung_BKK_Pflegestufe.Size = New System.Drawing.Size(202, 36)
        Me.chk_Einreichung_BKK_Pflegestufe.TabIndex = 67
        Me.chk_Einreichung_BKK_Pflegestufe.Text = "es liegt eine von der BKK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "festgestellte Pflegestufe vor"
        Me.chk_Einreichung_BKK_Pflegestufe.UseVisualStyleBackColor = True
        '
        'grp_Eintragungen_Formular_Debeka
        '
        Me.grp_Eintragungen_Formular_Debeka.Controls.Add(Me.chk_Einreichung_Debeka_Anschreiben_drucken)
        Me.grp_Eintragungen_Formular_Debeka.Controls.Add(Me.GroupBox1)
        Me.grp_Eintragungen_Formular_Debeka.Controls.Add(Me.tb_Einreichung_Debeka_anderePKV)
        Me.grp_Eintragungen_Formular_Debeka.Controls.Add(Me.tb_Einreichung_Debeka_Beihilfeänderung_für)
        Me.grp_Eintragungen_Formular_Debeka.Controls.Add(Me.rdb_Einreichungen_Debeka_Wahlleistungen_NEIN)
        Me.grp_Eintragungen_Formular_Debeka.Controls.Add(Me.rdb_Einreichungen_Debeka_Wahlleistungen_JA)
        Me.grp_Eintragungen_Formular_Debeka.Controls.Add(Me.chk_Einreichung_Debeka_andere_PKV)
        Me.grp_Eintragungen_Formular_Debeka.Controls.Add(Me.chk_Einreichung_Debeka_Beihilfeänderung)
        Me.grp_Eintragungen_Formular_Debeka.Controls.Add(Me.chk_Einreichung_Debeka_Krankenhaus)
        Me.grp_Eintragungen_Formular_Debeka.Location = New System.Drawing.Point(15, 352)
        Me.grp_Eintragungen_Formular_Debeka.Name = "grp_Eintragungen_Formular_Debeka"
        Me.grp_Eintragungen_Formular_Debeka.Size = New System.Drawing.Size(244, 44)
        Me.grp_Eintragungen_Formular_Debeka.TabIndex = 70
        Me.grp_Eintragungen_Formular_Debeka.TabStop = False
        Me.grp_Eintragungen_Formular_Debeka.Text = "Einreichungen für Debeka:"
        '
        'chk_Einreichung_Debeka_Anschreiben_drucken
        '
        Me.chk_Einreichung_Debeka_Anschreiben_drucken.AutoSize = True
        Me.chk_Einreichung_Debeka_Anschreiben_drucken.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_Debeka_Anschreiben_drucken.Location = New System.Drawing.Point(16, 18)
        Me.chk_Einreichung_Debeka_Anschreiben_drucken.Name = "chk_Einreichung_Debeka_Anschreiben_drucken"
        Me.chk_Einreichung_Debeka_Anschreiben_drucken.Size = New System.Drawing.Size(295, 20)
        Me.chk_Einreichung_Debeka_Anschreiben_drucken.TabIndex = 89
        Me.chk_Einreichung_Debeka_Anschreiben_drucken.Text = "Anschreiben drucken, wenn gedruckt wird"
        Me.chk_Einreichung_Debeka_Anschreiben_drucken.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tb_Einreichung_Debeka_Ausland_Vertrag)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.tb_Einreichung_Debeka_Ausland_Person)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.tb_Einreichung_Debeka_Ausland_PKV)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.rdb_Einreichungen_Debeka_AuslandsPKV_Nein)
        Me.GroupBox1.Controls.Add(Me.rdb_Einreichungen_Debeka_AuslandsPKV_JA)
        Me.GroupBox1.Controls.Add(Me.chk_Einreichung_Debeka_Auslandsbehandlung)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 212)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(402, 176)
        Me.GroupBox1.TabIndex = 88
        Me.GroupBox1.TabStop = False
        '
        'tb_Einreichung_Debeka_Ausland_Vertrag
        '
        Me.tb_Einreichung_Debeka_Ausland_Vertrag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Einreichung_Debeka_Ausland_Vertrag.Location = New System.Drawing.Point(110, 148)
        Me.tb_Einreichung_Debeka_Ausland_Vertrag.Name = "tb_Einreichung_Debeka_Ausland_Vertrag"
        Me.tb_Einreichung_Debeka_Ausland_Vertrag.Size = New System.Drawing.Size(282, 22)
        Me.tb_Einreichung_Debeka_Ausland_Vertrag.TabIndex = 97
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(6, 151)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(85, 16)
        Me.Label42.TabIndex = 96
        Me.Label42.Text = "Vertrags Nr.:"
        '
        'tb_Einreichung_Debeka_Ausland_Person
        '
        Me.tb_Einreichung_Debeka_Ausland_Person.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Einreichung_Debeka_Ausland_Person.Location = New System.Drawing.Point(110, 123)
        Me.tb_Einreichung_Debeka_Ausland_Person.Name = "tb_Einreichung_Debeka_Ausland_Person"
        Me.tb_Einreichung_Debeka_Ausland_Person.Size = New System.Drawing.Size(282, 22)
        Me.tb_Einreichung_Debeka_Ausland_Person.TabIndex = 95
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(6, 126)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(90, 16)
        Me.Label41.TabIndex = 94
        Me.Label41.Text = "vers. Person:"
        '
        'tb_Einreichung_Debeka_Ausland_PKV
        '
        Me.tb_Einreichung_Debeka_Ausland_PKV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Einreichung_Debeka_Ausland_PKV.Location = New System.Drawing.Point(110, 100)
        Me.tb_Einreichung_Debeka_Ausland_PKV.Name = "tb_Einreichung_Debeka_Ausland_PKV"
        Me.tb_Einreichung_Debeka_Ausland_PKV.Size = New System.Drawing.Size(282, 22)
        Me.tb_Einreichung_Debeka_Ausland_PKV.TabIndex = 93
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(6, 103)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(98, 16)
        Me.Label40.TabIndex = 92
        Me.Label40.Text = "Unternehmen:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(27, 36)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(235, 32)
        Me.Label39.TabIndex = 91
        Me.Label39.Text = "Besteht hierfür bei einem anderen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Unternehmen Versicherungsschutz?"
        '
        'rdb_Einreichungen_Debeka_AuslandsPKV_Nein
        '
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_Nein.AutoSize = True
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_Nein.Checked = True
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_Nein.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_Nein.Location = New System.Drawing.Point(178, 74)
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_Nein.Name = "rdb_Einreichungen_Debeka_AuslandsPKV_Nein"
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_Nein.Size = New System.Drawing.Size(59, 22)
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_Nein.TabIndex = 90
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_Nein.TabStop = True
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_Nein.Text = "Nein"
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_Nein.UseVisualStyleBackColor = True
        '
        'rdb_Einreichungen_Debeka_AuslandsPKV_JA
        '
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_JA.AutoSize = True
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_JA.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_JA.Location = New System.Drawing.Point(28, 73)
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_JA.Name = "rdb_Einreichungen_Debeka_AuslandsPKV_JA"
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_JA.Size = New System.Drawing.Size(117, 22)
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_JA.TabIndex = 89
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_JA.Text = "Ja, bei wem?"
        Me.rdb_Einreichungen_Debeka_AuslandsPKV_JA.UseVisualStyleBackColor = True
        '
        'chk_Einreichung_Debeka_Auslandsbehandlung
        '
        Me.chk_Einreichung_Debeka_Auslandsbehandlung.AutoSize = True
        Me.chk_Einreichung_Debeka_Auslandsbehandlung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_Debeka_Auslandsbehandlung.Location = New System.Drawing.Point(6, 11)
        Me.chk_Einreichung_Debeka_Auslandsbehandlung.Name = "chk_Einreichung_Debeka_Auslandsbehandlung"
        Me.chk_Einreichung_Debeka_Auslandsbehandlung.Size = New System.Drawing.Size(160, 20)
        Me.chk_Einreichung_Debeka_Auslandsbehandlung.TabIndex = 88
        Me.chk_Einreichung_Debeka_Auslandsbehandlung.Text = "Auslandsbehandlung"
        Me.chk_Einreichung_Debeka_Auslandsbehandlung.UseVisualStyleBackColor = True
        '
        'tb_Einreichung_Debeka_anderePKV
        '
        Me.tb_Einreichung_Debeka_anderePKV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Einreichung_Debeka_anderePKV.Location = New System.Drawing.Point(92, 185)
        Me.tb_Einreichung_Debeka_anderePKV.Name = "tb_Einreichung_Debeka_anderePKV"
        Me.tb_Einreichung_Debeka_anderePKV.Size = New System.Drawing.Size(234, 22)
        Me.tb_Einreichung_Debeka_anderePKV.TabIndex = 86
        '
        'tb_Einreichung_Debeka_Beihilfeänderung_für
        '
        Me.tb_Einreichung_Debeka_Beihilfeänderung_für.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Einreichung_Debeka_Beihilfeänderung_für.Location = New System.Drawing.Point(177, 102)
        Me.tb_Einreichung_Debeka_Beihilfeänderung_für.Name = "tb_Einreichung_Debeka_Beihilfeänderung_für"
        Me.tb_Einreichung_Debeka_Beihilfeänderung_für.Size = New System.Drawing.Size(212, 22)
        Me.tb_Einreichung_Debeka_Beihilfeänderung_für.TabIndex = 85
        '
        'rdb_Einreichungen_Debeka_Wahlleistungen_NEIN
        '
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_NEIN.AutoSize = True
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_NEIN.Location = New System.Drawing.Point(336, 58)
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_NEIN.Name = "rdb_Einreichungen_Debeka_Wahlleistungen_NEIN"
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_NEIN.Size = New System.Drawing.Size(62, 23)
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_NEIN.TabIndex = 70
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_NEIN.Text = "Nein"
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_NEIN.UseVisualStyleBackColor = True
        '
        'rdb_Einreichungen_Debeka_Wahlleistungen_JA
        '
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_JA.AutoSize = True
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_JA.Checked = True
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_JA.Location = New System.Drawing.Point(248, 58)
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_JA.Name = "rdb_Einreichungen_Debeka_Wahlleistungen_JA"
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_JA.Size = New System.Drawing.Size(45, 23)
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_JA.TabIndex = 69
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_JA.TabStop = True
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_JA.Text = "Ja"
        Me.rdb_Einreichungen_Debeka_Wahlleistungen_JA.UseVisualStyleBackColor = True
        '
        'chk_Einreichung_Debeka_andere_PKV
        '
        Me.chk_Einreichung_Debeka_andere_PKV.AutoSize = True
        Me.chk_Einreichung_Debeka_andere_PKV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_Debeka_andere_PKV.Location = New System.Drawing.Point(18, 135)
        Me.chk_Einreichung_Debeka_andere_PKV.Name = "chk_Einreichung_Debeka_andere_PKV"
        Me.chk_Einreichung_Debeka_andere_PKV.Size = New System.Drawing.Size(293, 68)
        Me.chk_Einreichung_Debeka_andere_PKV.TabIndex = 68
        Me.chk_Einreichung_Debeka_andere_PKV.TabStop = False
        Me.chk_Einreichung_Debeka_andere_PKV.Text = "Besteht anderweitig Krankenversicherung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Anspruch auf f" &
    "reie Heilfürsorge?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ja, bei:"
        Me.chk_Einreichung_Debeka_andere_PKV.UseVisualStyleBackColor = True
        '
        'chk_Einreichung_Debeka_Beihilfeänderung
        '
        Me.chk_Einreichung_Debeka_Beihilfeänderung.AutoSize = True
        Me.chk_Einreichung_Debeka_Beihilfeänderung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_Debeka_Beihilfeänderung.Location = New System.Drawing.Point(17, 102)
        Me.chk_Einreichung_Debeka_Beihilfeänderung.Name = "chk_Einreichung_Debeka_Beihilfeänderung"
        Me.chk_Einreichung_Debeka_Beihilfeänderung.Size = New System.Drawing.Size(162, 20)
        Me.chk_Einreichung_Debeka_Beihilfeänderung.TabIndex = 67
        Me.chk_Einreichung_Debeka_Beihilfeänderung.Text = "Beihilfeänderung für:"
        Me.chk_Einreichung_Debeka_Beihilfeänderung.UseVisualStyleBackColor = True
        '
        'chk_Einreichung_Debeka_Krankenhaus
        '
        Me.chk_Einreichung_Debeka_Krankenhaus.AutoSize = True
        Me.chk_Einreichung_Debeka_Krankenhaus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_Debeka_Krankenhaus.Location = New System.Drawing.Point(17, 41)
        Me.chk_Einreichung_Debeka_Krankenhaus.Name = "chk_Einreichung_Debeka_Krankenhaus"
        Me.chk_Einreichung_Debeka_Krankenhaus.Size = New System.Drawing.Size(220, 52)
        Me.chk_Einreichung_Debeka_Krankenhaus.TabIndex = 66
        Me.chk_Einreichung_Debeka_Krankenhaus.Text = "stat. Krankenhausbehandlung:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "wurden Wahlleistungen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Anspruch genommen?"
        Me.chk_Einreichung_Debeka_Krankenhaus.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Gold
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(186, 8)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(121, 16)
        Me.Label38.TabIndex = 69
        Me.Label38.Text = "Formular wählen:"
        '
        'grp_Eintragungen_Formular_PBeak
        '
        Me.grp_Eintragungen_Formular_PBeak.Controls.Add(Me.LinkLabel_PBeak_PKV)
        Me.grp_Eintragungen_Formular_PBeak.Controls.Add(Me.bnt_Antrag_PBeak)
        Me.grp_Eintragungen_Formular_PBeak.Controls.Add(Me.ShapeContainer1)
        Me.grp_Eintragungen_Formular_PBeak.Location = New System.Drawing.Point(587, 236)
        Me.grp_Eintragungen_Formular_PBeak.Name = "grp_Eintragungen_Formular_PBeak"
        Me.grp_Eintragungen_Formular_PBeak.Size = New System.Drawing.Size(249, 372)
        Me.grp_Eintragungen_Formular_PBeak.TabIndex = 68
        Me.grp_Eintragungen_Formular_PBeak.TabStop = False
        Me.grp_Eintragungen_Formular_PBeak.Text = "Einreichungen für PBeak:"
        Me.grp_Eintragungen_Formular_PBeak.Visible = False
        '
        'LinkLabel_PBeak_PKV
        '
        Me.LinkLabel_PBeak_PKV.BackColor = System.Drawing.Color.PeachPuff
        Me.LinkLabel_PBeak_PKV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel_PBeak_PKV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_PBeak_PKV.Image = My.Resources.Resources.Fernwartung48x481
        Me.LinkLabel_PBeak_PKV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel_PBeak_PKV.Location = New System.Drawing.Point(10, 140)
        Me.LinkLabel_PBeak_PKV.Name = "LinkLabel_PBeak_PKV"
        Me.LinkLabel_PBeak_PKV.Size = New System.Drawing.Size(211, 37)
        Me.LinkLabel_PBeak_PKV.TabIndex = 131
        Me.LinkLabel_PBeak_PKV.TabStop = True
        Me.LinkLabel_PBeak_PKV.Text = "weitere .pdf Formulare"
        Me.LinkLabel_PBeak_PKV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'bnt_Antrag_PBeak
        '
        Me.bnt_Antrag_PBeak.BackColor = System.Drawing.Color.LightSteelBlue
        Me.bnt_Antrag_PBeak.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bnt_Antrag_PBeak.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bnt_Antrag_PBeak.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bnt_Antrag_PBeak.Image = CType(resources.GetObject("bnt_Antrag_PBeak.Image"), System.Drawing.Image)
        Me.bnt_Antrag_PBeak.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bnt_Antrag_PBeak.Location = New System.Drawing.Point(11, 40)
        Me.bnt_Antrag_PBeak.Name = "bnt_Antrag_PBeak"
        Me.bnt_Antrag_PBeak.Size = New System.Drawing.Size(213, 57)
        Me.bnt_Antrag_PBeak.TabIndex = 84
        Me.bnt_Antrag_PBeak.Text = "Antrag Beihilfe .pdf Antrag ausfüllbar"
        Me.bnt_Antrag_PBeak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bnt_Antrag_PBeak.UseVisualStyleBackColor = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 22)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(243, 347)
        Me.ShapeContainer1.TabIndex = 77
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 376
        Me.LineShape1.X2 = 377
        Me.LineShape1.Y1 = 0
        Me.LineShape1.Y2 = 196
        '
        'grp_Eintragungen_Formular_DR
        '
        Me.grp_Eintragungen_Formular_DR.Controls.Add(Me.chk_Einreichungen_DR_Ausland)
        Me.grp_Eintragungen_Formular_DR.Controls.Add(Me.chk_Einreichung_DR_Pflege)
        Me.grp_Eintragungen_Formular_DR.Controls.Add(Me.chk_Einreichung_DR_KV)
        Me.grp_Eintragungen_Formular_DR.Location = New System.Drawing.Point(13, 410)
        Me.grp_Eintragungen_Formular_DR.Name = "grp_Eintragungen_Formular_DR"
        Me.grp_Eintragungen_Formular_DR.Size = New System.Drawing.Size(285, 32)
        Me.grp_Eintragungen_Formular_DR.TabIndex = 67
        Me.grp_Eintragungen_Formular_DR.TabStop = False
        Me.grp_Eintragungen_Formular_DR.Text = "Einreichungen für Deutscher Ring"
        Me.grp_Eintragungen_Formular_DR.Visible = False
        '
        'chk_Einreichungen_DR_Ausland
        '
        Me.chk_Einreichungen_DR_Ausland.AutoSize = True
        Me.chk_Einreichungen_DR_Ausland.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichungen_DR_Ausland.Location = New System.Drawing.Point(17, 90)
        Me.chk_Einreichungen_DR_Ausland.Name = "chk_Einreichungen_DR_Ausland"
        Me.chk_Einreichungen_DR_Ausland.Size = New System.Drawing.Size(197, 20)
        Me.chk_Einreichungen_DR_Ausland.TabIndex = 68
        Me.chk_Einreichungen_DR_Ausland.TabStop = False
        Me.chk_Einreichungen_DR_Ausland.Text = "Auslandsreiseversicherung"
        Me.chk_Einreichungen_DR_Ausland.UseVisualStyleBackColor = True
        '
        'chk_Einreichung_DR_Pflege
        '
        Me.chk_Einreichung_DR_Pflege.AutoSize = True
        Me.chk_Einreichung_DR_Pflege.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_DR_Pflege.Location = New System.Drawing.Point(17, 55)
        Me.chk_Einreichung_DR_Pflege.Name = "chk_Einreichung_DR_Pflege"
        Me.chk_Einreichung_DR_Pflege.Size = New System.Drawing.Size(150, 20)
        Me.chk_Einreichung_DR_Pflege.TabIndex = 67
        Me.chk_Einreichung_DR_Pflege.Text = "Pflegeversicherung"
        Me.chk_Einreichung_DR_Pflege.UseVisualStyleBackColor = True
        '
        'chk_Einreichung_DR_KV
        '
        Me.chk_Einreichung_DR_KV.AutoSize = True
    End Sub

End Class
