Partial Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist NICHT möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frm_Rechnungen))
        Me.grp_Beihilfe_BadenWürttemberg.Controls.Add(Me.Label72)
        Me.grp_Beihilfe_BadenWürttemberg.Controls.Add(Me.btn_BaWü_Antrag)
        Me.grp_Beihilfe_BadenWürttemberg.Controls.Add(Me.chk_BaWÜ_KTG)
        Me.grp_Beihilfe_BadenWürttemberg.Location = New System.Drawing.Point(527, 433)
        Me.grp_Beihilfe_BadenWürttemberg.Name = "grp_Beihilfe_BadenWürttemberg"
        Me.grp_Beihilfe_BadenWürttemberg.Size = New System.Drawing.Size(188, 27)
        Me.grp_Beihilfe_BadenWürttemberg.TabIndex = 126
        Me.grp_Beihilfe_BadenWürttemberg.TabStop = False
        Me.grp_Beihilfe_BadenWürttemberg.Text = "Baden Württemberg"
        Me.grp_Beihilfe_BadenWürttemberg.Visible = False
        'LinkLabel8
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel8.Location = New System.Drawing.Point(36, 501)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(121, 16)
        Me.LinkLabel8.TabIndex = 99
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "Link zur Website"
        'chk_BaWÜ_Todesfall
        Me.chk_BaWÜ_Todesfall.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_BaWÜ_Todesfall.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chk_BaWÜ_Todesfall.Location = New System.Drawing.Point(6, 467)
        Me.chk_BaWÜ_Todesfall.Name = "chk_BaWÜ_Todesfall"
        Me.chk_BaWÜ_Todesfall.Size = New System.Drawing.Size(249, 36)
        Me.chk_BaWÜ_Todesfall.TabIndex = 98
        Me.chk_BaWÜ_Todesfall.Text = "Pauschalbeihilfe im Todesfall"
        Me.chk_BaWÜ_Todesfall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_BaWÜ_Todesfall.UseVisualStyleBackColor = True
        'chk_BaWÜ_Wohngruppe
        Me.chk_BaWÜ_Wohngruppe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_BaWÜ_Wohngruppe.Image = My.Resources.Resources.Liste
        Me.chk_BaWÜ_Wohngruppe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chk_BaWÜ_Wohngruppe.Location = New System.Drawing.Point(6, 433)
        Me.chk_BaWÜ_Wohngruppe.Name = "chk_BaWÜ_Wohngruppe"
        Me.chk_BaWÜ_Wohngruppe.Size = New System.Drawing.Size(262, 36)
        Me.chk_BaWÜ_Wohngruppe.TabIndex = 97
        Me.chk_BaWÜ_Wohngruppe.Text = "Pauschalzuschlag Wohngruppe"
        Me.chk_BaWÜ_Wohngruppe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_BaWÜ_Wohngruppe.UseVisualStyleBackColor = True
        'chk_BaWÜ_häuslichePflege
        Me.chk_BaWÜ_häuslichePflege.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_BaWÜ_häuslichePflege.Image = My.Resources.Resources.Liste
        Me.chk_BaWÜ_häuslichePflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chk_BaWÜ_häuslichePflege.Location = New System.Drawing.Point(6, 394)
        Me.chk_BaWÜ_häuslichePflege.Name = "chk_BaWÜ_häuslichePflege"
        Me.chk_BaWÜ_häuslichePflege.Size = New System.Drawing.Size(286, 36)
        Me.chk_BaWÜ_häuslichePflege.TabIndex = 96
        Me.chk_BaWÜ_häuslichePflege.Text = "Pauschalzuschlag häusliche Pflege"
        Me.chk_BaWÜ_häuslichePflege.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_BaWÜ_häuslichePflege.UseVisualStyleBackColor = True
        'chk_BaWÜ_Kleinkind
        Me.chk_BaWÜ_Kleinkind.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_BaWÜ_Kleinkind.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chk_BaWÜ_Kleinkind.Location = New System.Drawing.Point(6, 375)
        Me.chk_BaWÜ_Kleinkind.Name = "chk_BaWÜ_Kleinkind"
        Me.chk_BaWÜ_Kleinkind.Size = New System.Drawing.Size(276, 20)
        Me.chk_BaWÜ_Kleinkind.TabIndex = 95
        Me.chk_BaWÜ_Kleinkind.Text = "Pauschbetrag Säugling/Kleinkind"
        Me.chk_BaWÜ_Kleinkind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_BaWÜ_Kleinkind.UseVisualStyleBackColor = True
        'Label74
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(9, 298)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(367, 32)
        Me.Label74.TabIndex = 94
        Me.Label74.Text = "Ich beantrage:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Textfelder auf der Sumenzusammenstellung händisch ausfüllen)"
        'Label73
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(9, 220)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(234, 18)
        Me.Label73.TabIndex = 93
        Me.Label73.Text = "Behandler/Rechnungsausteller:"
        'grp_BaWü3
        Me.grp_BaWü3.Controls.Add(Me.rdb_BaWü_Tel_Angehörige_Nein_B)
        Me.grp_BaWü3.Controls.Add(Me.rdb_BaWü_Tel_Angehörige_Ja_B)
        Me.grp_BaWü3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_BaWü3.Location = New System.Drawing.Point(135, 243)
        Me.grp_BaWü3.Name = "grp_BaWü3"
        Me.grp_BaWü3.Size = New System.Drawing.Size(112, 44)
        Me.grp_BaWü3.TabIndex = 92
        Me.grp_BaWü3.TabStop = False
        Me.grp_BaWü3.Text = "Angehörige/r"
        'rdb_BaWü_Tel_Angehörige_Nein_B
        Me.rdb_BaWü_Tel_Angehörige_Nein_B.AutoSize = True
        Me.rdb_BaWü_Tel_Angehörige_Nein_B.Location = New System.Drawing.Point(59, 17)
        Me.rdb_BaWü_Tel_Angehörige_Nein_B.Name = "rdb_BaWü_Tel_Angehörige_Nein_B"
        Me.rdb_BaWü_Tel_Angehörige_Nein_B.Size = New System.Drawing.Size(50, 19)
        Me.rdb_BaWü_Tel_Angehörige_Nein_B.TabIndex = 1
        Me.rdb_BaWü_Tel_Angehörige_Nein_B.Text = "Nein"
        Me.rdb_BaWü_Tel_Angehörige_Nein_B.UseVisualStyleBackColor = True
        'rdb_BaWü_Tel_Angehörige_Ja_B
        Me.rdb_BaWü_Tel_Angehörige_Ja_B.AutoSize = True
        Me.rdb_BaWü_Tel_Angehörige_Ja_B.Checked = True
        Me.rdb_BaWü_Tel_Angehörige_Ja_B.Location = New System.Drawing.Point(14, 16)
        Me.rdb_BaWü_Tel_Angehörige_Ja_B.Name = "rdb_BaWü_Tel_Angehörige_Ja_B"
        Me.rdb_BaWü_Tel_Angehörige_Ja_B.Size = New System.Drawing.Size(39, 19)
        Me.rdb_BaWü_Tel_Angehörige_Ja_B.TabIndex = 0
        Me.rdb_BaWü_Tel_Angehörige_Ja_B.TabStop = True
        Me.rdb_BaWü_Tel_Angehörige_Ja_B.Text = "Ja"
        Me.rdb_BaWü_Tel_Angehörige_Ja_B.UseVisualStyleBackColor = True
        'grp_BaWü2
        Me.grp_BaWü2.Controls.Add(Me.rdb_BaWü_Tel_Antragsteller_Nein_B)
        Me.grp_BaWü2.Controls.Add(Me.rdb_BaWü_Tel_Antragsteller_Ja_B)
        Me.grp_BaWü2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_BaWü2.Location = New System.Drawing.Point(9, 244)
        Me.grp_BaWü2.Name = "grp_BaWü2"
        Me.grp_BaWü2.Size = New System.Drawing.Size(112, 44)
        Me.grp_BaWü2.TabIndex = 91
        Me.grp_BaWü2.TabStop = False
        Me.grp_BaWü2.Text = "Antragsteller/in"
        'rdb_BaWü_Tel_Antragsteller_Nein_B
        Me.rdb_BaWü_Tel_Antragsteller_Nein_B.AutoSize = True
        Me.rdb_BaWü_Tel_Antragsteller_Nein_B.Location = New System.Drawing.Point(59, 17)
        Me.rdb_BaWü_Tel_Antragsteller_Nein_B.Name = "rdb_BaWü_Tel_Antragsteller_Nein_B"
        Me.rdb_BaWü_Tel_Antragsteller_Nein_B.Size = New System.Drawing.Size(50, 19)
        Me.rdb_BaWü_Tel_Antragsteller_Nein_B.TabIndex = 1
        Me.rdb_BaWü_Tel_Antragsteller_Nein_B.Text = "Nein"
        Me.rdb_BaWü_Tel_Antragsteller_Nein_B.UseVisualStyleBackColor = True
        'rdb_BaWü_Tel_Antragsteller_Ja_B
        Me.rdb_BaWü_Tel_Antragsteller_Ja_B.AutoSize = True
        Me.rdb_BaWü_Tel_Antragsteller_Ja_B.Checked = True
        Me.rdb_BaWü_Tel_Antragsteller_Ja_B.Location = New System.Drawing.Point(14, 16)
        Me.rdb_BaWü_Tel_Antragsteller_Ja_B.Name = "rdb_BaWü_Tel_Antragsteller_Ja_B"
        Me.rdb_BaWü_Tel_Antragsteller_Ja_B.Size = New System.Drawing.Size(39, 19)
        Me.rdb_BaWü_Tel_Antragsteller_Ja_B.TabIndex = 0
        Me.rdb_BaWü_Tel_Antragsteller_Ja_B.TabStop = True
        Me.rdb_BaWü_Tel_Antragsteller_Ja_B.Text = "Ja"
        Me.rdb_BaWü_Tel_Antragsteller_Ja_B.UseVisualStyleBackColor = True
        'grp_BaWü_Angehöriger
        Me.grp_BaWü_Angehöriger.Controls.Add(Me.rdb_BaWü_Tel_Angehörige_Nein)
        Me.grp_BaWü_Angehöriger.Controls.Add(Me.rdb_BaWü_Tel_Angehörige_Ja)
        Me.grp_BaWü_Angehöriger.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_BaWü_Angehöriger.Location = New System.Drawing.Point(11, 173)
        Me.grp_BaWü_Angehöriger.Name = "grp_BaWü_Angehöriger"
        Me.grp_BaWü_Angehöriger.Size = New System.Drawing.Size(112, 44)
        Me.grp_BaWü_Angehöriger.TabIndex = 90
        Me.grp_BaWü_Angehöriger.TabStop = False
        Me.grp_BaWü_Angehöriger.Text = "Angehörige/r"
        'rdb_BaWü_Tel_Angehörige_Nein
        Me.rdb_BaWü_Tel_Angehörige_Nein.AutoSize = True
        Me.rdb_BaWü_Tel_Angehörige_Nein.Location = New System.Drawing.Point(59, 17)
        Me.rdb_BaWü_Tel_Angehörige_Nein.Name = "rdb_BaWü_Tel_Angehörige_Nein"
        Me.rdb_BaWü_Tel_Angehörige_Nein.Size = New System.Drawing.Size(50, 19)
        Me.rdb_BaWü_Tel_Angehörige_Nein.TabIndex = 1
        Me.rdb_BaWü_Tel_Angehörige_Nein.Text = "Nein"
        Me.rdb_BaWü_Tel_Angehörige_Nein.UseVisualStyleBackColor = True
        'rdb_BaWü_Tel_Angehörige_Ja
        Me.rdb_BaWü_Tel_Angehörige_Ja.AutoSize = True
        Me.rdb_BaWü_Tel_Angehörige_Ja.Checked = True
        Me.rdb_BaWü_Tel_Angehörige_Ja.Location = New System.Drawing.Point(14, 16)
        Me.rdb_BaWü_Tel_Angehörige_Ja.Name = "rdb_BaWü_Tel_Angehörige_Ja"
        Me.rdb_BaWü_Tel_Angehörige_Ja.Size = New System.Drawing.Size(39, 19)
        Me.rdb_BaWü_Tel_Angehörige_Ja.TabIndex = 0
        Me.rdb_BaWü_Tel_Angehörige_Ja.TabStop = True
        Me.rdb_BaWü_Tel_Angehörige_Ja.Text = "Ja"
        Me.rdb_BaWü_Tel_Angehörige_Ja.UseVisualStyleBackColor = True
        'grp_BaWü_Antragsteller
        Me.grp_BaWü_Antragsteller.Controls.Add(Me.rdb_BaWü_Tel_Antragsteller_Nein)
        Me.grp_BaWü_Antragsteller.Controls.Add(Me.rdb_BaWü_Tel_Antragsteller_Ja)
        Me.grp_BaWü_Antragsteller.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_BaWü_Antragsteller.Location = New System.Drawing.Point(132, 175)
        Me.grp_BaWü_Antragsteller.Name = "grp_BaWü_Antragsteller"
        Me.grp_BaWü_Antragsteller.Size = New System.Drawing.Size(112, 44)
        Me.grp_BaWü_Antragsteller.TabIndex = 89
        Me.grp_BaWü_Antragsteller.TabStop = False
        Me.grp_BaWü_Antragsteller.Text = "Antragsteller/in"
        'rdb_BaWü_Tel_Antragsteller_Nein
        Me.rdb_BaWü_Tel_Antragsteller_Nein.AutoSize = True
        Me.rdb_BaWü_Tel_Antragsteller_Nein.Location = New System.Drawing.Point(59, 17)
        Me.rdb_BaWü_Tel_Antragsteller_Nein.Name = "rdb_BaWü_Tel_Antragsteller_Nein"
        Me.rdb_BaWü_Tel_Antragsteller_Nein.Size = New System.Drawing.Size(50, 19)
        Me.rdb_BaWü_Tel_Antragsteller_Nein.TabIndex = 1
        Me.rdb_BaWü_Tel_Antragsteller_Nein.Text = "Nein"
        Me.rdb_BaWü_Tel_Antragsteller_Nein.UseVisualStyleBackColor = True
        'rdb_BaWü_Tel_Antragsteller_Ja
        Me.rdb_BaWü_Tel_Antragsteller_Ja.AutoSize = True
        Me.rdb_BaWü_Tel_Antragsteller_Ja.Checked = True
        Me.rdb_BaWü_Tel_Antragsteller_Ja.Location = New System.Drawing.Point(14, 16)
        Me.rdb_BaWü_Tel_Antragsteller_Ja.Name = "rdb_BaWü_Tel_Antragsteller_Ja"
        Me.rdb_BaWü_Tel_Antragsteller_Ja.Size = New System.Drawing.Size(39, 19)
        Me.rdb_BaWü_Tel_Antragsteller_Ja.TabIndex = 0
        Me.rdb_BaWü_Tel_Antragsteller_Ja.TabStop = True
        Me.rdb_BaWü_Tel_Antragsteller_Ja.Text = "Ja"
        Me.rdb_BaWü_Tel_Antragsteller_Ja.UseVisualStyleBackColor = True
        'Label72
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(10, 135)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(234, 34)
        Me.Label72.TabIndex = 88
        Me.Label72.Text = "telefonische Auskünfte erlauben für" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Krankenversicherung/K" &
    "ostenträger:"
        'btn_BaWü_Antrag
        Me.btn_BaWü_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BaWü_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BaWü_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BaWü_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BaWü_Antrag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BaWü_Antrag.Image = CType(resources.GetObject("btn_BaWü_Antrag.Image"), System.Drawing.Image)
        Me.btn_BaWü_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BaWü_Antrag.Location = New System.Drawing.Point(6, 81)
        Me.btn_BaWü_Antrag.Name = "btn_BaWü_Antrag"
        Me.btn_BaWü_Antrag.Size = New System.Drawing.Size(179, 47)
        Me.btn_BaWü_Antrag.TabIndex = 86
        Me.btn_BaWü_Antrag.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(nur S. 1 ausfüllen)"
        Me.btn_BaWü_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BaWü_Antrag.UseVisualStyleBackColor = False
        'chk_BaWÜ_KTG
        Me.chk_BaWÜ_KTG.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_BaWÜ_KTG.Image = My.Resources.Resources.Liste
        Me.chk_BaWÜ_KTG.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chk_BaWÜ_KTG.Location = New System.Drawing.Point(6, 340)
        Me.chk_BaWÜ_KTG.Name = "chk_BaWÜ_KTG"
        Me.chk_BaWÜ_KTG.Size = New System.Drawing.Size(199, 36)
        Me.chk_BaWÜ_KTG.TabIndex = 81
        Me.chk_BaWÜ_KTG.Text = "Krankenhaustagegeld"
        Me.chk_BaWÜ_KTG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_BaWÜ_KTG.UseVisualStyleBackColor = True
        'btn_drucken_Umschläge
        Me.btn_drucken_Umschläge.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_drucken_Umschläge.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_drucken_Umschläge.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_drucken_Umschläge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_drucken_Umschläge.Image = CType(resources.GetObject("btn_drucken_Umschläge.Image"), System.Drawing.Image)
        Me.btn_drucken_Umschläge.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_drucken_Umschläge.Location = New System.Drawing.Point(984, 9)
        Me.btn_drucken_Umschläge.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_drucken_Umschläge.Name = "btn_drucken_Umschläge"
        Me.btn_drucken_Umschläge.Size = New System.Drawing.Size(110, 78)
        Me.btn_drucken_Umschläge.TabIndex = 139
        Me.btn_drucken_Umschläge.Text = "Um-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "schläge" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "drucken"
        Me.btn_drucken_Umschläge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_drucken_Umschläge.UseVisualStyleBackColor = False
        'grp_Beihilfe_KV_Westfalen
        Me.grp_Beihilfe_KV_Westfalen.Controls.Add(Me.btn_KVW_Anlage_Kinder)
        Me.grp_Beihilfe_KV_Westfalen.Controls.Add(Me.btn_KVW_Antrag_Pflege)
        Me.grp_Beihilfe_KV_Westfalen.Controls.Add(Me.LinkLabel_KVW)
        Me.grp_Beihilfe_KV_Westfalen.Controls.Add(Me.btn_KVW_Antrag_lang)
        Me.grp_Beihilfe_KV_Westfalen.Controls.Add(Me.btn_KVW_Kurzantrag)
        Me.grp_Beihilfe_KV_Westfalen.Location = New System.Drawing.Point(332, 273)
        Me.grp_Beihilfe_KV_Westfalen.Name = "grp_Beihilfe_KV_Westfalen"
        Me.grp_Beihilfe_KV_Westfalen.Size = New System.Drawing.Size(152, 23)
        Me.grp_Beihilfe_KV_Westfalen.TabIndex = 138
        Me.grp_Beihilfe_KV_Westfalen.TabStop = False
        Me.grp_Beihilfe_KV_Westfalen.Text = "KVW Westfalen"
        'btn_KVW_Anlage_Kinder
        Me.btn_KVW_Anlage_Kinder.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_KVW_Anlage_Kinder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_KVW_Anlage_Kinder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_KVW_Anlage_Kinder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KVW_Anlage_Kinder.Image = CType(resources.GetObject("btn_KVW_Anlage_Kinder.Image"), System.Drawing.Image)
        Me.btn_KVW_Anlage_Kinder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_KVW_Anlage_Kinder.Location = New System.Drawing.Point(11, 288)
        Me.btn_KVW_Anlage_Kinder.Name = "btn_KVW_Anlage_Kinder"
        Me.btn_KVW_Anlage_Kinder.Size = New System.Drawing.Size(231, 73)
        Me.btn_KVW_Anlage_Kinder.TabIndex = 91
        Me.btn_KVW_Anlage_Kinder.Text = "Anlage Kinder"
        Me.btn_KVW_Anlage_Kinder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_KVW_Anlage_Kinder.UseVisualStyleBackColor = False
        'btn_KVW_Antrag_Pflege
        Me.btn_KVW_Antrag_Pflege.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_KVW_Antrag_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_KVW_Antrag_Pflege.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_KVW_Antrag_Pflege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KVW_Antrag_Pflege.Image = CType(resources.GetObject("btn_KVW_Antrag_Pflege.Image"), System.Drawing.Image)
        Me.btn_KVW_Antrag_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_KVW_Antrag_Pflege.Location = New System.Drawing.Point(11, 200)
        Me.btn_KVW_Antrag_Pflege.Name = "btn_KVW_Antrag_Pflege"
        Me.btn_KVW_Antrag_Pflege.Size = New System.Drawing.Size(231, 73)
        Me.btn_KVW_Antrag_Pflege.TabIndex = 90
        Me.btn_KVW_Antrag_Pflege.Text = "Antrag auf" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pflegebeihilfen"
        Me.btn_KVW_Antrag_Pflege.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_KVW_Antrag_Pflege.UseVisualStyleBackColor = False
        'LinkLabel_KVW
        Me.LinkLabel_KVW.Image = My.Resources.Resources.Fernwartung48x482
        Me.LinkLabel_KVW.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel_KVW.Location = New System.Drawing.Point(7, 365)
        Me.LinkLabel_KVW.Name = "LinkLabel_KVW"
        Me.LinkLabel_KVW.Size = New System.Drawing.Size(117, 44)
        Me.LinkLabel_KVW.TabIndex = 89
        Me.LinkLabel_KVW.TabStop = True
        Me.LinkLabel_KVW.Text = "Internet"
        Me.LinkLabel_KVW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'btn_KVW_Antrag_lang
        Me.btn_KVW_Antrag_lang.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_KVW_Antrag_lang.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_KVW_Antrag_lang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_KVW_Antrag_lang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KVW_Antrag_lang.Image = CType(resources.GetObject("btn_KVW_Antrag_lang.Image"), System.Drawing.Image)
        Me.btn_KVW_Antrag_lang.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_KVW_Antrag_lang.Location = New System.Drawing.Point(11, 110)
        Me.btn_KVW_Antrag_lang.Name = "btn_KVW_Antrag_lang"
        Me.btn_KVW_Antrag_lang.Size = New System.Drawing.Size(231, 73)
        Me.btn_KVW_Antrag_lang.TabIndex = 72
        Me.btn_KVW_Antrag_lang.Text = "Antrag lang"
        Me.btn_KVW_Antrag_lang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_KVW_Antrag_lang.UseVisualStyleBackColor = False
        'btn_KVW_Kurzantrag
        Me.btn_KVW_Kurzantrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_KVW_Kurzantrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_KVW_Kurzantrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_KVW_Kurzantrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KVW_Kurzantrag.Image = CType(resources.GetObject("btn_KVW_Kurzantrag.Image"), System.Drawing.Image)
        Me.btn_KVW_Kurzantrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_KVW_Kurzantrag.Location = New System.Drawing.Point(11, 30)
        Me.btn_KVW_Kurzantrag.Name = "btn_KVW_Kurzantrag"
        Me.btn_KVW_Kurzantrag.Size = New System.Drawing.Size(231, 62)
        Me.btn_KVW_Kurzantrag.TabIndex = 1
        Me.btn_KVW_Kurzantrag.Text = "Kurzantrag auf Beihilfe"
        Me.btn_KVW_Kurzantrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_KVW_Kurzantrag.UseVisualStyleBackColor = False
        'grp_Beihilfe_NKVK
        Me.grp_Beihilfe_NKVK.Controls.Add(Me.btn_NKVK_Vollantrag)
        Me.grp_Beihilfe_NKVK.Controls.Add(Me.btn_NKVK_Kurzantrag)
        Me.grp_Beihilfe_NKVK.Location = New System.Drawing.Point(104, 315)
        Me.grp_Beihilfe_NKVK.Name = "grp_Beihilfe_NKVK"
        Me.grp_Beihilfe_NKVK.Size = New System.Drawing.Size(180, 23)
        Me.grp_Beihilfe_NKVK.TabIndex = 137
        Me.grp_Beihilfe_NKVK.TabStop = False
        Me.grp_Beihilfe_NKVK.Text = "Nord Dt. kirchl. VersKasse"
        'btn_NKVK_Vollantrag
        Me.btn_NKVK_Vollantrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NKVK_Vollantrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NKVK_Vollantrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NKVK_Vollantrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NKVK_Vollantrag.Image = CType(resources.GetObject("btn_NKVK_Vollantrag.Image"), System.Drawing.Image)
        Me.btn_NKVK_Vollantrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NKVK_Vollantrag.Location = New System.Drawing.Point(20, 109)
        Me.btn_NKVK_Vollantrag.Name = "btn_NKVK_Vollantrag"
        Me.btn_NKVK_Vollantrag.Size = New System.Drawing.Size(213, 73)
        Me.btn_NKVK_Vollantrag.TabIndex = 72
        Me.btn_NKVK_Vollantrag.Text = "Beihilfe-Stammblatt"
        Me.btn_NKVK_Vollantrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NKVK_Vollantrag.UseVisualStyleBackColor = False
        'btn_NKVK_Kurzantrag
        Me.btn_NKVK_Kurzantrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NKVK_Kurzantrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NKVK_Kurzantrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NKVK_Kurzantrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NKVK_Kurzantrag.Image = CType(resources.GetObject("btn_NKVK_Kurzantrag.Image"), System.Drawing.Image)
        Me.btn_NKVK_Kurzantrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NKVK_Kurzantrag.Location = New System.Drawing.Point(20, 29)
        Me.btn_NKVK_Kurzantrag.Name = "btn_NKVK_Kurzantrag"
        Me.btn_NKVK_Kurzantrag.Size = New System.Drawing.Size(213, 73)
        Me.btn_NKVK_Kurzantrag.TabIndex = 1
        Me.btn_NKVK_Kurzantrag.Text = "Antrag auf Beihilfe"
        Me.btn_NKVK_Kurzantrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NKVK_Kurzantrag.UseVisualStyleBackColor = False
        'dtp_Formular
        Me.dtp_Formular.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Formular.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Formular.Location = New System.Drawing.Point(404, 27)
        Me.dtp_Formular.MinDate = New Date(2013, 1, 1, 0, 0, 0, 0)
        Me.dtp_Formular.Name = "dtp_Formular"
        Me.dtp_Formular.Size = New System.Drawing.Size(105, 22)
        Me.dtp_Formular.TabIndex = 136
        Me.dtp_Formular.TabStop = False
        Me.dtp_Formular.Value = New Date(2013, 1, 1, 0, 0, 0, 0)
        'grp_Beihilfe_NVK
        Me.grp_Beihilfe_NVK.Controls.Add(Me.LinkLabel_NVK)
        Me.grp_Beihilfe_NVK.Controls.Add(Me.btn_NVK_kurz)
        Me.grp_Beihilfe_NVK.Controls.Add(Me.btn_NVK_Antrag)
        Me.grp_Beihilfe_NVK.Location = New System.Drawing.Point(90, 454)
        Me.grp_Beihilfe_NVK.Name = "grp_Beihilfe_NVK"
        Me.grp_Beihilfe_NVK.Size = New System.Drawing.Size(133, 30)
        Me.grp_Beihilfe_NVK.TabIndex = 134
        Me.grp_Beihilfe_NVK.TabStop = False
        Me.grp_Beihilfe_NVK.Text = "Antrag NVK"
        'LinkLabel_NVK
        Me.LinkLabel_NVK.AutoSize = True
        Me.LinkLabel_NVK.Location = New System.Drawing.Point(6, 170)
        Me.LinkLabel_NVK.Name = "LinkLabel_NVK"
        Me.LinkLabel_NVK.Size = New System.Drawing.Size(145, 19)
        Me.LinkLabel_NVK.TabIndex = 138
        Me.LinkLabel_NVK.TabStop = True
        Me.LinkLabel_NVK.Text = "Beihilfestelle NVK"
        'btn_NVK_kurz
        Me.btn_NVK_kurz.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NVK_kurz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NVK_kurz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NVK_kurz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NVK_kurz.Image = My.Resources.Resources.Drucker48
        Me.btn_NVK_kurz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NVK_kurz.Location = New System.Drawing.Point(4, 25)
        Me.btn_NVK_kurz.Name = "btn_NVK_kurz"
        Me.btn_NVK_kurz.Size = New System.Drawing.Size(213, 48)
        Me.btn_NVK_kurz.TabIndex = 70
        Me.btn_NVK_kurz.Text = "Beihilfeantrag kurz"
        Me.btn_NVK_kurz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NVK_kurz.UseVisualStyleBackColor = False
        'btn_NVK_Antrag
        Me.btn_NVK_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NVK_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NVK_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NVK_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NVK_Antrag.Image = My.Resources.Resources.Drucker48
        Me.btn_NVK_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NVK_Antrag.Location = New System.Drawing.Point(5, 90)
        Me.btn_NVK_Antrag.Name = "btn_NVK_Antrag"
        Me.btn_NVK_Antrag.Size = New System.Drawing.Size(213, 48)
        Me.btn_NVK_Antrag.TabIndex = 7
        Me.btn_NVK_Antrag.Text = "Beihilfeantrag lang"
        Me.btn_NVK_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NVK_Antrag.UseVisualStyleBackColor = False
        'grp_Beihilfe_NRW
        Me.grp_Beihilfe_NRW.Controls.Add(Me.btn_NRW_Kurzantrag)
        Me.grp_Beihilfe_NRW.Controls.Add(Me.btn_NRW_Unfall)
        Me.grp_Beihilfe_NRW.Controls.Add(Me.btn_NRW_Vollmacht)
        Me.grp_Beihilfe_NRW.Controls.Add(Me.btn_NRW_Pflege)
        Me.grp_Beihilfe_NRW.Controls.Add(Me.btn_NRW_Abschlag)
        Me.grp_Beihilfe_NRW.Controls.Add(Me.btn_NRW_Kind)
        Me.grp_Beihilfe_NRW.Controls.Add(Me.btn_NRW_Antrag)
        Me.grp_Beihilfe_NRW.Location = New System.Drawing.Point(321, 490)
        Me.grp_Beihilfe_NRW.Name = "grp_Beihilfe_NRW"
        Me.grp_Beihilfe_NRW.Size = New System.Drawing.Size(182, 21)
        Me.grp_Beihilfe_NRW.TabIndex = 132
        Me.grp_Beihilfe_NRW.TabStop = False
        Me.grp_Beihilfe_NRW.Text = "Anträge  NRW  (.pdf)"
        'btn_NRW_Kurzantrag
        Me.btn_NRW_Kurzantrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NRW_Kurzantrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NRW_Kurzantrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NRW_Kurzantrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NRW_Kurzantrag.Image = My.Resources.Resources.Drucker48
        Me.btn_NRW_Kurzantrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NRW_Kurzantrag.Location = New System.Drawing.Point(10, 30)
        Me.btn_NRW_Kurzantrag.Name = "btn_NRW_Kurzantrag"
        Me.btn_NRW_Kurzantrag.Size = New System.Drawing.Size(213, 48)
        Me.btn_NRW_Kurzantrag.TabIndex = 7
        Me.btn_NRW_Kurzantrag.Text = "Kurzantrag"
        Me.btn_NRW_Kurzantrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NRW_Kurzantrag.UseVisualStyleBackColor = False
        'btn_NRW_Unfall
        Me.btn_NRW_Unfall.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NRW_Unfall.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NRW_Unfall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NRW_Unfall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NRW_Unfall.Image = My.Resources.Resources.Liste
        Me.btn_NRW_Unfall.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NRW_Unfall.Location = New System.Drawing.Point(10, 304)
        Me.btn_NRW_Unfall.Name = "btn_NRW_Unfall"
        Me.btn_NRW_Unfall.Size = New System.Drawing.Size(213, 50)
        Me.btn_NRW_Unfall.TabIndex = 6
        Me.btn_NRW_Unfall.Text = "Unfall"
        Me.btn_NRW_Unfall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NRW_Unfall.UseVisualStyleBackColor = False
        'btn_NRW_Vollmacht
        Me.btn_NRW_Vollmacht.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NRW_Vollmacht.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NRW_Vollmacht.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NRW_Vollmacht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NRW_Vollmacht.Image = My.Resources.Resources.Liste
        Me.btn_NRW_Vollmacht.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NRW_Vollmacht.Location = New System.Drawing.Point(10, 248)
        Me.btn_NRW_Vollmacht.Name = "btn_NRW_Vollmacht"
        Me.btn_NRW_Vollmacht.Size = New System.Drawing.Size(213, 50)
        Me.btn_NRW_Vollmacht.TabIndex = 5
        Me.btn_NRW_Vollmacht.Text = "Vollmacht"
        Me.btn_NRW_Vollmacht.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NRW_Vollmacht.UseVisualStyleBackColor = False
        'btn_NRW_Pflege
        Me.btn_NRW_Pflege.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NRW_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NRW_Pflege.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NRW_Pflege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NRW_Pflege.Image = My.Resources.Resources.pdf_ausfüllen
        Me.btn_NRW_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NRW_Pflege.Location = New System.Drawing.Point(10, 360)
        Me.btn_NRW_Pflege.Name = "btn_NRW_Pflege"
        Me.btn_NRW_Pflege.Size = New System.Drawing.Size(213, 45)
        Me.btn_NRW_Pflege.TabIndex = 4
        Me.btn_NRW_Pflege.Text = "Antrag Pflege"
        Me.btn_NRW_Pflege.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NRW_Pflege.UseVisualStyleBackColor = False
        'btn_NRW_Abschlag
        Me.btn_NRW_Abschlag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NRW_Abschlag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NRW_Abschlag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NRW_Abschlag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NRW_Abschlag.Image = CType(resources.GetObject("btn_NRW_Abschlag.Image"), System.Drawing.Image)
        Me.btn_NRW_Abschlag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NRW_Abschlag.Location = New System.Drawing.Point(10, 192)
        Me.btn_NRW_Abschlag.Name = "btn_NRW_Abschlag"
        Me.btn_NRW_Abschlag.Size = New System.Drawing.Size(213, 49)
        Me.btn_NRW_Abschlag.TabIndex = 3
        Me.btn_NRW_Abschlag.Text = "Abschlag beantragen"
        Me.btn_NRW_Abschlag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NRW_Abschlag.UseVisualStyleBackColor = False
        'btn_NRW_Kind
        Me.btn_NRW_Kind.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NRW_Kind.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NRW_Kind.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NRW_Kind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NRW_Kind.Image = CType(resources.GetObject("btn_NRW_Kind.Image"), System.Drawing.Image)
        Me.btn_NRW_Kind.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NRW_Kind.Location = New System.Drawing.Point(10, 134)
        Me.btn_NRW_Kind.Name = "btn_NRW_Kind"
        Me.btn_NRW_Kind.Size = New System.Drawing.Size(213, 51)
        Me.btn_NRW_Kind.TabIndex = 2
        Me.btn_NRW_Kind.Text = "Ergänzungsblatt " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kinder"
        Me.btn_NRW_Kind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NRW_Kind.UseVisualStyleBackColor = False
        'btn_NRW_Antrag
        Me.btn_NRW_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NRW_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NRW_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NRW_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NRW_Antrag.Image = CType(resources.GetObject("btn_NRW_Antrag.Image"), System.Drawing.Image)
        Me.btn_NRW_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NRW_Antrag.Location = New System.Drawing.Point(10, 82)
        Me.btn_NRW_Antrag.Name = "btn_NRW_Antrag"
        Me.btn_NRW_Antrag.Size = New System.Drawing.Size(213, 48)
        Me.btn_NRW_Antrag.TabIndex = 1
        Me.btn_NRW_Antrag.Text = "großer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beihilfeantrag"
        Me.btn_NRW_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NRW_Antrag.UseVisualStyleBackColor = False
        'grp_Beihilfe_BAA
        Me.grp_Beihilfe_BAA.Controls.Add(Me.LinkLabel_BAA)
        Me.grp_Beihilfe_BAA.Controls.Add(Me.btn_BAA_pdf)
        Me.grp_Beihilfe_BAA.Controls.Add(Me.Label77)
        Me.grp_Beihilfe_BAA.Controls.Add(Me.btn_BAA_Seite1)
        Me.grp_Beihilfe_BAA.Location = New System.Drawing.Point(87, 634)
        Me.grp_Beihilfe_BAA.Name = "grp_Beihilfe_BAA"
        Me.grp_Beihilfe_BAA.Size = New System.Drawing.Size(197, 23)
        Me.grp_Beihilfe_BAA.TabIndex = 131
        Me.grp_Beihilfe_BAA.TabStop = False
        Me.grp_Beihilfe_BAA.Text = "Antrag BAA"
        'LinkLabel_BAA
        Me.LinkLabel_BAA.AutoSize = True
        Me.LinkLabel_BAA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_BAA.Location = New System.Drawing.Point(12, 392)
        Me.LinkLabel_BAA.Name = "LinkLabel_BAA"
        Me.LinkLabel_BAA.Size = New System.Drawing.Size(132, 16)
        Me.LinkLabel_BAA.TabIndex = 71
        Me.LinkLabel_BAA.TabStop = True
        Me.LinkLabel_BAA.Text = "weitere Formulare"
        'btn_BAA_pdf
        Me.btn_BAA_pdf.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BAA_pdf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BAA_pdf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BAA_pdf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BAA_pdf.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BAA_pdf.Location = New System.Drawing.Point(6, 335)
        Me.btn_BAA_pdf.Name = "btn_BAA_pdf"
        Me.btn_BAA_pdf.Size = New System.Drawing.Size(213, 48)
        Me.btn_BAA_pdf.TabIndex = 70
        Me.btn_BAA_pdf.Text = "Beihilfeantrag .pdf"
        Me.btn_BAA_pdf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BAA_pdf.UseVisualStyleBackColor = False
        'Label77
        Me.Label77.BackColor = System.Drawing.Color.Khaki
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(8, 21)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(354, 215)
        Me.Label77.TabIndex = 69
        Me.Label77.Text = resources.GetString("Label77.Text")
        'btn_BAA_Seite1
        Me.btn_BAA_Seite1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BAA_Seite1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BAA_Seite1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BAA_Seite1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BAA_Seite1.Image = My.Resources.Resources.Drucker48
        Me.btn_BAA_Seite1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BAA_Seite1.Location = New System.Drawing.Point(6, 253)
        Me.btn_BAA_Seite1.Name = "btn_BAA_Seite1"
        Me.btn_BAA_Seite1.Size = New System.Drawing.Size(213, 48)
        Me.btn_BAA_Seite1.TabIndex = 7
        Me.btn_BAA_Seite1.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Seite 1 - 3"
        Me.btn_BAA_Seite1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BAA_Seite1.UseVisualStyleBackColor = False
        'grp_Beihilfe_RVK
        Me.grp_Beihilfe_RVK.Controls.Add(Me.btn_RVK_NRW)
        Me.grp_Beihilfe_RVK.Controls.Add(Me.Label36)
        Me.grp_Beihilfe_RVK.Location = New System.Drawing.Point(517, 584)
        Me.grp_Beihilfe_RVK.Name = "grp_Beihilfe_RVK"
        Me.grp_Beihilfe_RVK.Size = New System.Drawing.Size(266, 28)
        Me.grp_Beihilfe_RVK.TabIndex = 82
        Me.grp_Beihilfe_RVK.TabStop = False
        Me.grp_Beihilfe_RVK.Text = " Rheinische Versorgungskasse "
        'btn_RVK_NRW
        Me.btn_RVK_NRW.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_RVK_NRW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_RVK_NRW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_RVK_NRW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_RVK_NRW.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_RVK_NRW.Image = My.Resources.Resources.Liste
        Me.btn_RVK_NRW.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_RVK_NRW.Location = New System.Drawing.Point(6, 175)
        Me.btn_RVK_NRW.Name = "btn_RVK_NRW"
        Me.btn_RVK_NRW.Size = New System.Drawing.Size(249, 48)
        Me.btn_RVK_NRW.TabIndex = 70
        Me.btn_RVK_NRW.Text = "Zu den Anträgen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "www.versorgungskassen.de"
        Me.btn_RVK_NRW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_RVK_NRW.UseVisualStyleBackColor = False
        'Label36
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label36.Location = New System.Drawing.Point(6, 21)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(255, 139)
        Me.Label36.TabIndex = 69
        Me.Label36.Text = resources.GetString("Label36.Text")
        'grp_Auswahl_Antragsteller_Versicherung
        Me.grp_Auswahl_Antragsteller_Versicherung.BackColor = System.Drawing.Color.PaleGreen
        Me.grp_Auswahl_Antragsteller_Versicherung.Controls.Add(Me.btn_PKV_Kind6)
        Me.grp_Auswahl_Antragsteller_Versicherung.Controls.Add(Me.btn_PKV_Kind5)
        Me.grp_Auswahl_Antragsteller_Versicherung.Controls.Add(Me.btn_PKV_Kind4)
        Me.grp_Auswahl_Antragsteller_Versicherung.Controls.Add(Me.btn_PKV_Kind3)
        Me.grp_Auswahl_Antragsteller_Versicherung.Controls.Add(Me.btn_PKV_Kind2)
        Me.grp_Auswahl_Antragsteller_Versicherung.Controls.Add(Me.btn_PKV_Kind1)
        Me.grp_Auswahl_Antragsteller_Versicherung.Controls.Add(Me.btn_PKV_Ehegatte)
        Me.grp_Auswahl_Antragsteller_Versicherung.Controls.Add(Me.btn_PKV_Beihilfeberechtigter)
        Me.grp_Auswahl_Antragsteller_Versicherung.Location = New System.Drawing.Point(850, 100)
        Me.grp_Auswahl_Antragsteller_Versicherung.Name = "grp_Auswahl_Antragsteller_Versicherung"
        Me.grp_Auswahl_Antragsteller_Versicherung.Size = New System.Drawing.Size(139, 44)
        Me.grp_Auswahl_Antragsteller_Versicherung.TabIndex = 113
        Me.grp_Auswahl_Antragsteller_Versicherung.TabStop = False
        Me.grp_Auswahl_Antragsteller_Versicherung.Text = "Bitte Antragsteller für Versicherung wählen"
        Me.grp_Auswahl_Antragsteller_Versicherung.Visible = False
        'btn_PKV_Kind6
        Me.btn_PKV_Kind6.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_PKV_Kind6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_PKV_Kind6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_PKV_Kind6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PKV_Kind6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PKV_Kind6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_PKV_Kind6.Location = New System.Drawing.Point(14, 473)
        Me.btn_PKV_Kind6.Name = "btn_PKV_Kind6"
        Me.btn_PKV_Kind6.Size = New System.Drawing.Size(337, 52)
        Me.btn_PKV_Kind6.TabIndex = 88
        Me.btn_PKV_Kind6.Text = "Kind6"
        Me.btn_PKV_Kind6.UseVisualStyleBackColor = False
        'btn_PKV_Kind5
        Me.btn_PKV_Kind5.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_PKV_Kind5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_PKV_Kind5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_PKV_Kind5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PKV_Kind5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PKV_Kind5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_PKV_Kind5.Location = New System.Drawing.Point(14, 410)
        Me.btn_PKV_Kind5.Name = "btn_PKV_Kind5"
        Me.btn_PKV_Kind5.Size = New System.Drawing.Size(337, 52)
        Me.btn_PKV_Kind5.TabIndex = 87
        Me.btn_PKV_Kind5.Text = "Kind5"
        Me.btn_PKV_Kind5.UseVisualStyleBackColor = False
        'btn_PKV_Kind4
        Me.btn_PKV_Kind4.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_PKV_Kind4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_PKV_Kind4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_PKV_Kind4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PKV_Kind4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PKV_Kind4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_PKV_Kind4.Location = New System.Drawing.Point(14, 343)
        Me.btn_PKV_Kind4.Name = "btn_PKV_Kind4"
        Me.btn_PKV_Kind4.Size = New System.Drawing.Size(337, 52)
        Me.btn_PKV_Kind4.TabIndex = 86
        Me.btn_PKV_Kind4.Text = "Kind4"
        Me.btn_PKV_Kind4.UseVisualStyleBackColor = False
        'btn_PKV_Kind3
        Me.btn_PKV_Kind3.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_PKV_Kind3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_PKV_Kind3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_PKV_Kind3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PKV_Kind3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PKV_Kind3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_PKV_Kind3.Location = New System.Drawing.Point(14, 279)
        Me.btn_PKV_Kind3.Name = "btn_PKV_Kind3"
        Me.btn_PKV_Kind3.Size = New System.Drawing.Size(337, 52)
        Me.btn_PKV_Kind3.TabIndex = 85
        Me.btn_PKV_Kind3.Text = "Kind3"
        Me.btn_PKV_Kind3.UseVisualStyleBackColor = False
        'btn_PKV_Kind2
        Me.btn_PKV_Kind2.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_PKV_Kind2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_PKV_Kind2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_PKV_Kind2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PKV_Kind2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PKV_Kind2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_PKV_Kind2.Location = New System.Drawing.Point(14, 212)
        Me.btn_PKV_Kind2.Name = "btn_PKV_Kind2"
        Me.btn_PKV_Kind2.Size = New System.Drawing.Size(337, 52)
        Me.btn_PKV_Kind2.TabIndex = 84
        Me.btn_PKV_Kind2.Text = "Kind2"
        Me.btn_PKV_Kind2.UseVisualStyleBackColor = False
        'btn_PKV_Kind1
        Me.btn_PKV_Kind1.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_PKV_Kind1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_PKV_Kind1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_PKV_Kind1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PKV_Kind1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PKV_Kind1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_PKV_Kind1.Location = New System.Drawing.Point(14, 146)
        Me.btn_PKV_Kind1.Name = "btn_PKV_Kind1"
        Me.btn_PKV_Kind1.Size = New System.Drawing.Size(337, 52)
        Me.btn_PKV_Kind1.TabIndex = 83
        Me.btn_PKV_Kind1.Text = "Kind1"
        Me.btn_PKV_Kind1.UseVisualStyleBackColor = False
        'btn_PKV_Ehegatte
        Me.btn_PKV_Ehegatte.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_PKV_Ehegatte.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_PKV_Ehegatte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_PKV_Ehegatte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PKV_Ehegatte.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PKV_Ehegatte.Image = My.Resources.Resources.Wkopf
        Me.btn_PKV_Ehegatte.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_PKV_Ehegatte.Location = New System.Drawing.Point(14, 82)
        Me.btn_PKV_Ehegatte.Name = "btn_PKV_Ehegatte"
        Me.btn_PKV_Ehegatte.Size = New System.Drawing.Size(337, 52)
        Me.btn_PKV_Ehegatte.TabIndex = 82
        Me.btn_PKV_Ehegatte.Text = "Ehegatte"
        Me.btn_PKV_Ehegatte.UseVisualStyleBackColor = False
        'btn_PKV_Beihilfeberechtigter
        Me.btn_PKV_Beihilfeberechtigter.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_PKV_Beihilfeberechtigter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_PKV_Beihilfeberechtigter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_PKV_Beihilfeberechtigter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PKV_Beihilfeberechtigter.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PKV_Beihilfeberechtigter.Image = My.Resources.Resources.Mkopf
        Me.btn_PKV_Beihilfeberechtigter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_PKV_Beihilfeberechtigter.Location = New System.Drawing.Point(14, 23)
        Me.btn_PKV_Beihilfeberechtigter.Name = "btn_PKV_Beihilfeberechtigter"
        Me.btn_PKV_Beihilfeberechtigter.Size = New System.Drawing.Size(337, 52)
        Me.btn_PKV_Beihilfeberechtigter.TabIndex = 81
        Me.btn_PKV_Beihilfeberechtigter.Text = "Beihilfeberechtigter"
        Me.btn_PKV_Beihilfeberechtigter.UseVisualStyleBackColor = False
        'Label76
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(376, 69)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(72, 21)
        Me.Label76.TabIndex = 130
        Me.Label76.Text = "erwartet:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lbl_Summe_erwartet
        Me.lbl_Summe_erwartet.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Summe_erwartet.Location = New System.Drawing.Point(450, 70)
        Me.lbl_Summe_erwartet.Name = "lbl_Summe_erwartet"
        Me.lbl_Summe_erwartet.Size = New System.Drawing.Size(73, 16)
        Me.lbl_Summe_erwartet.TabIndex = 129
        Me.lbl_Summe_erwartet.Text = "0,00"
        Me.lbl_Summe_erwartet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'grp_Porto
        Me.grp_Porto.Controls.Add(Me.rdb_Porto_Großbrief)
        Me.grp_Porto.Controls.Add(Me.btn_Porto_zur_Verwaltung)
        Me.grp_Porto.Controls.Add(Me.rdb_Porto_Kompaktbrief)
        Me.grp_Porto.Controls.Add(Me.rdb_Porto_Standardbrief)
        Me.grp_Porto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Porto.Location = New System.Drawing.Point(1094, 5)
        Me.grp_Porto.Name = "grp_Porto"
        Me.grp_Porto.Size = New System.Drawing.Size(143, 83)
        Me.grp_Porto.TabIndex = 128
        Me.grp_Porto.TabStop = False
        'rdb_Porto_Großbrief
        Me.rdb_Porto_Großbrief.AutoSize = True
        Me.rdb_Porto_Großbrief.Location = New System.Drawing.Point(14, 56)
        Me.rdb_Porto_Großbrief.Name = "rdb_Porto_Großbrief"
        Me.rdb_Porto_Großbrief.Size = New System.Drawing.Size(49, 19)
        Me.rdb_Porto_Großbrief.TabIndex = 113
        Me.rdb_Porto_Großbrief.Text = "1,55"
        Me.rdb_Porto_Großbrief.UseVisualStyleBackColor = True
        'btn_Porto_zur_Verwaltung
        Me.btn_Porto_zur_Verwaltung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Porto_zur_Verwaltung.Cursor = System.Windows.Forms.Cursors.Help
        Me.btn_Porto_zur_Verwaltung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Porto_zur_Verwaltung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Porto_zur_Verwaltung.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Porto_zur_Verwaltung.Location = New System.Drawing.Point(72, 13)
        Me.btn_Porto_zur_Verwaltung.Name = "btn_Porto_zur_Verwaltung"
        Me.btn_Porto_zur_Verwaltung.Size = New System.Drawing.Size(65, 64)
        Me.btn_Porto_zur_Verwaltung.TabIndex = 112
        Me.btn_Porto_zur_Verwaltung.Text = "Beleg Porto erstellen"
        Me.btn_Porto_zur_Verwaltung.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btn_Porto_zur_Verwaltung, "erstellt einen Beleg ""Porto"" in der Kostenverwaltung")
        Me.btn_Porto_zur_Verwaltung.UseVisualStyleBackColor = False
        'rdb_Porto_Kompaktbrief
        Me.rdb_Porto_Kompaktbrief.AutoSize = True
        Me.rdb_Porto_Kompaktbrief.Checked = True
        Me.rdb_Porto_Kompaktbrief.Location = New System.Drawing.Point(14, 34)
        Me.rdb_Porto_Kompaktbrief.Name = "rdb_Porto_Kompaktbrief"
        Me.rdb_Porto_Kompaktbrief.Size = New System.Drawing.Size(49, 19)
        Me.rdb_Porto_Kompaktbrief.TabIndex = 1
        Me.rdb_Porto_Kompaktbrief.TabStop = True
        Me.rdb_Porto_Kompaktbrief.Text = "0,95"
        Me.rdb_Porto_Kompaktbrief.UseVisualStyleBackColor = True
        'rdb_Porto_Standardbrief
        Me.rdb_Porto_Standardbrief.AutoSize = True
        Me.rdb_Porto_Standardbrief.Location = New System.Drawing.Point(14, 13)
        Me.rdb_Porto_Standardbrief.Name = "rdb_Porto_Standardbrief"
        Me.rdb_Porto_Standardbrief.Size = New System.Drawing.Size(49, 19)
        Me.rdb_Porto_Standardbrief.TabIndex = 0
        Me.rdb_Porto_Standardbrief.Text = "0,80"
        Me.rdb_Porto_Standardbrief.UseVisualStyleBackColor = True
        'grp_Beihilfe_Bremen_Performa
        Me.grp_Beihilfe_Bremen_Performa.Controls.Add(Me.btn_Bremen_Magistrat_Antrag)
        Me.grp_Beihilfe_Bremen_Performa.Controls.Add(Me.btn_Bremen_Bürger_Antrag)
        Me.grp_Beihilfe_Bremen_Performa.Controls.Add(Me.btn_Bremen_Radio)
        Me.grp_Beihilfe_Bremen_Performa.Controls.Add(Me.btn_Bremen_Pflege)
        Me.grp_Beihilfe_Bremen_Performa.Controls.Add(Me.btn_Bremen_Performa_Antrag)
        Me.grp_Beihilfe_Bremen_Performa.Location = New System.Drawing.Point(84, 397)
        Me.grp_Beihilfe_Bremen_Performa.Name = "grp_Beihilfe_Bremen_Performa"
        Me.grp_Beihilfe_Bremen_Performa.Size = New System.Drawing.Size(180, 31)
        Me.grp_Beihilfe_Bremen_Performa.TabIndex = 125
        Me.grp_Beihilfe_Bremen_Performa.TabStop = False
        Me.grp_Beihilfe_Bremen_Performa.Text = "Bremen"
        'btn_Bremen_Magistrat_Antrag
        Me.btn_Bremen_Magistrat_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Bremen_Magistrat_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Bremen_Magistrat_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bremen_Magistrat_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bremen_Magistrat_Antrag.Image = My.Resources.Resources.Liste
        Me.btn_Bremen_Magistrat_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bremen_Magistrat_Antrag.Location = New System.Drawing.Point(6, 26)
        Me.btn_Bremen_Magistrat_Antrag.Name = "btn_Bremen_Magistrat_Antrag"
        Me.btn_Bremen_Magistrat_Antrag.Size = New System.Drawing.Size(241, 57)
        Me.btn_Bremen_Magistrat_Antrag.TabIndex = 7
        Me.btn_Bremen_Magistrat_Antrag.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Bremer Magistrat)"
        Me.btn_Bremen_Magistrat_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bremen_Magistrat_Antrag.UseVisualStyleBackColor = False
        'btn_Bremen_Bürger_Antrag
        Me.btn_Bremen_Bürger_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
    End Sub

End Class
