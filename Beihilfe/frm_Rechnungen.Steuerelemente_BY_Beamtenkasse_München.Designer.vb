Partial Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Rechnungen))
        Me.chk_Einreichung_DR_KV.Checked = True
        Me.chk_Einreichung_DR_KV.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Einreichung_DR_KV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Einreichung_DR_KV.Location = New System.Drawing.Point(17, 25)
        Me.chk_Einreichung_DR_KV.Name = "chk_Einreichung_DR_KV"
        Me.chk_Einreichung_DR_KV.Size = New System.Drawing.Size(162, 20)
        Me.chk_Einreichung_DR_KV.TabIndex = 66
        Me.chk_Einreichung_DR_KV.Text = "Krankenversicherung"
        Me.chk_Einreichung_DR_KV.UseVisualStyleBackColor = True
        '
        'grp_Eintragungen_Formulare
        '
        Me.grp_Eintragungen_Formulare.Controls.Add(Me.btn_AXA_Adressblatt_drucken)
        Me.grp_Eintragungen_Formulare.Controls.Add(Me.chk_Fremdverschulden)
        Me.grp_Eintragungen_Formulare.Controls.Add(Me.chk_Unfall)
        Me.grp_Eintragungen_Formulare.Controls.Add(Me.chk_Adressenänderung)
        Me.grp_Eintragungen_Formulare.Controls.Add(Me.chk_LeistungenAufKonto)
        Me.grp_Eintragungen_Formulare.Controls.Add(Me.chk_Beitragskonto)
        Me.grp_Eintragungen_Formulare.Controls.Add(Me.chk_Kontoinhaber_anders)
        Me.grp_Eintragungen_Formulare.Controls.Add(Me.chk_Kontoänderung)
        Me.grp_Eintragungen_Formulare.Location = New System.Drawing.Point(605, 31)
        Me.grp_Eintragungen_Formulare.Name = "grp_Eintragungen_Formulare"
        Me.grp_Eintragungen_Formulare.Size = New System.Drawing.Size(192, 37)
        Me.grp_Eintragungen_Formulare.TabIndex = 66
        Me.grp_Eintragungen_Formulare.TabStop = False
        Me.grp_Eintragungen_Formulare.Text = "Bitte zutreffendes auswählen"
        Me.grp_Eintragungen_Formulare.Visible = False
        '
        'btn_AXA_Adressblatt_drucken
        '
        Me.btn_AXA_Adressblatt_drucken.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_AXA_Adressblatt_drucken.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_AXA_Adressblatt_drucken.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_AXA_Adressblatt_drucken.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_AXA_Adressblatt_drucken.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AXA_Adressblatt_drucken.Image = My.Resources.Resources.Drucker48
        Me.btn_AXA_Adressblatt_drucken.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_AXA_Adressblatt_drucken.Location = New System.Drawing.Point(16, 223)
        Me.btn_AXA_Adressblatt_drucken.Name = "btn_AXA_Adressblatt_drucken"
        Me.btn_AXA_Adressblatt_drucken.Size = New System.Drawing.Size(190, 42)
        Me.btn_AXA_Adressblatt_drucken.TabIndex = 81
        Me.btn_AXA_Adressblatt_drucken.Text = "AXA Adressblatt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(keine Druckvorschau)"
        Me.btn_AXA_Adressblatt_drucken.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_AXA_Adressblatt_drucken.UseVisualStyleBackColor = False
        Me.btn_AXA_Adressblatt_drucken.Visible = False
        '
        'chk_Fremdverschulden
        '
        Me.chk_Fremdverschulden.AutoSize = True
        Me.chk_Fremdverschulden.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Fremdverschulden.Location = New System.Drawing.Point(52, 186)
        Me.chk_Fremdverschulden.Name = "chk_Fremdverschulden"
        Me.chk_Fremdverschulden.Size = New System.Drawing.Size(145, 20)
        Me.chk_Fremdverschulden.TabIndex = 80
        Me.chk_Fremdverschulden.Text = "Fremdverschulden"
        Me.chk_Fremdverschulden.UseVisualStyleBackColor = True
        Me.chk_Fremdverschulden.Visible = False
        '
        'chk_Unfall
        '
        Me.chk_Unfall.AutoSize = True
        Me.chk_Unfall.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Unfall.Location = New System.Drawing.Point(14, 148)
        Me.chk_Unfall.Name = "chk_Unfall"
        Me.chk_Unfall.Size = New System.Drawing.Size(191, 36)
        Me.chk_Unfall.TabIndex = 79
        Me.chk_Unfall.Text = "beinhaltet Aufwendungen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "durch einen Unfall"
        Me.chk_Unfall.UseVisualStyleBackColor = True
        Me.chk_Unfall.Visible = False
        '
        'chk_Adressenänderung
        '
        Me.chk_Adressenänderung.AutoSize = True
        Me.chk_Adressenänderung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Adressenänderung.Location = New System.Drawing.Point(14, 120)
        Me.chk_Adressenänderung.Name = "chk_Adressenänderung"
        Me.chk_Adressenänderung.Size = New System.Drawing.Size(113, 20)
        Me.chk_Adressenänderung.TabIndex = 70
        Me.chk_Adressenänderung.Text = "neue Adresse"
        Me.chk_Adressenänderung.UseVisualStyleBackColor = True
        '
        'chk_LeistungenAufKonto
        '
        Me.chk_LeistungenAufKonto.AutoSize = True
        Me.chk_LeistungenAufKonto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_LeistungenAufKonto.Location = New System.Drawing.Point(14, 88)
        Me.chk_LeistungenAufKonto.Name = "chk_LeistungenAufKonto"
        Me.chk_LeistungenAufKonto.Size = New System.Drawing.Size(252, 20)
        Me.chk_LeistungenAufKonto.TabIndex = 69
        Me.chk_LeistungenAufKonto.Text = "alle Leistungen auf das neue Konto"
        Me.chk_LeistungenAufKonto.UseVisualStyleBackColor = True
        '
        'chk_Beitragskonto
        '
        Me.chk_Beitragskonto.AutoSize = True
        Me.chk_Beitragskonto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Beitragskonto.Location = New System.Drawing.Point(14, 46)
        Me.chk_Beitragskonto.Name = "chk_Beitragskonto"
        Me.chk_Beitragskonto.Size = New System.Drawing.Size(264, 20)
        Me.chk_Beitragskonto.TabIndex = 68
        Me.chk_Beitragskonto.Text = "Diese Konto auch für Beiträge nutzen"
        Me.chk_Beitragskonto.UseVisualStyleBackColor = True
        '
        'chk_Kontoinhaber_anders
        '
        Me.chk_Kontoinhaber_anders.AutoSize = True
        Me.chk_Kontoinhaber_anders.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Kontoinhaber_anders.Location = New System.Drawing.Point(14, 67)
        Me.chk_Kontoinhaber_anders.Name = "chk_Kontoinhaber_anders"
        Me.chk_Kontoinhaber_anders.Size = New System.Drawing.Size(233, 20)
        Me.chk_Kontoinhaber_anders.TabIndex = 67
        Me.chk_Kontoinhaber_anders.Text = "Kontoinhaber nicht Antragsteller"
        Me.chk_Kontoinhaber_anders.UseVisualStyleBackColor = True
        '
        'chk_Kontoänderung
        '
        Me.chk_Kontoänderung.AutoSize = True
        Me.chk_Kontoänderung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Kontoänderung.Location = New System.Drawing.Point(14, 25)
        Me.chk_Kontoänderung.Name = "chk_Kontoänderung"
        Me.chk_Kontoänderung.Size = New System.Drawing.Size(106, 20)
        Me.chk_Kontoänderung.TabIndex = 66
        Me.chk_Kontoänderung.Text = "neues Konto"
        Me.chk_Kontoänderung.UseVisualStyleBackColor = True
        '
        'btn_Formular_Versicherung
        '
        Me.btn_Formular_Versicherung.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Formular_Versicherung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Formular_Versicherung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Formular_Versicherung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Formular_Versicherung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Formular_Versicherung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Formular_Versicherung.Location = New System.Drawing.Point(192, 32)
        Me.btn_Formular_Versicherung.Name = "btn_Formular_Versicherung"
        Me.btn_Formular_Versicherung.Size = New System.Drawing.Size(194, 42)
        Me.btn_Formular_Versicherung.TabIndex = 60
        Me.btn_Formular_Versicherung.Text = "DBV Krankenversicherung"
        Me.btn_Formular_Versicherung.UseVisualStyleBackColor = False
        '
        'btn_einfache_Liste
        '
        Me.btn_einfache_Liste.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_einfache_Liste.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_einfache_Liste.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_einfache_Liste.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_einfache_Liste.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_einfache_Liste.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_einfache_Liste.Location = New System.Drawing.Point(5, 31)
        Me.btn_einfache_Liste.Name = "btn_einfache_Liste"
        Me.btn_einfache_Liste.Size = New System.Drawing.Size(181, 42)
        Me.btn_einfache_Liste.TabIndex = 59
        Me.btn_einfache_Liste.Text = "formloser Antrag"
        Me.btn_einfache_Liste.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_VRK
        '
        Me.grp_Beihilfe_VRK.Controls.Add(Me.btn_VRK_Antrag_S1_S3)
        Me.grp_Beihilfe_VRK.Location = New System.Drawing.Point(312, 166)
        Me.grp_Beihilfe_VRK.Name = "grp_Beihilfe_VRK"
        Me.grp_Beihilfe_VRK.Size = New System.Drawing.Size(244, 24)
        Me.grp_Beihilfe_VRK.TabIndex = 153
        Me.grp_Beihilfe_VRK.TabStop = False
        Me.grp_Beihilfe_VRK.Text = "VRK Vers. im Raum der Kirchen"
        '
        'btn_VRK_Antrag_S1_S3
        '
        Me.btn_VRK_Antrag_S1_S3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_VRK_Antrag_S1_S3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_VRK_Antrag_S1_S3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_VRK_Antrag_S1_S3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_VRK_Antrag_S1_S3.Image = My.Resources.Resources.pdf_ausfüllen
        Me.btn_VRK_Antrag_S1_S3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_VRK_Antrag_S1_S3.Location = New System.Drawing.Point(8, 26)
        Me.btn_VRK_Antrag_S1_S3.Name = "btn_VRK_Antrag_S1_S3"
        Me.btn_VRK_Antrag_S1_S3.Size = New System.Drawing.Size(213, 48)
        Me.btn_VRK_Antrag_S1_S3.TabIndex = 7
        Me.btn_VRK_Antrag_S1_S3.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Kurzantrag .pdf)"
        Me.btn_VRK_Antrag_S1_S3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_VRK_Antrag_S1_S3.UseVisualStyleBackColor = False
        '
        'lbl_Summen_nur_drucken
        '
        Me.lbl_Summen_nur_drucken.BackColor = System.Drawing.Color.Khaki
        Me.lbl_Summen_nur_drucken.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Summen_nur_drucken.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Summen_nur_drucken.Location = New System.Drawing.Point(1012, 219)
        Me.lbl_Summen_nur_drucken.Name = "lbl_Summen_nur_drucken"
        Me.lbl_Summen_nur_drucken.Size = New System.Drawing.Size(287, 110)
        Me.lbl_Summen_nur_drucken.TabIndex = 151
        Me.lbl_Summen_nur_drucken.Text = "Zusammenstellung der Summen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ausdrucken, oder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """per App eingereicht"" klicken" &
            ", " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "damit die eingereichten Positionen als" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """eingereicht"" gesetzt werden können." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(" &
            "Details in der Hilfe)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lbl_Summen_nur_drucken.Visible = False
        '
        'lbl_Summen_nicht_ausfüllen
        '
        Me.lbl_Summen_nicht_ausfüllen.BackColor = System.Drawing.Color.Khaki
        Me.lbl_Summen_nicht_ausfüllen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Summen_nicht_ausfüllen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Summen_nicht_ausfüllen.Location = New System.Drawing.Point(1012, 106)
        Me.lbl_Summen_nicht_ausfüllen.Name = "lbl_Summen_nicht_ausfüllen"
        Me.lbl_Summen_nicht_ausfüllen.Size = New System.Drawing.Size(287, 107)
        Me.lbl_Summen_nicht_ausfüllen.TabIndex = 150
        Me.lbl_Summen_nicht_ausfüllen.Text = resources.GetString("lbl_Summen_nicht_ausfüllen.Text")
        Me.lbl_Summen_nicht_ausfüllen.Visible = False
        '
        'Grp_Beihilfe_Consal
        '
        Me.Grp_Beihilfe_Consal.Controls.Add(Me.btn_Antrag_Consal_Bund)
        Me.Grp_Beihilfe_Consal.Controls.Add(Me.btn_Antrag_Consal_Bayern)
        Me.Grp_Beihilfe_Consal.Location = New System.Drawing.Point(84, 578)
        Me.Grp_Beihilfe_Consal.Name = "Grp_Beihilfe_Consal"
        Me.Grp_Beihilfe_Consal.Size = New System.Drawing.Size(206, 40)
        Me.Grp_Beihilfe_Consal.TabIndex = 149
        Me.Grp_Beihilfe_Consal.TabStop = False
        Me.Grp_Beihilfe_Consal.Text = "Anträge  Consal (.pdf)"
        Me.Grp_Beihilfe_Consal.Visible = False
        '
        'btn_Antrag_Consal_Bund
        '
        Me.btn_Antrag_Consal_Bund.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Antrag_Consal_Bund.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Antrag_Consal_Bund.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Antrag_Consal_Bund.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Antrag_Consal_Bund.Image = CType(resources.GetObject("btn_Antrag_Consal_Bund.Image"), System.Drawing.Image)
        Me.btn_Antrag_Consal_Bund.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Antrag_Consal_Bund.Location = New System.Drawing.Point(6, 97)
        Me.btn_Antrag_Consal_Bund.Name = "btn_Antrag_Consal_Bund"
        Me.btn_Antrag_Consal_Bund.Size = New System.Drawing.Size(262, 51)
        Me.btn_Antrag_Consal_Bund.TabIndex = 70
        Me.btn_Antrag_Consal_Bund.Text = "Beihilfeantrag für Bund"
        Me.btn_Antrag_Consal_Bund.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Antrag_Consal_Bund.UseVisualStyleBackColor = False
        '
        'btn_Antrag_Consal_Bayern
        '
        Me.btn_Antrag_Consal_Bayern.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Antrag_Consal_Bayern.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Antrag_Consal_Bayern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Antrag_Consal_Bayern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Antrag_Consal_Bayern.Image = CType(resources.GetObject("btn_Antrag_Consal_Bayern.Image"), System.Drawing.Image)
        Me.btn_Antrag_Consal_Bayern.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Antrag_Consal_Bayern.Location = New System.Drawing.Point(6, 26)
        Me.btn_Antrag_Consal_Bayern.Name = "btn_Antrag_Consal_Bayern"
        Me.btn_Antrag_Consal_Bayern.Size = New System.Drawing.Size(262, 51)
        Me.btn_Antrag_Consal_Bayern.TabIndex = 2
        Me.btn_Antrag_Consal_Bayern.Text = "Beihilfeantrag für Bayern"
        Me.btn_Antrag_Consal_Bayern.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Antrag_Consal_Bayern.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_Erlangen
        '
        Me.grp_Beihilfe_Erlangen.Controls.Add(Me.LinkLabel1)
        Me.grp_Beihilfe_Erlangen.Controls.Add(Me.btn_Antrag_Erlangen)
        Me.grp_Beihilfe_Erlangen.Location = New System.Drawing.Point(292, 679)
        Me.grp_Beihilfe_Erlangen.Name = "grp_Beihilfe_Erlangen"
        Me.grp_Beihilfe_Erlangen.Size = New System.Drawing.Size(247, 26)
        Me.grp_Beihilfe_Erlangen.TabIndex = 148
        Me.grp_Beihilfe_Erlangen.TabStop = False
        Me.grp_Beihilfe_Erlangen.Text = "Anträge Stadt Erlangen"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.BackColor = System.Drawing.Color.PeachPuff
        Me.LinkLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Image = My.Resources.Resources.Fernwartung48x481
        Me.LinkLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel1.Location = New System.Drawing.Point(18, 110)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(229, 37)
        Me.LinkLabel1.TabIndex = 131
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Beihilfe Stadt Erlangen"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_Antrag_Erlangen
        '
        Me.btn_Antrag_Erlangen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Antrag_Erlangen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Antrag_Erlangen.Image = CType(resources.GetObject("btn_Antrag_Erlangen.Image"), System.Drawing.Image)
        Me.btn_Antrag_Erlangen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Antrag_Erlangen.Location = New System.Drawing.Point(17, 26)
        Me.btn_Antrag_Erlangen.Name = "btn_Antrag_Erlangen"
        Me.btn_Antrag_Erlangen.Size = New System.Drawing.Size(230, 57)
        Me.btn_Antrag_Erlangen.TabIndex = 1
        Me.btn_Antrag_Erlangen.Text = "Beihilfeantrag"
        Me.btn_Antrag_Erlangen.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_BAV
        '
        Me.grp_Beihilfe_BAV.Controls.Add(Me.btn_BAV_lang)
        Me.grp_Beihilfe_BAV.Controls.Add(Me.btn_BAV_kurz)
        Me.grp_Beihilfe_BAV.Location = New System.Drawing.Point(531, 300)
        Me.grp_Beihilfe_BAV.Name = "grp_Beihilfe_BAV"
        Me.grp_Beihilfe_BAV.Size = New System.Drawing.Size(283, 39)
        Me.grp_Beihilfe_BAV.TabIndex = 147
        Me.grp_Beihilfe_BAV.TabStop = False
        Me.grp_Beihilfe_BAV.Text = "Bundesamt f. Verw.-Dienstl. (BAV)"
        '
        'btn_BAV_lang
        '
        Me.btn_BAV_lang.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BAV_lang.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BAV_lang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BAV_lang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BAV_lang.Image = CType(resources.GetObject("btn_BAV_lang.Image"), System.Drawing.Image)
        Me.btn_BAV_lang.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BAV_lang.Location = New System.Drawing.Point(6, 104)
        Me.btn_BAV_lang.Name = "btn_BAV_lang"
        Me.btn_BAV_lang.Size = New System.Drawing.Size(213, 57)
        Me.btn_BAV_lang.TabIndex = 71
        Me.btn_BAV_lang.Text = "großer Antrag  .pdf" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ausfüllbar"
        Me.btn_BAV_lang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BAV_lang.UseVisualStyleBackColor = False
        '
        'btn_BAV_kurz
        '
        Me.btn_BAV_kurz.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BAV_kurz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BAV_kurz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BAV_kurz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BAV_kurz.Image = CType(resources.GetObject("btn_BAV_kurz.Image"), System.Drawing.Image)
        Me.btn_BAV_kurz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BAV_kurz.Location = New System.Drawing.Point(6, 28)
        Me.btn_BAV_kurz.Name = "btn_BAV_kurz"
        Me.btn_BAV_kurz.Size = New System.Drawing.Size(213, 57)
        Me.btn_BAV_kurz.TabIndex = 1
        Me.btn_BAV_kurz.Text = "Kurzantrag  .pdf" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ausfüllbar"
        Me.btn_BAV_kurz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BAV_kurz.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_Sachsen
        '
        Me.grp_Beihilfe_Sachsen.Controls.Add(Me.btn_Sachsen_Pflege)
        Me.grp_Beihilfe_Sachsen.Controls.Add(Me.LinkLabel_Sachsen)
        Me.grp_Beihilfe_Sachsen.Controls.Add(Me.btn_Antrag_Sachen_Langfassung)
        Me.grp_Beihilfe_Sachsen.Controls.Add(Me.btn_Sachsen_Antrag_kurz)
        Me.grp_Beihilfe_Sachsen.Location = New System.Drawing.Point(38, 353)
        Me.grp_Beihilfe_Sachsen.Name = "grp_Beihilfe_Sachsen"
        Me.grp_Beihilfe_Sachsen.Size = New System.Drawing.Size(121, 26)
        Me.grp_Beihilfe_Sachsen.TabIndex = 146
        Me.grp_Beihilfe_Sachsen.TabStop = False
        Me.grp_Beihilfe_Sachsen.Text = "Sachsen"
        '
        'btn_Sachsen_Pflege
        '
        Me.btn_Sachsen_Pflege.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Sachsen_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Sachsen_Pflege.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sachsen_Pflege.Image = My.Resources.Resources.Liste
        Me.btn_Sachsen_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Sachsen_Pflege.Location = New System.Drawing.Point(6, 174)
        Me.btn_Sachsen_Pflege.Name = "btn_Sachsen_Pflege"
        Me.btn_Sachsen_Pflege.Size = New System.Drawing.Size(213, 66)
        Me.btn_Sachsen_Pflege.TabIndex = 138
        Me.btn_Sachsen_Pflege.Text = "Anlage Pflege"
        Me.btn_Sachsen_Pflege.UseVisualStyleBackColor = False
        '
        'LinkLabel_Sachsen
        '
        Me.LinkLabel_Sachsen.AutoSize = True
        Me.LinkLabel_Sachsen.Location = New System.Drawing.Point(21, 268)
        Me.LinkLabel_Sachsen.Name = "LinkLabel_Sachsen"
        Me.LinkLabel_Sachsen.Size = New System.Drawing.Size(177, 19)
        Me.LinkLabel_Sachsen.TabIndex = 137
        Me.LinkLabel_Sachsen.TabStop = True
        Me.LinkLabel_Sachsen.Text = "Beihilfestelle Sachsen"
        '
        'btn_Antrag_Sachen_Langfassung
        '
        Me.btn_Antrag_Sachen_Langfassung.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Antrag_Sachen_Langfassung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Antrag_Sachen_Langfassung.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Antrag_Sachen_Langfassung.Image = My.Resources.Resources.Liste
        Me.btn_Antrag_Sachen_Langfassung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Antrag_Sachen_Langfassung.Location = New System.Drawing.Point(4, 102)
        Me.btn_Antrag_Sachen_Langfassung.Name = "btn_Antrag_Sachen_Langfassung"
        Me.btn_Antrag_Sachen_Langfassung.Size = New System.Drawing.Size(213, 66)
        Me.btn_Antrag_Sachen_Langfassung.TabIndex = 136
        Me.btn_Antrag_Sachen_Langfassung.Text = "Antrag Beihilfe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Langfassung"
        Me.btn_Antrag_Sachen_Langfassung.UseVisualStyleBackColor = False
        '
        'btn_Sachsen_Antrag_kurz
        '
        Me.btn_Sachsen_Antrag_kurz.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Sachsen_Antrag_kurz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Sachsen_Antrag_kurz.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sachsen_Antrag_kurz.Image = My.Resources.Resources.Liste
        Me.btn_Sachsen_Antrag_kurz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Sachsen_Antrag_kurz.Location = New System.Drawing.Point(4, 29)
        Me.btn_Sachsen_Antrag_kurz.Name = "btn_Sachsen_Antrag_kurz"
        Me.btn_Sachsen_Antrag_kurz.Size = New System.Drawing.Size(213, 66)
        Me.btn_Sachsen_Antrag_kurz.TabIndex = 0
        Me.btn_Sachsen_Antrag_kurz.Text = "Antrag Beihilfe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kurzfassung"
        Me.btn_Sachsen_Antrag_kurz.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_München
        '
        Me.grp_Beihilfe_München.Controls.Add(Me.chk_München_neues_Konto)
        Me.grp_Beihilfe_München.Controls.Add(Me.btn_Antrag_München_Pflege)
        Me.grp_Beihilfe_München.Controls.Add(Me.btn_Antrag_München_Tarifbeschäftigte)
        Me.grp_Beihilfe_München.Controls.Add(Me.LinkLabel_München)
        Me.grp_Beihilfe_München.Controls.Add(Me.btn_Antrag_München_Beamte)
        Me.grp_Beihilfe_München.Location = New System.Drawing.Point(304, 444)
        Me.grp_Beihilfe_München.Name = "grp_Beihilfe_München"
        Me.grp_Beihilfe_München.Size = New System.Drawing.Size(206, 27)
        Me.grp_Beihilfe_München.TabIndex = 144
        Me.grp_Beihilfe_München.TabStop = False
        Me.grp_Beihilfe_München.Text = "Anträge Stadt München"
        '
        'chk_München_neues_Konto
        '
        Me.chk_München_neues_Konto.AutoSize = True
        Me.chk_München_neues_Konto.Location = New System.Drawing.Point(30, 236)
        Me.chk_München_neues_Konto.Name = "chk_München_neues_Konto"
        Me.chk_München_neues_Konto.Size = New System.Drawing.Size(307, 23)
        Me.chk_München_neues_Konto.TabIndex = 135
        Me.chk_München_neues_Konto.Text = "neues Konto für Pflege-Erstattungen"
        Me.chk_München_neues_Konto.UseVisualStyleBackColor = True
        '
        'btn_Antrag_München_Pflege
        '
        Me.btn_Antrag_München_Pflege.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Antrag_München_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Antrag_München_Pflege.Image = CType(resources.GetObject("btn_Antrag_München_Pflege.Image"), System.Drawing.Image)
        Me.btn_Antrag_München_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Antrag_München_Pflege.Location = New System.Drawing.Point(22, 165)
        Me.btn_Antrag_München_Pflege.Name = "btn_Antrag_München_Pflege"
        Me.btn_Antrag_München_Pflege.Size = New System.Drawing.Size(228, 57)
        Me.btn_Antrag_München_Pflege.TabIndex = 133
        Me.btn_Antrag_München_Pflege.Text = "Antrag Pflege"
        Me.btn_Antrag_München_Pflege.UseVisualStyleBackColor = False
        '
        'btn_Antrag_München_Tarifbeschäftigte
        '
        Me.btn_Antrag_München_Tarifbeschäftigte.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Antrag_München_Tarifbeschäftigte.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Antrag_München_Tarifbeschäftigte.Image = CType(resources.GetObject("btn_Antrag_München_Tarifbeschäftigte.Image"), System.Drawing.Image)
        Me.btn_Antrag_München_Tarifbeschäftigte.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Antrag_München_Tarifbeschäftigte.Location = New System.Drawing.Point(22, 97)
        Me.btn_Antrag_München_Tarifbeschäftigte.Name = "btn_Antrag_München_Tarifbeschäftigte"
        Me.btn_Antrag_München_Tarifbeschäftigte.Size = New System.Drawing.Size(231, 57)
        Me.btn_Antrag_München_Tarifbeschäftigte.TabIndex = 132
        Me.btn_Antrag_München_Tarifbeschäftigte.Text = "Antrag Tarifbeschäftigte"
        Me.btn_Antrag_München_Tarifbeschäftigte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Antrag_München_Tarifbeschäftigte.UseVisualStyleBackColor = False
        '
        'LinkLabel_München
        '
        Me.LinkLabel_München.BackColor = System.Drawing.Color.PeachPuff
        Me.LinkLabel_München.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel_München.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_München.Image = My.Resources.Resources.Fernwartung48x481
        Me.LinkLabel_München.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel_München.Location = New System.Drawing.Point(22, 282)
        Me.LinkLabel_München.Name = "LinkLabel_München"
        Me.LinkLabel_München.Size = New System.Drawing.Size(221, 37)
        Me.LinkLabel_München.TabIndex = 131
        Me.LinkLabel_München.TabStop = True
        Me.LinkLabel_München.Text = "Website München"
        Me.LinkLabel_München.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_Antrag_München_Beamte
        '
        Me.btn_Antrag_München_Beamte.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Antrag_München_Beamte.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Antrag_München_Beamte.Image = CType(resources.GetObject("btn_Antrag_München_Beamte.Image"), System.Drawing.Image)
        Me.btn_Antrag_München_Beamte.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Antrag_München_Beamte.Location = New System.Drawing.Point(22, 33)
        Me.btn_Antrag_München_Beamte.Name = "btn_Antrag_München_Beamte"
        Me.btn_Antrag_München_Beamte.Size = New System.Drawing.Size(230, 57)
        Me.btn_Antrag_München_Beamte.TabIndex = 1
        Me.btn_Antrag_München_Beamte.Text = "Antrag Beamte"
        Me.btn_Antrag_München_Beamte.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_Bayerische_BK
        '
        Me.grp_Beihilfe_Bayerische_BK.BackColor = System.Drawing.Color.Bisque
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.chk_Beihilfe_BY_BeamtenKK_Pflege_Rentenbeiträge)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.Label96)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.tb_Beihilfe_BY_Pflegeunterbrechung_vom)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.tb_Beihilfe_BY_Pflegeunterbrechung_bis)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.Label94)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.tb_Beihilfe_BY_Beamtenkasse_Monate_Pflege)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.chk_Beihilfe_BY_BeamtenKK_anteiliges_Pflegegeld)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Ort)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.Label93)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Weg)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.Label91)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.Label92)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.tb_Beihilfe_BY_Beamtenkasse_Verwandtverhältnis)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.Label90)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.tb_Beihilfe_BY_Beamtenkasse_Person)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.Label89)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.chk_Beihilfe_BY_BeamtenKK_Pflegeaufwendungen)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.Label88)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.btn_BayKK_Antrag_Pflege)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.LinkLabel_Beihilfe_BY_BKK)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.chk_Beihilfe_BY_BeamtenKK_ReisePKV)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.tb_Beihilfe_BY_Beamtenkasse_Land)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.Label87)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.tb_Beihilfe_BY_Beamtenkasse_bis)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.Label86)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.Label85)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.btn_BayKK_Antrag)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.tb_Beihilfe_BY_Beamtenkasse_vom)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.Label24)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.chk_Beihilfe_BY_BeamtenKK_privater_Anlass)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.Label84)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.chk_Beihilfe_BY_BeamtenKK_dienstlicher_Anlass)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.chk_Beihilfe_BY_BeamtenKK_Reise)
        Me.grp_Beihilfe_Bayerische_BK.Controls.Add(Me.ShapeContainer3)
        Me.grp_Beihilfe_Bayerische_BK.Location = New System.Drawing.Point(47, 271)
        Me.grp_Beihilfe_Bayerische_BK.Name = "grp_Beihilfe_Bayerische_BK"
        Me.grp_Beihilfe_Bayerische_BK.Size = New System.Drawing.Size(242, 25)
        Me.grp_Beihilfe_Bayerische_BK.TabIndex = 142
        Me.grp_Beihilfe_Bayerische_BK.TabStop = False
        Me.grp_Beihilfe_Bayerische_BK.Text = "Bayerische Beamtenkasse"
        Me.grp_Beihilfe_Bayerische_BK.Visible = False
        '
        'chk_Beihilfe_BY_BeamtenKK_Pflege_Rentenbeiträge
        '
        Me.chk_Beihilfe_BY_BeamtenKK_Pflege_Rentenbeiträge.AutoSize = True
        Me.chk_Beihilfe_BY_BeamtenKK_Pflege_Rentenbeiträge.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Beihilfe_BY_BeamtenKK_Pflege_Rentenbeiträge.Location = New System.Drawing.Point(16, 534)
        Me.chk_Beihilfe_BY_BeamtenKK_Pflege_Rentenbeiträge.Name = "chk_Beihilfe_BY_BeamtenKK_Pflege_Rentenbeiträge"
        Me.chk_Beihilfe_BY_BeamtenKK_Pflege_Rentenbeiträge.Size = New System.Drawing.Size(384, 20)
        Me.chk_Beihilfe_BY_BeamtenKK_Pflege_Rentenbeiträge.TabIndex = 95
        Me.chk_Beihilfe_BY_BeamtenKK_Pflege_Rentenbeiträge.Text = "JA, von der Pflegevers. werden Rentenvers.-Beiträge abgeführt"
        Me.chk_Beihilfe_BY_BeamtenKK_Pflege_Rentenbeiträge.UseVisualStyleBackColor = True
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(10, 502)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(159, 16)
        Me.Label96.TabIndex = 113
        Me.Label96.Text = "Pflege-Unterbrechung vom"
        '
        'tb_Beihilfe_BY_Pflegeunterbrechung_vom
        '
        Me.tb_Beihilfe_BY_Pflegeunterbrechung_vom.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Beihilfe_BY_Pflegeunterbrechung_vom.Location = New System.Drawing.Point(174, 499)
        Me.tb_Beihilfe_BY_Pflegeunterbrechung_vom.MaxLength = 10
        Me.tb_Beihilfe_BY_Pflegeunterbrechung_vom.Name = "tb_Beihilfe_BY_Pflegeunterbrechung_vom"
        Me.tb_Beihilfe_BY_Pflegeunterbrechung_vom.Size = New System.Drawing.Size(100, 22)
        Me.tb_Beihilfe_BY_Pflegeunterbrechung_vom.TabIndex = 93
        '
        'tb_Beihilfe_BY_Pflegeunterbrechung_bis
        '
        Me.tb_Beihilfe_BY_Pflegeunterbrechung_bis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Beihilfe_BY_Pflegeunterbrechung_bis.Location = New System.Drawing.Point(306, 499)
        Me.tb_Beihilfe_BY_Pflegeunterbrechung_bis.MaxLength = 10
        Me.tb_Beihilfe_BY_Pflegeunterbrechung_bis.Name = "tb_Beihilfe_BY_Pflegeunterbrechung_bis"
        Me.tb_Beihilfe_BY_Pflegeunterbrechung_bis.Size = New System.Drawing.Size(92, 22)
        Me.tb_Beihilfe_BY_Pflegeunterbrechung_bis.TabIndex = 94
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(280, 499)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(25, 16)
        Me.Label94.TabIndex = 111
        Me.Label94.Text = "bis"
        '
        'tb_Beihilfe_BY_Beamtenkasse_Monate_Pflege
        '
        Me.tb_Beihilfe_BY_Beamtenkasse_Monate_Pflege.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Beihilfe_BY_Beamtenkasse_Monate_Pflege.Location = New System.Drawing.Point(39, 472)
        Me.tb_Beihilfe_BY_Beamtenkasse_Monate_Pflege.Name = "tb_Beihilfe_BY_Beamtenkasse_Monate_Pflege"
        Me.tb_Beihilfe_BY_Beamtenkasse_Monate_Pflege.Size = New System.Drawing.Size(359, 22)
        Me.tb_Beihilfe_BY_Beamtenkasse_Monate_Pflege.TabIndex = 92
        '
        'chk_Beihilfe_BY_BeamtenKK_anteiliges_Pflegegeld
        '
        Me.chk_Beihilfe_BY_BeamtenKK_anteiliges_Pflegegeld.AutoSize = True
        Me.chk_Beihilfe_BY_BeamtenKK_anteiliges_Pflegegeld.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Beihilfe_BY_BeamtenKK_anteiliges_Pflegegeld.Location = New System.Drawing.Point(16, 452)
        Me.chk_Beihilfe_BY_BeamtenKK_anteiliges_Pflegegeld.Name = "chk_Beihilfe_BY_BeamtenKK_anteiliges_Pflegegeld"
        Me.chk_Beihilfe_BY_BeamtenKK_anteiliges_Pflegegeld.Size = New System.Drawing.Size(272, 20)
        Me.chk_Beihilfe_BY_BeamtenKK_anteiliges_Pflegegeld.TabIndex = 91
        Me.chk_Beihilfe_BY_BeamtenKK_anteiliges_Pflegegeld.Text = " anteiliges Pflegeld-/pauschale für Monat/e"
        Me.chk_Beihilfe_BY_BeamtenKK_anteiliges_Pflegegeld.UseVisualStyleBackColor = True
        '
        'tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Ort
        '
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Ort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Ort.Location = New System.Drawing.Point(72, 428)
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Ort.Name = "tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Ort"
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Ort.Size = New System.Drawing.Size(327, 22)
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Ort.TabIndex = 90
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(16, 432)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(53, 16)
        Me.Label93.TabIndex = 106
        Me.Label93.Text = "PLZ Ort"
        '
        'tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Weg
        '
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Weg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Weg.Location = New System.Drawing.Point(72, 405)
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Weg.Name = "tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Weg"
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Weg.Size = New System.Drawing.Size(327, 22)
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson_Weg.TabIndex = 89
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(16, 409)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(48, 16)
        Me.Label91.TabIndex = 104
        Me.Label91.Text = "Straße"
        '
        'tb_Beihilfe_BY_Beamtenkasse_Pflegeperson
        '
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson.Location = New System.Drawing.Point(159, 380)
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson.Name = "tb_Beihilfe_BY_Beamtenkasse_Pflegeperson"
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson.Size = New System.Drawing.Size(240, 22)
        Me.tb_Beihilfe_BY_Beamtenkasse_Pflegeperson.TabIndex = 88
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(14, 384)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(121, 16)
        Me.Label92.TabIndex = 102
        Me.Label92.Text = "Name Pflegeperson"
        '
        'tb_Beihilfe_BY_Beamtenkasse_Verwandtverhältnis
        '
        Me.tb_Beihilfe_BY_Beamtenkasse_Verwandtverhältnis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Beihilfe_BY_Beamtenkasse_Verwandtverhältnis.Location = New System.Drawing.Point(195, 353)
        Me.tb_Beihilfe_BY_Beamtenkasse_Verwandtverhältnis.Name = "tb_Beihilfe_BY_Beamtenkasse_Verwandtverhältnis"
        Me.tb_Beihilfe_BY_Beamtenkasse_Verwandtverhältnis.Size = New System.Drawing.Size(204, 22)
        Me.tb_Beihilfe_BY_Beamtenkasse_Verwandtverhältnis.TabIndex = 87
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(16, 356)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(157, 16)
        Me.Label90.TabIndex = 100
        Me.Label90.Text = "Verwandtschaftsverhältnis"
        '
        'tb_Beihilfe_BY_Beamtenkasse_Person
        '
        Me.tb_Beihilfe_BY_Beamtenkasse_Person.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Beihilfe_BY_Beamtenkasse_Person.Location = New System.Drawing.Point(195, 327)
        Me.tb_Beihilfe_BY_Beamtenkasse_Person.Name = "tb_Beihilfe_BY_Beamtenkasse_Person"
        Me.tb_Beihilfe_BY_Beamtenkasse_Person.Size = New System.Drawing.Size(204, 22)
        Me.tb_Beihilfe_BY_Beamtenkasse_Person.TabIndex = 86
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(8, 329)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(168, 16)
        Me.Label89.TabIndex = 98
        Me.Label89.Text = "Name pflegebedürft. Person"
        '
        'chk_Beihilfe_BY_BeamtenKK_Pflegeaufwendungen
        '
        Me.chk_Beihilfe_BY_BeamtenKK_Pflegeaufwendungen.AutoSize = True
        Me.chk_Beihilfe_BY_BeamtenKK_Pflegeaufwendungen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Beihilfe_BY_BeamtenKK_Pflegeaufwendungen.Location = New System.Drawing.Point(17, 307)
        Me.chk_Beihilfe_BY_BeamtenKK_Pflegeaufwendungen.Name = "chk_Beihilfe_BY_BeamtenKK_Pflegeaufwendungen"
        Me.chk_Beihilfe_BY_BeamtenKK_Pflegeaufwendungen.Size = New System.Drawing.Size(364, 20)
        Me.chk_Beihilfe_BY_BeamtenKK_Pflegeaufwendungen.TabIndex = 85
        Me.chk_Beihilfe_BY_BeamtenKK_Pflegeaufwendungen.Text = "JA, es werden Aufwendungen f. anteil. Pflegegeld gemacht"
        Me.chk_Beihilfe_BY_BeamtenKK_Pflegeaufwendungen.UseVisualStyleBackColor = True
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(15, 290)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(285, 16)
        Me.Label88.TabIndex = 94
        Me.Label88.Text = "11. Aufwendungen für anteiliges Pflegegeld"
        '
        'btn_BayKK_Antrag_Pflege
        '
        Me.btn_BayKK_Antrag_Pflege.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BayKK_Antrag_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BayKK_Antrag_Pflege.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BayKK_Antrag_Pflege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BayKK_Antrag_Pflege.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BayKK_Antrag_Pflege.Image = CType(resources.GetObject("btn_BayKK_Antrag_Pflege.Image"), System.Drawing.Image)
        Me.btn_BayKK_Antrag_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BayKK_Antrag_Pflege.Location = New System.Drawing.Point(13, 71)
        Me.btn_BayKK_Antrag_Pflege.Name = "btn_BayKK_Antrag_Pflege"
        Me.btn_BayKK_Antrag_Pflege.Size = New System.Drawing.Size(231, 49)
        Me.btn_BayKK_Antrag_Pflege.TabIndex = 96
        Me.btn_BayKK_Antrag_Pflege.Text = "Beihilfeantrag Pflege" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(S. 1 und S. 2 ausfül" &
    "len)"
        Me.btn_BayKK_Antrag_Pflege.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BayKK_Antrag_Pflege.UseVisualStyleBackColor = False
        '
        'LinkLabel_Beihilfe_BY_BKK
        '
        Me.LinkLabel_Beihilfe_BY_BKK.Image = CType(resources.GetObject("LinkLabel_Beihilfe_BY_BKK.Image"), System.Drawing.Image)
        Me.LinkLabel_Beihilfe_BY_BKK.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LinkLabel_Beihilfe_BY_BKK.Location = New System.Drawing.Point(260, 27)
        Me.LinkLabel_Beihilfe_BY_BKK.Name = "LinkLabel_Beihilfe_BY_BKK"
        Me.LinkLabel_Beihilfe_BY_BKK.Size = New System.Drawing.Size(107, 73)
        Me.LinkLabel_Beihilfe_BY_BKK.TabIndex = 97
        Me.LinkLabel_Beihilfe_BY_BKK.TabStop = True
        Me.LinkLabel_Beihilfe_BY_BKK.Text = "Website Beihilfe BKK"
        Me.LinkLabel_Beihilfe_BY_BKK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk_Beihilfe_BY_BeamtenKK_ReisePKV
        '
        Me.chk_Beihilfe_BY_BeamtenKK_ReisePKV.AutoSize = True
        Me.chk_Beihilfe_BY_BeamtenKK_ReisePKV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Beihilfe_BY_BeamtenKK_ReisePKV.Location = New System.Drawing.Point(18, 261)
        Me.chk_Beihilfe_BY_BeamtenKK_ReisePKV.Name = "chk_Beihilfe_BY_BeamtenKK_ReisePKV"
        Me.chk_Beihilfe_BY_BeamtenKK_ReisePKV.Size = New System.Drawing.Size(295, 20)
        Me.chk_Beihilfe_BY_BeamtenKK_ReisePKV.TabIndex = 84
        Me.chk_Beihilfe_BY_BeamtenKK_ReisePKV.Text = "JA, es besteht eine priv. Auslandskrankenvers."
        Me.chk_Beihilfe_BY_BeamtenKK_ReisePKV.UseVisualStyleBackColor = True
        '
        'tb_Beihilfe_BY_Beamtenkasse_Land
        '
        Me.tb_Beihilfe_BY_Beamtenkasse_Land.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Beihilfe_BY_Beamtenkasse_Land.Location = New System.Drawing.Point(77, 233)
        Me.tb_Beihilfe_BY_Beamtenkasse_Land.Name = "tb_Beihilfe_BY_Beamtenkasse_Land"
        Me.tb_Beihilfe_BY_Beamtenkasse_Land.Size = New System.Drawing.Size(272, 22)
        Me.tb_Beihilfe_BY_Beamtenkasse_Land.TabIndex = 83
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(15, 238)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(50, 16)
        Me.Label87.TabIndex = 89
        Me.Label87.Text = "in Land"
        '
        'tb_Beihilfe_BY_Beamtenkasse_bis
        '
        Me.tb_Beihilfe_BY_Beamtenkasse_bis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Beihilfe_BY_Beamtenkasse_bis.Location = New System.Drawing.Point(249, 208)
        Me.tb_Beihilfe_BY_Beamtenkasse_bis.MaxLength = 10
        Me.tb_Beihilfe_BY_Beamtenkasse_bis.Name = "tb_Beihilfe_BY_Beamtenkasse_bis"
        Me.tb_Beihilfe_BY_Beamtenkasse_bis.Size = New System.Drawing.Size(100, 22)
        Me.tb_Beihilfe_BY_Beamtenkasse_bis.TabIndex = 82
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(226, 208)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(25, 16)
        Me.Label86.TabIndex = 88
        Me.Label86.Text = "bis"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(12, 150)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(314, 16)
        Me.Label85.TabIndex = 87
        Me.Label85.Text = "10. Nur ausfüllen, für Aufwendungen im Ausland"
        '
        'btn_BayKK_Antrag
        '
        Me.btn_BayKK_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BayKK_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BayKK_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BayKK_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BayKK_Antrag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BayKK_Antrag.Image = CType(resources.GetObject("btn_BayKK_Antrag.Image"), System.Drawing.Image)
        Me.btn_BayKK_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BayKK_Antrag.Location = New System.Drawing.Point(13, 25)
        Me.btn_BayKK_Antrag.Name = "btn_BayKK_Antrag"
        Me.btn_BayKK_Antrag.Size = New System.Drawing.Size(231, 43)
        Me.btn_BayKK_Antrag.TabIndex = 95
        Me.btn_BayKK_Antrag.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(S. 1 und S. 2 ausfüllen)"
        Me.btn_BayKK_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BayKK_Antrag.UseVisualStyleBackColor = False
        '
        'tb_Beihilfe_BY_Beamtenkasse_vom
        '
        Me.tb_Beihilfe_BY_Beamtenkasse_vom.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Beihilfe_BY_Beamtenkasse_vom.Location = New System.Drawing.Point(113, 207)
        Me.tb_Beihilfe_BY_Beamtenkasse_vom.MaxLength = 10
        Me.tb_Beihilfe_BY_Beamtenkasse_vom.Name = "tb_Beihilfe_BY_Beamtenkasse_vom"
        Me.tb_Beihilfe_BY_Beamtenkasse_vom.Size = New System.Drawing.Size(100, 22)
        Me.tb_Beihilfe_BY_Beamtenkasse_vom.TabIndex = 81
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(10, 127)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(281, 16)
        Me.Label24.TabIndex = 82
        Me.Label24.Text = "für Seite 3 mit Summenzusammenstellung:"
        '
        'chk_Beihilfe_BY_BeamtenKK_privater_Anlass
        '
        Me.chk_Beihilfe_BY_BeamtenKK_privater_Anlass.AutoSize = True
        Me.chk_Beihilfe_BY_BeamtenKK_privater_Anlass.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Beihilfe_BY_BeamtenKK_privater_Anlass.Location = New System.Drawing.Point(15, 188)
        Me.chk_Beihilfe_BY_BeamtenKK_privater_Anlass.Name = "chk_Beihilfe_BY_BeamtenKK_privater_Anlass"
        Me.chk_Beihilfe_BY_BeamtenKK_privater_Anlass.Size = New System.Drawing.Size(301, 20)
        Me.chk_Beihilfe_BY_BeamtenKK_privater_Anlass.TabIndex = 79
        Me.chk_Beihilfe_BY_BeamtenKK_privater_Anlass.Text = "Aufwendungen sind aus priv. Anlass entstanden"
        Me.chk_Beihilfe_BY_BeamtenKK_privater_Anlass.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(76, 209)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(31, 16)
        Me.Label84.TabIndex = 79
        Me.Label84.Text = "vom"
        '
        'chk_Beihilfe_BY_BeamtenKK_dienstlicher_Anlass
        '
        Me.chk_Beihilfe_BY_BeamtenKK_dienstlicher_Anlass.AutoSize = True
        Me.chk_Beihilfe_BY_BeamtenKK_dienstlicher_Anlass.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Beihilfe_BY_BeamtenKK_dienstlicher_Anlass.Location = New System.Drawing.Point(15, 169)
        Me.chk_Beihilfe_BY_BeamtenKK_dienstlicher_Anlass.Name = "chk_Beihilfe_BY_BeamtenKK_dienstlicher_Anlass"
        Me.chk_Beihilfe_BY_BeamtenKK_dienstlicher_Anlass.Size = New System.Drawing.Size(325, 20)
        Me.chk_Beihilfe_BY_BeamtenKK_dienstlicher_Anlass.TabIndex = 78
        Me.chk_Beihilfe_BY_BeamtenKK_dienstlicher_Anlass.Text = "Aufwendungen sind aus dienstl. Anlass entstanden."
        Me.chk_Beihilfe_BY_BeamtenKK_dienstlicher_Anlass.UseVisualStyleBackColor = True
        '
        'chk_Beihilfe_BY_BeamtenKK_Reise
        '
        Me.chk_Beihilfe_BY_BeamtenKK_Reise.AutoSize = True
        Me.chk_Beihilfe_BY_BeamtenKK_Reise.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Beihilfe_BY_BeamtenKK_Reise.Location = New System.Drawing.Point(15, 207)
        Me.chk_Beihilfe_BY_BeamtenKK_Reise.Name = "chk_Beihilfe_BY_BeamtenKK_Reise"
        Me.chk_Beihilfe_BY_BeamtenKK_Reise.Size = New System.Drawing.Size(60, 20)
        Me.chk_Beihilfe_BY_BeamtenKK_Reise.TabIndex = 80
        Me.chk_Beihilfe_BY_BeamtenKK_Reise.Text = "Reise"
        Me.chk_Beihilfe_BY_BeamtenKK_Reise.UseVisualStyleBackColor = True
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(3, 22)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape5, Me.LineShape4})
        Me.ShapeContainer3.Size = New System.Drawing.Size(236, 0)
        Me.ShapeContainer3.TabIndex = 96
        Me.ShapeContainer3.TabStop = False
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 9
        Me.LineShape5.X2 = 398
        Me.LineShape5.Y1 = 263
        Me.LineShape5.Y2 = 263
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 5
        Me.LineShape4.X2 = 394
        Me.LineShape4.Y1 = 124
        Me.LineShape4.Y2 = 124
        '
        'grp_Beihilfe_BadenWürttemberg
        '
        Me.grp_Beihilfe_BadenWürttemberg.BackColor = System.Drawing.Color.Bisque
        Me.grp_Beihilfe_BadenWürttemberg.Controls.Add(Me.LinkLabel8)
        Me.grp_Beihilfe_BadenWürttemberg.Controls.Add(Me.chk_BaWÜ_Todesfall)
        Me.grp_Beihilfe_BadenWürttemberg.Controls.Add(Me.chk_BaWÜ_Wohngruppe)
        Me.grp_Beihilfe_BadenWürttemberg.Controls.Add(Me.chk_BaWÜ_häuslichePflege)
        Me.grp_Beihilfe_BadenWürttemberg.Controls.Add(Me.chk_BaWÜ_Kleinkind)
        Me.grp_Beihilfe_BadenWürttemberg.Controls.Add(Me.Label74)
        Me.grp_Beihilfe_BadenWürttemberg.Controls.Add(Me.Label73)
        Me.grp_Beihilfe_BadenWürttemberg.Controls.Add(Me.grp_BaWü3)
        Me.grp_Beihilfe_BadenWürttemberg.Controls.Add(Me.grp_BaWü2)
        Me.grp_Beihilfe_BadenWürttemberg.Controls.Add(Me.grp_BaWü_Angehöriger)
        Me.grp_Beihilfe_BadenWürttemberg.Controls.Add(Me.grp_BaWü_Antragsteller)
    End Sub

End Class
