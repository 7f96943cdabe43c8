Partial Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Rechnungen))
        Me.btn_Bremen_Bürger_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Bremen_Bürger_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bremen_Bürger_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bremen_Bürger_Antrag.Image = My.Resources.Resources.Liste
        Me.btn_Bremen_Bürger_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bremen_Bürger_Antrag.Location = New System.Drawing.Point(6, 165)
        Me.btn_Bremen_Bürger_Antrag.Name = "btn_Bremen_Bürger_Antrag"
        Me.btn_Bremen_Bürger_Antrag.Size = New System.Drawing.Size(241, 57)
        Me.btn_Bremen_Bürger_Antrag.TabIndex = 6
        Me.btn_Bremen_Bürger_Antrag.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Bremsche Bürgerschaft)"
        Me.btn_Bremen_Bürger_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bremen_Bürger_Antrag.UseVisualStyleBackColor = False
        '
        'btn_Bremen_Radio
        '
        Me.btn_Bremen_Radio.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Bremen_Radio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Bremen_Radio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bremen_Radio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bremen_Radio.Image = My.Resources.Resources.Liste
        Me.btn_Bremen_Radio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bremen_Radio.Location = New System.Drawing.Point(6, 233)
        Me.btn_Bremen_Radio.Name = "btn_Bremen_Radio"
        Me.btn_Bremen_Radio.Size = New System.Drawing.Size(241, 57)
        Me.btn_Bremen_Radio.TabIndex = 5
        Me.btn_Bremen_Radio.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Radio Bremen)"
        Me.btn_Bremen_Radio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bremen_Radio.UseVisualStyleBackColor = False
        '
        'btn_Bremen_Pflege
        '
        Me.btn_Bremen_Pflege.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Bremen_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Bremen_Pflege.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bremen_Pflege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bremen_Pflege.Image = CType(resources.GetObject("btn_Bremen_Pflege.Image"), System.Drawing.Image)
        Me.btn_Bremen_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bremen_Pflege.Location = New System.Drawing.Point(6, 303)
        Me.btn_Bremen_Pflege.Name = "btn_Bremen_Pflege"
        Me.btn_Bremen_Pflege.Size = New System.Drawing.Size(241, 57)
        Me.btn_Bremen_Pflege.TabIndex = 3
        Me.btn_Bremen_Pflege.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pflege"
        Me.btn_Bremen_Pflege.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bremen_Pflege.UseVisualStyleBackColor = False
        '
        'btn_Bremen_Performa_Antrag
        '
        Me.btn_Bremen_Performa_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Bremen_Performa_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Bremen_Performa_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bremen_Performa_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bremen_Performa_Antrag.Image = CType(resources.GetObject("btn_Bremen_Performa_Antrag.Image"), System.Drawing.Image)
        Me.btn_Bremen_Performa_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bremen_Performa_Antrag.Location = New System.Drawing.Point(6, 95)
        Me.btn_Bremen_Performa_Antrag.Name = "btn_Bremen_Performa_Antrag"
        Me.btn_Bremen_Performa_Antrag.Size = New System.Drawing.Size(241, 57)
        Me.btn_Bremen_Performa_Antrag.TabIndex = 1
        Me.btn_Bremen_Performa_Antrag.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Performa)"
        Me.btn_Bremen_Performa_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bremen_Performa_Antrag.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_MäKr
        '
        Me.grp_Beihilfe_MäKr.Controls.Add(Me.btn_MäKr_Antrag)
        Me.grp_Beihilfe_MäKr.Location = New System.Drawing.Point(302, 337)
        Me.grp_Beihilfe_MäKr.Name = "grp_Beihilfe_MäKr"
        Me.grp_Beihilfe_MäKr.Size = New System.Drawing.Size(207, 28)
        Me.grp_Beihilfe_MäKr.TabIndex = 124
        Me.grp_Beihilfe_MäKr.TabStop = False
        Me.grp_Beihilfe_MäKr.Text = "Märkischer Kreis (NRW)"
        '
        'btn_MäKr_Antrag
        '
        Me.btn_MäKr_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_MäKr_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_MäKr_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_MäKr_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_MäKr_Antrag.Image = CType(resources.GetObject("btn_MäKr_Antrag.Image"), System.Drawing.Image)
        Me.btn_MäKr_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_MäKr_Antrag.Location = New System.Drawing.Point(9, 28)
        Me.btn_MäKr_Antrag.Name = "btn_MäKr_Antrag"
        Me.btn_MäKr_Antrag.Size = New System.Drawing.Size(213, 57)
        Me.btn_MäKr_Antrag.TabIndex = 1
        Me.btn_MäKr_Antrag.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beihilfeantrag"
        Me.btn_MäKr_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_MäKr_Antrag.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_SL
        '
        Me.grp_Beihilfe_SL.Controls.Add(Me.grp_Beihilfe_SL_Pflege)
        Me.grp_Beihilfe_SL.Controls.Add(Me.chk_beihilfe_SL_Pflege)
        Me.grp_Beihilfe_SL.Controls.Add(Me.grp_Beihilfe_SL_normal)
        Me.grp_Beihilfe_SL.Controls.Add(Me.btn_SL_Anträge_Internet)
        Me.grp_Beihilfe_SL.Location = New System.Drawing.Point(500, 225)
        Me.grp_Beihilfe_SL.Name = "grp_Beihilfe_SL"
        Me.grp_Beihilfe_SL.Size = New System.Drawing.Size(134, 26)
        Me.grp_Beihilfe_SL.TabIndex = 123
        Me.grp_Beihilfe_SL.TabStop = False
        Me.grp_Beihilfe_SL.Text = "Saarland"
        '
        'grp_Beihilfe_SL_Pflege
        '
        Me.grp_Beihilfe_SL_Pflege.Controls.Add(Me.btn_beihilfe_SL_Antrag_Pflege)
        Me.grp_Beihilfe_SL_Pflege.Location = New System.Drawing.Point(17, 221)
        Me.grp_Beihilfe_SL_Pflege.Name = "grp_Beihilfe_SL_Pflege"
        Me.grp_Beihilfe_SL_Pflege.Size = New System.Drawing.Size(393, 87)
        Me.grp_Beihilfe_SL_Pflege.TabIndex = 74
        Me.grp_Beihilfe_SL_Pflege.TabStop = False
        Me.grp_Beihilfe_SL_Pflege.Visible = False
        '
        'btn_beihilfe_SL_Antrag_Pflege
        '
        Me.btn_beihilfe_SL_Antrag_Pflege.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_beihilfe_SL_Antrag_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_beihilfe_SL_Antrag_Pflege.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_beihilfe_SL_Antrag_Pflege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_beihilfe_SL_Antrag_Pflege.Image = CType(resources.GetObject("btn_beihilfe_SL_Antrag_Pflege.Image"), System.Drawing.Image)
        Me.btn_beihilfe_SL_Antrag_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_beihilfe_SL_Antrag_Pflege.Location = New System.Drawing.Point(6, 18)
        Me.btn_beihilfe_SL_Antrag_Pflege.Name = "btn_beihilfe_SL_Antrag_Pflege"
        Me.btn_beihilfe_SL_Antrag_Pflege.Size = New System.Drawing.Size(213, 57)
        Me.btn_beihilfe_SL_Antrag_Pflege.TabIndex = 72
        Me.btn_beihilfe_SL_Antrag_Pflege.Text = "Beihilfeantrag Pflege"
        Me.btn_beihilfe_SL_Antrag_Pflege.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_beihilfe_SL_Antrag_Pflege.UseVisualStyleBackColor = False
        '
        'chk_beihilfe_SL_Pflege
        '
        Me.chk_beihilfe_SL_Pflege.AutoSize = True
        Me.chk_beihilfe_SL_Pflege.Location = New System.Drawing.Point(17, 24)
        Me.chk_beihilfe_SL_Pflege.Name = "chk_beihilfe_SL_Pflege"
        Me.chk_beihilfe_SL_Pflege.Size = New System.Drawing.Size(278, 23)
        Me.chk_beihilfe_SL_Pflege.TabIndex = 73
        Me.chk_beihilfe_SL_Pflege.Text = "Einreichung für Pflegeleistungen"
        Me.chk_beihilfe_SL_Pflege.UseVisualStyleBackColor = True
        '
        'grp_Beihilfe_SL_normal
        '
        Me.grp_Beihilfe_SL_normal.Controls.Add(Me.btn_SL_Antrag_lang)
        Me.grp_Beihilfe_SL_normal.Controls.Add(Me.btn_SL_Antrag_kurz)
        Me.grp_Beihilfe_SL_normal.Location = New System.Drawing.Point(6, 52)
        Me.grp_Beihilfe_SL_normal.Name = "grp_Beihilfe_SL_normal"
        Me.grp_Beihilfe_SL_normal.Size = New System.Drawing.Size(303, 157)
        Me.grp_Beihilfe_SL_normal.TabIndex = 72
        Me.grp_Beihilfe_SL_normal.TabStop = False
        '
        'btn_SL_Antrag_lang
        '
        Me.btn_SL_Antrag_lang.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_SL_Antrag_lang.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_SL_Antrag_lang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_SL_Antrag_lang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SL_Antrag_lang.Image = CType(resources.GetObject("btn_SL_Antrag_lang.Image"), System.Drawing.Image)
        Me.btn_SL_Antrag_lang.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SL_Antrag_lang.Location = New System.Drawing.Point(16, 84)
        Me.btn_SL_Antrag_lang.Name = "btn_SL_Antrag_lang"
        Me.btn_SL_Antrag_lang.Size = New System.Drawing.Size(213, 57)
        Me.btn_SL_Antrag_lang.TabIndex = 73
        Me.btn_SL_Antrag_lang.Text = "Beihilfeantrag lang"
        Me.btn_SL_Antrag_lang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_SL_Antrag_lang.UseVisualStyleBackColor = False
        '
        'btn_SL_Antrag_kurz
        '
        Me.btn_SL_Antrag_kurz.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_SL_Antrag_kurz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_SL_Antrag_kurz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_SL_Antrag_kurz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SL_Antrag_kurz.Image = CType(resources.GetObject("btn_SL_Antrag_kurz.Image"), System.Drawing.Image)
        Me.btn_SL_Antrag_kurz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SL_Antrag_kurz.Location = New System.Drawing.Point(15, 19)
        Me.btn_SL_Antrag_kurz.Name = "btn_SL_Antrag_kurz"
        Me.btn_SL_Antrag_kurz.Size = New System.Drawing.Size(213, 57)
        Me.btn_SL_Antrag_kurz.TabIndex = 72
        Me.btn_SL_Antrag_kurz.Text = "Beihilfeantrag kurz"
        Me.btn_SL_Antrag_kurz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_SL_Antrag_kurz.UseVisualStyleBackColor = False
        '
        'btn_SL_Anträge_Internet
        '
        Me.btn_SL_Anträge_Internet.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_SL_Anträge_Internet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_SL_Anträge_Internet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_SL_Anträge_Internet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SL_Anträge_Internet.Image = My.Resources.Resources.Fernwartung48x48
        Me.btn_SL_Anträge_Internet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SL_Anträge_Internet.Location = New System.Drawing.Point(17, 338)
        Me.btn_SL_Anträge_Internet.Name = "btn_SL_Anträge_Internet"
        Me.btn_SL_Anträge_Internet.Size = New System.Drawing.Size(213, 49)
        Me.btn_SL_Anträge_Internet.TabIndex = 70
        Me.btn_SL_Anträge_Internet.Text = "weitere Anträge im Internet"
        Me.btn_SL_Anträge_Internet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_SL_Anträge_Internet.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_BP
        '
        Me.grp_Beihilfe_BP.Controls.Add(Me.btn_BP_Antrag_lang)
        Me.grp_Beihilfe_BP.Controls.Add(Me.btn_BP_Antrag_kurz)
        Me.grp_Beihilfe_BP.Location = New System.Drawing.Point(832, 232)
        Me.grp_Beihilfe_BP.Name = "grp_Beihilfe_BP"
        Me.grp_Beihilfe_BP.Size = New System.Drawing.Size(157, 41)
        Me.grp_Beihilfe_BP.TabIndex = 122
        Me.grp_Beihilfe_BP.TabStop = False
        Me.grp_Beihilfe_BP.Text = "Bundespolizei"
        '
        'btn_BP_Antrag_lang
        '
        Me.btn_BP_Antrag_lang.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BP_Antrag_lang.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BP_Antrag_lang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BP_Antrag_lang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BP_Antrag_lang.Image = CType(resources.GetObject("btn_BP_Antrag_lang.Image"), System.Drawing.Image)
        Me.btn_BP_Antrag_lang.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BP_Antrag_lang.Location = New System.Drawing.Point(13, 102)
        Me.btn_BP_Antrag_lang.Name = "btn_BP_Antrag_lang"
        Me.btn_BP_Antrag_lang.Size = New System.Drawing.Size(213, 57)
        Me.btn_BP_Antrag_lang.TabIndex = 71
        Me.btn_BP_Antrag_lang.Text = "großer Antrag  .pdf" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ausfüllbar"
        Me.btn_BP_Antrag_lang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BP_Antrag_lang.UseVisualStyleBackColor = False
        '
        'btn_BP_Antrag_kurz
        '
        Me.btn_BP_Antrag_kurz.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BP_Antrag_kurz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BP_Antrag_kurz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BP_Antrag_kurz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BP_Antrag_kurz.Image = CType(resources.GetObject("btn_BP_Antrag_kurz.Image"), System.Drawing.Image)
        Me.btn_BP_Antrag_kurz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BP_Antrag_kurz.Location = New System.Drawing.Point(13, 26)
        Me.btn_BP_Antrag_kurz.Name = "btn_BP_Antrag_kurz"
        Me.btn_BP_Antrag_kurz.Size = New System.Drawing.Size(213, 57)
        Me.btn_BP_Antrag_kurz.TabIndex = 1
        Me.btn_BP_Antrag_kurz.Text = "Kurzantrag  .pdf" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ausfüllbar"
        Me.btn_BP_Antrag_kurz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BP_Antrag_kurz.UseVisualStyleBackColor = False
        '
        'grp_beihilfe_DRV_Bund
        '
        Me.grp_beihilfe_DRV_Bund.Controls.Add(Me.btn_DRV_Bund_Antrag)
        Me.grp_beihilfe_DRV_Bund.Location = New System.Drawing.Point(509, 262)
        Me.grp_beihilfe_DRV_Bund.Name = "grp_beihilfe_DRV_Bund"
        Me.grp_beihilfe_DRV_Bund.Size = New System.Drawing.Size(257, 31)
        Me.grp_beihilfe_DRV_Bund.TabIndex = 121
        Me.grp_beihilfe_DRV_Bund.TabStop = False
        Me.grp_beihilfe_DRV_Bund.Text = "Deutsche Rentenversicherung Bund"
        '
        'btn_DRV_Bund_Antrag
        '
        Me.btn_DRV_Bund_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_DRV_Bund_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_DRV_Bund_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_DRV_Bund_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_DRV_Bund_Antrag.Image = My.Resources.Resources.pdf_ausfüllen
        Me.btn_DRV_Bund_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_DRV_Bund_Antrag.Location = New System.Drawing.Point(11, 26)
        Me.btn_DRV_Bund_Antrag.Name = "btn_DRV_Bund_Antrag"
        Me.btn_DRV_Bund_Antrag.Size = New System.Drawing.Size(213, 48)
        Me.btn_DRV_Bund_Antrag.TabIndex = 7
        Me.btn_DRV_Bund_Antrag.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Kurzantrag .pdf)"
        Me.btn_DRV_Bund_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_DRV_Bund_Antrag.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_TH
        '
        Me.grp_Beihilfe_TH.Controls.Add(Me.rdb_Beihilfe_TH_Vollmacht_liegtbei)
        Me.grp_Beihilfe_TH.Controls.Add(Me.Label63)
        Me.grp_Beihilfe_TH.Controls.Add(Me.rdb_Beihilfe_TH_Vollmacht_liegtvor)
        Me.grp_Beihilfe_TH.Controls.Add(Me.btn_Antrag_TH_Pflege)
        Me.grp_Beihilfe_TH.Controls.Add(Me.btn_Antrag_TH_lang)
        Me.grp_Beihilfe_TH.Controls.Add(Me.btn_Antrag_TH_Abschlag)
        Me.grp_Beihilfe_TH.Controls.Add(Me.btn_TH_Formulare)
        Me.grp_Beihilfe_TH.Controls.Add(Me.btn_Antrag_TH_kurz)
        Me.grp_Beihilfe_TH.Location = New System.Drawing.Point(92, 667)
        Me.grp_Beihilfe_TH.Name = "grp_Beihilfe_TH"
        Me.grp_Beihilfe_TH.Size = New System.Drawing.Size(118, 33)
        Me.grp_Beihilfe_TH.TabIndex = 120
        Me.grp_Beihilfe_TH.TabStop = False
        Me.grp_Beihilfe_TH.Text = "Thüringen"
        '
        'rdb_Beihilfe_TH_Vollmacht_liegtbei
        '
        Me.rdb_Beihilfe_TH_Vollmacht_liegtbei.AutoSize = True
        Me.rdb_Beihilfe_TH_Vollmacht_liegtbei.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfe_TH_Vollmacht_liegtbei.Location = New System.Drawing.Point(215, 68)
        Me.rdb_Beihilfe_TH_Vollmacht_liegtbei.Name = "rdb_Beihilfe_TH_Vollmacht_liegtbei"
        Me.rdb_Beihilfe_TH_Vollmacht_liegtbei.Size = New System.Drawing.Size(78, 20)
        Me.rdb_Beihilfe_TH_Vollmacht_liegtbei.TabIndex = 84
        Me.rdb_Beihilfe_TH_Vollmacht_liegtbei.TabStop = True
        Me.rdb_Beihilfe_TH_Vollmacht_liegtbei.Text = "liegt bei"
        Me.rdb_Beihilfe_TH_Vollmacht_liegtbei.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(212, 30)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(71, 16)
        Me.Label63.TabIndex = 83
        Me.Label63.Text = "Vollmacht"
        '
        'rdb_Beihilfe_TH_Vollmacht_liegtvor
        '
        Me.rdb_Beihilfe_TH_Vollmacht_liegtvor.AutoSize = True
        Me.rdb_Beihilfe_TH_Vollmacht_liegtvor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Beihilfe_TH_Vollmacht_liegtvor.Location = New System.Drawing.Point(215, 48)
        Me.rdb_Beihilfe_TH_Vollmacht_liegtvor.Name = "rdb_Beihilfe_TH_Vollmacht_liegtvor"
        Me.rdb_Beihilfe_TH_Vollmacht_liegtvor.Size = New System.Drawing.Size(78, 20)
        Me.rdb_Beihilfe_TH_Vollmacht_liegtvor.TabIndex = 73
        Me.rdb_Beihilfe_TH_Vollmacht_liegtvor.TabStop = True
        Me.rdb_Beihilfe_TH_Vollmacht_liegtvor.Text = "liegt vor"
        Me.rdb_Beihilfe_TH_Vollmacht_liegtvor.UseVisualStyleBackColor = True
        '
        'btn_Antrag_TH_Pflege
        '
        Me.btn_Antrag_TH_Pflege.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Antrag_TH_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Antrag_TH_Pflege.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Antrag_TH_Pflege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Antrag_TH_Pflege.Image = My.Resources.Resources.Liste
        Me.btn_Antrag_TH_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Antrag_TH_Pflege.Location = New System.Drawing.Point(12, 166)
        Me.btn_Antrag_TH_Pflege.Name = "btn_Antrag_TH_Pflege"
        Me.btn_Antrag_TH_Pflege.Size = New System.Drawing.Size(197, 57)
        Me.btn_Antrag_TH_Pflege.TabIndex = 72
        Me.btn_Antrag_TH_Pflege.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pflege"
        Me.btn_Antrag_TH_Pflege.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Antrag_TH_Pflege.UseVisualStyleBackColor = False
        '
        'btn_Antrag_TH_lang
        '
        Me.btn_Antrag_TH_lang.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Antrag_TH_lang.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Antrag_TH_lang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Antrag_TH_lang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Antrag_TH_lang.Image = CType(resources.GetObject("btn_Antrag_TH_lang.Image"), System.Drawing.Image)
        Me.btn_Antrag_TH_lang.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Antrag_TH_lang.Location = New System.Drawing.Point(12, 99)
        Me.btn_Antrag_TH_lang.Name = "btn_Antrag_TH_lang"
        Me.btn_Antrag_TH_lang.Size = New System.Drawing.Size(197, 57)
        Me.btn_Antrag_TH_lang.TabIndex = 71
        Me.btn_Antrag_TH_lang.Text = "Beihilfeantrag lang"
        Me.btn_Antrag_TH_lang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Antrag_TH_lang.UseVisualStyleBackColor = False
        '
        'btn_Antrag_TH_Abschlag
        '
        Me.btn_Antrag_TH_Abschlag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Antrag_TH_Abschlag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Antrag_TH_Abschlag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Antrag_TH_Abschlag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Antrag_TH_Abschlag.Image = My.Resources.Resources.Liste
        Me.btn_Antrag_TH_Abschlag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Antrag_TH_Abschlag.Location = New System.Drawing.Point(12, 232)
        Me.btn_Antrag_TH_Abschlag.Name = "btn_Antrag_TH_Abschlag"
        Me.btn_Antrag_TH_Abschlag.Size = New System.Drawing.Size(197, 57)
        Me.btn_Antrag_TH_Abschlag.TabIndex = 6
        Me.btn_Antrag_TH_Abschlag.Text = "Abschlag"
        Me.btn_Antrag_TH_Abschlag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Antrag_TH_Abschlag.UseCompatibleTextRendering = True
        Me.btn_Antrag_TH_Abschlag.UseVisualStyleBackColor = False
        '
        'btn_TH_Formulare
        '
        Me.btn_TH_Formulare.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_TH_Formulare.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_TH_Formulare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_TH_Formulare.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_TH_Formulare.Image = My.Resources.Resources.Liste
        Me.btn_TH_Formulare.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_TH_Formulare.Location = New System.Drawing.Point(12, 298)
        Me.btn_TH_Formulare.Name = "btn_TH_Formulare"
        Me.btn_TH_Formulare.Size = New System.Drawing.Size(197, 57)
        Me.btn_TH_Formulare.TabIndex = 5
        Me.btn_TH_Formulare.Text = "weitere Formulare"
        Me.btn_TH_Formulare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_TH_Formulare.UseVisualStyleBackColor = False
        '
        'btn_Antrag_TH_kurz
        '
        Me.btn_Antrag_TH_kurz.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Antrag_TH_kurz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Antrag_TH_kurz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Antrag_TH_kurz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Antrag_TH_kurz.Image = CType(resources.GetObject("btn_Antrag_TH_kurz.Image"), System.Drawing.Image)
        Me.btn_Antrag_TH_kurz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Antrag_TH_kurz.Location = New System.Drawing.Point(12, 31)
        Me.btn_Antrag_TH_kurz.Name = "btn_Antrag_TH_kurz"
        Me.btn_Antrag_TH_kurz.Size = New System.Drawing.Size(197, 57)
        Me.btn_Antrag_TH_kurz.TabIndex = 1
        Me.btn_Antrag_TH_kurz.Text = "Beihilfeantrag kurz"
        Me.btn_Antrag_TH_kurz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Antrag_TH_kurz.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_KVK
        '
        Me.grp_Beihilfe_KVK.Controls.Add(Me.Label37)
        Me.grp_Beihilfe_KVK.Controls.Add(Me.Label17)
        Me.grp_Beihilfe_KVK.Controls.Add(Me.btn_KVK_Vollmacht)
        Me.grp_Beihilfe_KVK.Controls.Add(Me.btn_KVK_Abschlag)
        Me.grp_Beihilfe_KVK.Controls.Add(Me.btn_KVK_lang)
        Me.grp_Beihilfe_KVK.Location = New System.Drawing.Point(87, 542)
        Me.grp_Beihilfe_KVK.Name = "grp_Beihilfe_KVK"
        Me.grp_Beihilfe_KVK.Size = New System.Drawing.Size(223, 25)
        Me.grp_Beihilfe_KVK.TabIndex = 119
        Me.grp_Beihilfe_KVK.TabStop = False
        Me.grp_Beihilfe_KVK.Text = "KVK Kurhessen Waldeck"
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(6, 49)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(213, 76)
        Me.Label37.TabIndex = 70
        Me.Label37.Text = "Der neue Kurzantrag wird von der KVK personalisiert mit der letzten Bewilligung z" &
    "ugesandt."
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 327)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(213, 113)
        Me.Label17.TabIndex = 69
        Me.Label17.Text = "Hinweis:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zusammenstellung der Summen drucken," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "damit die Posi" &
    "tionen als" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """eingereicht""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "gesetzt werden können!"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_KVK_Vollmacht
        '
        Me.btn_KVK_Vollmacht.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_KVK_Vollmacht.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_KVK_Vollmacht.Image = My.Resources.Resources.Liste
        Me.btn_KVK_Vollmacht.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_KVK_Vollmacht.Location = New System.Drawing.Point(5, 201)
        Me.btn_KVK_Vollmacht.Name = "btn_KVK_Vollmacht"
        Me.btn_KVK_Vollmacht.Size = New System.Drawing.Size(213, 57)
        Me.btn_KVK_Vollmacht.TabIndex = 5
        Me.btn_KVK_Vollmacht.Text = "Vollmacht"
        Me.btn_KVK_Vollmacht.UseVisualStyleBackColor = False
        '
        'btn_KVK_Abschlag
        '
        Me.btn_KVK_Abschlag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_KVK_Abschlag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_KVK_Abschlag.Image = My.Resources.Resources.Liste
        Me.btn_KVK_Abschlag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_KVK_Abschlag.Location = New System.Drawing.Point(6, 265)
        Me.btn_KVK_Abschlag.Name = "btn_KVK_Abschlag"
        Me.btn_KVK_Abschlag.Size = New System.Drawing.Size(213, 57)
        Me.btn_KVK_Abschlag.TabIndex = 4
        Me.btn_KVK_Abschlag.Text = "Abschlagsantrag"
        Me.btn_KVK_Abschlag.UseVisualStyleBackColor = False
        '
        'btn_KVK_lang
        '
        Me.btn_KVK_lang.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_KVK_lang.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_KVK_lang.Image = CType(resources.GetObject("btn_KVK_lang.Image"), System.Drawing.Image)
        Me.btn_KVK_lang.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_KVK_lang.Location = New System.Drawing.Point(6, 136)
        Me.btn_KVK_lang.Name = "btn_KVK_lang"
        Me.btn_KVK_lang.Size = New System.Drawing.Size(213, 57)
        Me.btn_KVK_lang.TabIndex = 1
        Me.btn_KVK_lang.Text = "großer Antrag"
        Me.btn_KVK_lang.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_Brandenburg
        '
        Me.grp_Beihilfe_Brandenburg.Controls.Add(Me.btn_Brandenburg_Pflege)
        Me.grp_Beihilfe_Brandenburg.Controls.Add(Me.btn_Brandenburg_Antrag_lang)
        Me.grp_Beihilfe_Brandenburg.Controls.Add(Me.btn_Brandenburg_Unfall)
        Me.grp_Beihilfe_Brandenburg.Controls.Add(Me.btn_Brandenburg_weitere_Formulare)
        Me.grp_Beihilfe_Brandenburg.Controls.Add(Me.btn_Brandenburg_Antrag_kurz)
        Me.grp_Beihilfe_Brandenburg.Location = New System.Drawing.Point(827, 291)
        Me.grp_Beihilfe_Brandenburg.Name = "grp_Beihilfe_Brandenburg"
        Me.grp_Beihilfe_Brandenburg.Size = New System.Drawing.Size(153, 47)
        Me.grp_Beihilfe_Brandenburg.TabIndex = 118
        Me.grp_Beihilfe_Brandenburg.TabStop = False
        Me.grp_Beihilfe_Brandenburg.Text = "Brandenburg"
        '
        'btn_Brandenburg_Pflege
        '
        Me.btn_Brandenburg_Pflege.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Brandenburg_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Brandenburg_Pflege.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Brandenburg_Pflege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Brandenburg_Pflege.Image = My.Resources.Resources.Liste
        Me.btn_Brandenburg_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Brandenburg_Pflege.Location = New System.Drawing.Point(9, 240)
        Me.btn_Brandenburg_Pflege.Name = "btn_Brandenburg_Pflege"
        Me.btn_Brandenburg_Pflege.Size = New System.Drawing.Size(213, 57)
        Me.btn_Brandenburg_Pflege.TabIndex = 72
        Me.btn_Brandenburg_Pflege.Text = "Pflege"
        Me.btn_Brandenburg_Pflege.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Brandenburg_Pflege.UseVisualStyleBackColor = False
        '
        'btn_Brandenburg_Antrag_lang
        '
        Me.btn_Brandenburg_Antrag_lang.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Brandenburg_Antrag_lang.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Brandenburg_Antrag_lang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Brandenburg_Antrag_lang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Brandenburg_Antrag_lang.Image = CType(resources.GetObject("btn_Brandenburg_Antrag_lang.Image"), System.Drawing.Image)
        Me.btn_Brandenburg_Antrag_lang.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Brandenburg_Antrag_lang.Location = New System.Drawing.Point(9, 99)
        Me.btn_Brandenburg_Antrag_lang.Name = "btn_Brandenburg_Antrag_lang"
        Me.btn_Brandenburg_Antrag_lang.Size = New System.Drawing.Size(213, 57)
        Me.btn_Brandenburg_Antrag_lang.TabIndex = 71
        Me.btn_Brandenburg_Antrag_lang.Text = "Beihilfeantrag lang"
        Me.btn_Brandenburg_Antrag_lang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Brandenburg_Antrag_lang.UseVisualStyleBackColor = False
        '
        'btn_Brandenburg_Unfall
        '
        Me.btn_Brandenburg_Unfall.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Brandenburg_Unfall.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Brandenburg_Unfall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Brandenburg_Unfall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Brandenburg_Unfall.Image = My.Resources.Resources.Liste
        Me.btn_Brandenburg_Unfall.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Brandenburg_Unfall.Location = New System.Drawing.Point(9, 167)
        Me.btn_Brandenburg_Unfall.Name = "btn_Brandenburg_Unfall"
        Me.btn_Brandenburg_Unfall.Size = New System.Drawing.Size(213, 57)
        Me.btn_Brandenburg_Unfall.TabIndex = 6
        Me.btn_Brandenburg_Unfall.Text = "Unfall"
        Me.btn_Brandenburg_Unfall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Brandenburg_Unfall.UseVisualStyleBackColor = False
        '
        'btn_Brandenburg_weitere_Formulare
        '
        Me.btn_Brandenburg_weitere_Formulare.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Brandenburg_weitere_Formulare.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Brandenburg_weitere_Formulare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Brandenburg_weitere_Formulare.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Brandenburg_weitere_Formulare.Image = My.Resources.Resources.Liste
        Me.btn_Brandenburg_weitere_Formulare.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Brandenburg_weitere_Formulare.Location = New System.Drawing.Point(9, 317)
        Me.btn_Brandenburg_weitere_Formulare.Name = "btn_Brandenburg_weitere_Formulare"
        Me.btn_Brandenburg_weitere_Formulare.Size = New System.Drawing.Size(213, 57)
        Me.btn_Brandenburg_weitere_Formulare.TabIndex = 5
        Me.btn_Brandenburg_weitere_Formulare.Text = "weitere Formulare"
        Me.btn_Brandenburg_weitere_Formulare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Brandenburg_weitere_Formulare.UseVisualStyleBackColor = False
        '
        'btn_Brandenburg_Antrag_kurz
        '
        Me.btn_Brandenburg_Antrag_kurz.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Brandenburg_Antrag_kurz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Brandenburg_Antrag_kurz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Brandenburg_Antrag_kurz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Brandenburg_Antrag_kurz.Image = CType(resources.GetObject("btn_Brandenburg_Antrag_kurz.Image"), System.Drawing.Image)
        Me.btn_Brandenburg_Antrag_kurz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Brandenburg_Antrag_kurz.Location = New System.Drawing.Point(9, 33)
        Me.btn_Brandenburg_Antrag_kurz.Name = "btn_Brandenburg_Antrag_kurz"
        Me.btn_Brandenburg_Antrag_kurz.Size = New System.Drawing.Size(213, 57)
        Me.btn_Brandenburg_Antrag_kurz.TabIndex = 1
        Me.btn_Brandenburg_Antrag_kurz.Text = "Beihilfeantrag kurz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "drucken"
        Me.btn_Brandenburg_Antrag_kurz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Brandenburg_Antrag_kurz.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_PbeaK
        '
        Me.grp_Beihilfe_PbeaK.BackColor = System.Drawing.Color.Bisque
        Me.grp_Beihilfe_PbeaK.Controls.Add(Me.btn_PBeak_Erstantrag)
        Me.grp_Beihilfe_PbeaK.Controls.Add(Me.LinkLabel_PBeak)
        Me.grp_Beihilfe_PbeaK.Controls.Add(Me.btn_PBeak_Antrag)
        Me.grp_Beihilfe_PbeaK.Controls.Add(Me.lbl_PBeak_info)
        Me.grp_Beihilfe_PbeaK.Controls.Add(Me.ShapeContainer4)
        Me.grp_Beihilfe_PbeaK.Location = New System.Drawing.Point(810, 357)
        Me.grp_Beihilfe_PbeaK.Name = "grp_Beihilfe_PbeaK"
        Me.grp_Beihilfe_PbeaK.Size = New System.Drawing.Size(297, 32)
        Me.grp_Beihilfe_PbeaK.TabIndex = 114
        Me.grp_Beihilfe_PbeaK.TabStop = False
        Me.grp_Beihilfe_PbeaK.Text = "Einreichung PBeaK"
        Me.grp_Beihilfe_PbeaK.Visible = False
        '
        'btn_PBeak_Erstantrag
        '
        Me.btn_PBeak_Erstantrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_PBeak_Erstantrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_PBeak_Erstantrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_PBeak_Erstantrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PBeak_Erstantrag.Image = CType(resources.GetObject("btn_PBeak_Erstantrag.Image"), System.Drawing.Image)
        Me.btn_PBeak_Erstantrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_PBeak_Erstantrag.Location = New System.Drawing.Point(11, 155)
        Me.btn_PBeak_Erstantrag.Name = "btn_PBeak_Erstantrag"
        Me.btn_PBeak_Erstantrag.Size = New System.Drawing.Size(237, 86)
        Me.btn_PBeak_Erstantrag.TabIndex = 149
        Me.btn_PBeak_Erstantrag.Text = "Erstantrag / Änderungen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beihilfe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ".pdf Antra" &
    "g ausfüllbar"
        Me.btn_PBeak_Erstantrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_PBeak_Erstantrag.UseVisualStyleBackColor = False
        '
        'LinkLabel_PBeak
        '
        Me.LinkLabel_PBeak.AutoSize = True
        Me.LinkLabel_PBeak.Location = New System.Drawing.Point(18, 305)
        Me.LinkLabel_PBeak.Name = "LinkLabel_PBeak"
        Me.LinkLabel_PBeak.Size = New System.Drawing.Size(224, 19)
        Me.LinkLabel_PBeak.TabIndex = 148
        Me.LinkLabel_PBeak.TabStop = True
        Me.LinkLabel_PBeak.Text = "weiter PBeak .pdf Formulare"
        '
        'btn_PBeak_Antrag
        '
        Me.btn_PBeak_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_PBeak_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_PBeak_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_PBeak_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PBeak_Antrag.Image = CType(resources.GetObject("btn_PBeak_Antrag.Image"), System.Drawing.Image)
        Me.btn_PBeak_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_PBeak_Antrag.Location = New System.Drawing.Point(11, 67)
        Me.btn_PBeak_Antrag.Name = "btn_PBeak_Antrag"
        Me.btn_PBeak_Antrag.Size = New System.Drawing.Size(237, 61)
        Me.btn_PBeak_Antrag.TabIndex = 147
        Me.btn_PBeak_Antrag.Text = "Antrag Beihilfe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ".pdf Antrag ausfüllbar"
        Me.btn_PBeak_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_PBeak_Antrag.UseVisualStyleBackColor = False
        '
        'lbl_PBeak_info
        '
        Me.lbl_PBeak_info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_PBeak_info.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PBeak_info.Image = CType(resources.GetObject("lbl_PBeak_info.Image"), System.Drawing.Image)
        Me.lbl_PBeak_info.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_PBeak_info.Location = New System.Drawing.Point(11, 25)
        Me.lbl_PBeak_info.Name = "lbl_PBeak_info"
        Me.lbl_PBeak_info.Size = New System.Drawing.Size(147, 34)
        Me.lbl_PBeak_info.TabIndex = 146
        Me.lbl_PBeak_info.Text = "Hinweis für PBeaK"
        Me.lbl_PBeak_info.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(3, 22)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer4.Size = New System.Drawing.Size(291, 7)
        Me.ShapeContainer4.TabIndex = 86
        Me.ShapeContainer4.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.BorderWidth = 2
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 1
        Me.LineShape2.X2 = 337
        Me.LineShape2.Y1 = 149
        Me.LineShape2.Y2 = 149
        '
        'grp_Beihilfe_BadenWü
        '
        Me.grp_Beihilfe_BadenWü.Controls.Add(Me.Label61)
        Me.grp_Beihilfe_BadenWü.Controls.Add(Me.btn_Antrag_KV_BW)
        Me.grp_Beihilfe_BadenWü.Location = New System.Drawing.Point(310, 127)
        Me.grp_Beihilfe_BadenWü.Name = "grp_Beihilfe_BadenWü"
        Me.grp_Beihilfe_BadenWü.Size = New System.Drawing.Size(217, 26)
        Me.grp_Beihilfe_BadenWü.TabIndex = 117
        Me.grp_Beihilfe_BadenWü.TabStop = False
        Me.grp_Beihilfe_BadenWü.Text = "KV Baden-Württemberg"
        '
        'Label61
        '
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(19, 29)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(265, 157)
        Me.Label61.TabIndex = 70
        Me.Label61.Text = "Zusammenstellung der Summen auf Seite 4 nicht ausfüllen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Eventuell" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Geburtsfall""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Tagegeld""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Häusliche Pflege""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Todesfall""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "bei Bedarf bitte händisch ausfüllen."
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Antrag_KV_BW
        '
        Me.btn_Antrag_KV_BW.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Antrag_KV_BW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Antrag_KV_BW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Antrag_KV_BW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Antrag_KV_BW.Image = CType(resources.GetObject("btn_Antrag_KV_BW.Image"), System.Drawing.Image)
        Me.btn_Antrag_KV_BW.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Antrag_KV_BW.Location = New System.Drawing.Point(52, 214)
        Me.btn_Antrag_KV_BW.Name = "btn_Antrag_KV_BW"
        Me.btn_Antrag_KV_BW.Size = New System.Drawing.Size(203, 57)
        Me.btn_Antrag_KV_BW.TabIndex = 1
        Me.btn_Antrag_KV_BW.Text = ".pdf Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zum Ausfüllen"
        Me.btn_Antrag_KV_BW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Antrag_KV_BW.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_Zoll
        '
        Me.grp_Beihilfe_Zoll.Controls.Add(Me.LinkLabel_Zoll)
        Me.grp_Beihilfe_Zoll.Controls.Add(Me.btn_Zoll_Antrag)
        Me.grp_Beihilfe_Zoll.Location = New System.Drawing.Point(314, 631)
        Me.grp_Beihilfe_Zoll.Name = "grp_Beihilfe_Zoll"
        Me.grp_Beihilfe_Zoll.Size = New System.Drawing.Size(169, 31)
        Me.grp_Beihilfe_Zoll.TabIndex = 116
        Me.grp_Beihilfe_Zoll.TabStop = False
        Me.grp_Beihilfe_Zoll.Text = "Zoll  (.ffwp)"
        '
        'LinkLabel_Zoll
        '
        Me.LinkLabel_Zoll.AutoSize = True
        Me.LinkLabel_Zoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_Zoll.Location = New System.Drawing.Point(13, 26)
        Me.LinkLabel_Zoll.Name = "LinkLabel_Zoll"
        Me.LinkLabel_Zoll.Size = New System.Drawing.Size(169, 16)
        Me.LinkLabel_Zoll.TabIndex = 70
        Me.LinkLabel_Zoll.TabStop = True
        Me.LinkLabel_Zoll.Text = "zur Website BVA/BADV"
        '
        'btn_Zoll_Antrag
        '
        Me.btn_Zoll_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Zoll_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Zoll_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Zoll_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Zoll_Antrag.Image = CType(resources.GetObject("btn_Zoll_Antrag.Image"), System.Drawing.Image)
        Me.btn_Zoll_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Zoll_Antrag.Location = New System.Drawing.Point(6, 49)
        Me.btn_Zoll_Antrag.Name = "btn_Zoll_Antrag"
        Me.btn_Zoll_Antrag.Size = New System.Drawing.Size(213, 57)
        Me.btn_Zoll_Antrag.TabIndex = 1
        Me.btn_Zoll_Antrag.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beihilfeantrag"
        Me.btn_Zoll_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Zoll_Antrag.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_SH
        '
        Me.grp_Beihilfe_SH.Controls.Add(Me.LinkLabel24)
        Me.grp_Beihilfe_SH.Controls.Add(Me.btn_SH_Beihilfeantrag_Beiblatt)
        Me.grp_Beihilfe_SH.Controls.Add(Me.btn_SH_Kurzantrag)
        Me.grp_Beihilfe_SH.Controls.Add(Me.btn_SH_Beihilfeantrag_lang)
        Me.grp_Beihilfe_SH.Location = New System.Drawing.Point(555, 770)
        Me.grp_Beihilfe_SH.Name = "grp_Beihilfe_SH"
        Me.grp_Beihilfe_SH.Size = New System.Drawing.Size(162, 27)
        Me.grp_Beihilfe_SH.TabIndex = 115
        Me.grp_Beihilfe_SH.TabStop = False
        Me.grp_Beihilfe_SH.Text = "Anträge  SH (.pdf)"
        '
        'LinkLabel24
        '
        Me.LinkLabel24.AutoSize = True
        Me.LinkLabel24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel24.Location = New System.Drawing.Point(12, 223)
        Me.LinkLabel24.Name = "LinkLabel24"
        Me.LinkLabel24.Size = New System.Drawing.Size(180, 16)
        Me.LinkLabel24.TabIndex = 74
        Me.LinkLabel24.TabStop = True
        Me.LinkLabel24.Text = "Link:  Schleswig-Holstein"
        '
        'btn_SH_Beihilfeantrag_Beiblatt
        '
        Me.btn_SH_Beihilfeantrag_Beiblatt.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_SH_Beihilfeantrag_Beiblatt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_SH_Beihilfeantrag_Beiblatt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_SH_Beihilfeantrag_Beiblatt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SH_Beihilfeantrag_Beiblatt.Image = CType(resources.GetObject("btn_SH_Beihilfeantrag_Beiblatt.Image"), System.Drawing.Image)
        Me.btn_SH_Beihilfeantrag_Beiblatt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SH_Beihilfeantrag_Beiblatt.Location = New System.Drawing.Point(6, 153)
        Me.btn_SH_Beihilfeantrag_Beiblatt.Name = "btn_SH_Beihilfeantrag_Beiblatt"
        Me.btn_SH_Beihilfeantrag_Beiblatt.Size = New System.Drawing.Size(262, 48)
        Me.btn_SH_Beihilfeantrag_Beiblatt.TabIndex = 73
        Me.btn_SH_Beihilfeantrag_Beiblatt.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beiblatt pers. Daten"
        Me.btn_SH_Beihilfeantrag_Beiblatt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_SH_Beihilfeantrag_Beiblatt.UseVisualStyleBackColor = False
        '
        'btn_SH_Kurzantrag
        '
        Me.btn_SH_Kurzantrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_SH_Kurzantrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_SH_Kurzantrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_SH_Kurzantrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SH_Kurzantrag.Image = CType(resources.GetObject("btn_SH_Kurzantrag.Image"), System.Drawing.Image)
        Me.btn_SH_Kurzantrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SH_Kurzantrag.Location = New System.Drawing.Point(6, 36)
        Me.btn_SH_Kurzantrag.Name = "btn_SH_Kurzantrag"
        Me.btn_SH_Kurzantrag.Size = New System.Drawing.Size(262, 51)
        Me.btn_SH_Kurzantrag.TabIndex = 2
        Me.btn_SH_Kurzantrag.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "allgemeine Leistungen"
        Me.btn_SH_Kurzantrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_SH_Kurzantrag.UseVisualStyleBackColor = False
        '
        'btn_SH_Beihilfeantrag_lang
        '
        Me.btn_SH_Beihilfeantrag_lang.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_SH_Beihilfeantrag_lang.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_SH_Beihilfeantrag_lang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_SH_Beihilfeantrag_lang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SH_Beihilfeantrag_lang.Image = CType(resources.GetObject("btn_SH_Beihilfeantrag_lang.Image"), System.Drawing.Image)
        Me.btn_SH_Beihilfeantrag_lang.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SH_Beihilfeantrag_lang.Location = New System.Drawing.Point(6, 96)
        Me.btn_SH_Beihilfeantrag_lang.Name = "btn_SH_Beihilfeantrag_lang"
        Me.btn_SH_Beihilfeantrag_lang.Size = New System.Drawing.Size(262, 48)
        Me.btn_SH_Beihilfeantrag_lang.TabIndex = 1
        Me.btn_SH_Beihilfeantrag_lang.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pflege"
        Me.btn_SH_Beihilfeantrag_lang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_SH_Beihilfeantrag_lang.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_Bw
        '
        Me.grp_Beihilfe_Bw.Controls.Add(Me.btn_Bw_Antrag_Ehegatte)
        Me.grp_Beihilfe_Bw.Controls.Add(Me.LinkLabel3)
        Me.grp_Beihilfe_Bw.Controls.Add(Me.Label1)
        Me.grp_Beihilfe_Bw.Controls.Add(Me.LinkLabel2)
        Me.grp_Beihilfe_Bw.Controls.Add(Me.btn_Bw_Kurzantrag)
        Me.grp_Beihilfe_Bw.Location = New System.Drawing.Point(815, 421)
        Me.grp_Beihilfe_Bw.Name = "grp_Beihilfe_Bw"
        Me.grp_Beihilfe_Bw.Size = New System.Drawing.Size(314, 377)
        Me.grp_Beihilfe_Bw.TabIndex = 78
        Me.grp_Beihilfe_Bw.TabStop = False
        Me.grp_Beihilfe_Bw.Text = "aktive Soldaten + a.D.  (.ffwp)"
        '
        'btn_Bw_Antrag_Ehegatte
        '
        Me.btn_Bw_Antrag_Ehegatte.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Bw_Antrag_Ehegatte.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Bw_Antrag_Ehegatte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bw_Antrag_Ehegatte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bw_Antrag_Ehegatte.Image = CType(resources.GetObject("btn_Bw_Antrag_Ehegatte.Image"), System.Drawing.Image)
        Me.btn_Bw_Antrag_Ehegatte.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bw_Antrag_Ehegatte.Location = New System.Drawing.Point(6, 143)
        Me.btn_Bw_Antrag_Ehegatte.Name = "btn_Bw_Antrag_Ehegatte"
        Me.btn_Bw_Antrag_Ehegatte.Size = New System.Drawing.Size(291, 68)
        Me.btn_Bw_Antrag_Ehegatte.TabIndex = 154
        Me.btn_Bw_Antrag_Ehegatte.Text = "Anlage Ehegatte/in"
        Me.btn_Bw_Antrag_Ehegatte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bw_Antrag_Ehegatte.UseVisualStyleBackColor = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(107, 298)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(77, 16)
        Me.LinkLabel3.TabIndex = 153
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "BVA Bund"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Khaki
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 229)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(287, 58)
        Me.Label1.TabIndex = 152
        Me.Label1.Text = "Andere nicht so oft benötigte Vordrucke bearbeiten Sie bitte direkt über die Webs" &
    "ite"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(21, 34)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(255, 16)
        Me.LinkLabel2.TabIndex = 72
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Download aktueller FormsWebFiller"
        '
        'btn_Bw_Kurzantrag
        '
        Me.btn_Bw_Kurzantrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Bw_Kurzantrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Bw_Kurzantrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bw_Kurzantrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bw_Kurzantrag.Image = CType(resources.GetObject("btn_Bw_Kurzantrag.Image"), System.Drawing.Image)
        Me.btn_Bw_Kurzantrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bw_Kurzantrag.Location = New System.Drawing.Point(6, 64)
        Me.btn_Bw_Kurzantrag.Name = "btn_Bw_Kurzantrag"
        Me.btn_Bw_Kurzantrag.Size = New System.Drawing.Size(291, 68)
        Me.btn_Bw_Kurzantrag.TabIndex = 1
        Me.btn_Bw_Kurzantrag.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Krankheit und Geburt"
        Me.btn_Bw_Kurzantrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bw_Kurzantrag.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_Hessen
        '
        Me.grp_Beihilfe_Hessen.Controls.Add(Me.btn_Hessen_Internet)
        Me.grp_Beihilfe_Hessen.Controls.Add(Me.btn_Hessen_Abschlag)
        Me.grp_Beihilfe_Hessen.Controls.Add(Me.btn_Hessen_Pflege)
        Me.grp_Beihilfe_Hessen.Controls.Add(Me.btn_Hessen_Antrag_lang)
        Me.grp_Beihilfe_Hessen.Controls.Add(Me.btn_Hessen_Antrag_kurz)
        Me.grp_Beihilfe_Hessen.Location = New System.Drawing.Point(172, 355)
        Me.grp_Beihilfe_Hessen.Name = "grp_Beihilfe_Hessen"
        Me.grp_Beihilfe_Hessen.Size = New System.Drawing.Size(85, 33)
        Me.grp_Beihilfe_Hessen.TabIndex = 112
        Me.grp_Beihilfe_Hessen.TabStop = False
        Me.grp_Beihilfe_Hessen.Text = "Hessen"
        '
        'btn_Hessen_Internet
        '
        Me.btn_Hessen_Internet.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Hessen_Internet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Hessen_Internet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Hessen_Internet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hessen_Internet.Image = My.Resources.Resources.Fernwartung48x48
        Me.btn_Hessen_Internet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Hessen_Internet.Location = New System.Drawing.Point(6, 284)
        Me.btn_Hessen_Internet.Name = "btn_Hessen_Internet"
        Me.btn_Hessen_Internet.Size = New System.Drawing.Size(213, 49)
        Me.btn_Hessen_Internet.TabIndex = 6
        Me.btn_Hessen_Internet.Text = "weitere Anträge im Internet"
        Me.btn_Hessen_Internet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Hessen_Internet.UseVisualStyleBackColor = False
        '
        'btn_Hessen_Abschlag
        '
        Me.btn_Hessen_Abschlag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Hessen_Abschlag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Hessen_Abschlag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Hessen_Abschlag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hessen_Abschlag.Image = My.Resources.Resources.Liste
        Me.btn_Hessen_Abschlag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Hessen_Abschlag.Location = New System.Drawing.Point(6, 213)
        Me.btn_Hessen_Abschlag.Name = "btn_Hessen_Abschlag"
        Me.btn_Hessen_Abschlag.Size = New System.Drawing.Size(213, 57)
        Me.btn_Hessen_Abschlag.TabIndex = 5
        Me.btn_Hessen_Abschlag.Text = "Antrag Abschlag"
        Me.btn_Hessen_Abschlag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Hessen_Abschlag.UseVisualStyleBackColor = False
        '
        'btn_Hessen_Pflege
        '
        Me.btn_Hessen_Pflege.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Hessen_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Hessen_Pflege.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Hessen_Pflege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hessen_Pflege.Image = CType(resources.GetObject("btn_Hessen_Pflege.Image"), System.Drawing.Image)
        Me.btn_Hessen_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Hessen_Pflege.Location = New System.Drawing.Point(6, 150)
        Me.btn_Hessen_Pflege.Name = "btn_Hessen_Pflege"
        Me.btn_Hessen_Pflege.Size = New System.Drawing.Size(213, 57)
    End Sub

End Class
