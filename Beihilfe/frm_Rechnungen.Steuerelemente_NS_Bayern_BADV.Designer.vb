Imports System.ComponentModel

Partial Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Verwenden Sie nicht den Code-Editor zum Ändern.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Rechnungen))
        Me.btn_Hessen_Pflege.TabIndex = 3
        Me.btn_Hessen_Pflege.Text = "Anlage Pflege"
        Me.btn_Hessen_Pflege.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Hessen_Pflege.UseVisualStyleBackColor = False
        '
        'btn_Hessen_Antrag_lang
        '
        Me.btn_Hessen_Antrag_lang.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Hessen_Antrag_lang.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Hessen_Antrag_lang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Hessen_Antrag_lang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hessen_Antrag_lang.Image = CType(resources.GetObject("btn_Hessen_Antrag_lang.Image"), System.Drawing.Image)
        Me.btn_Hessen_Antrag_lang.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Hessen_Antrag_lang.Location = New System.Drawing.Point(6, 87)
        Me.btn_Hessen_Antrag_lang.Name = "btn_Hessen_Antrag_lang"
        Me.btn_Hessen_Antrag_lang.Size = New System.Drawing.Size(213, 57)
        Me.btn_Hessen_Antrag_lang.TabIndex = 2
        Me.btn_Hessen_Antrag_lang.Text = "Beihilfeantrag lang"
        Me.btn_Hessen_Antrag_lang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Hessen_Antrag_lang.UseVisualStyleBackColor = False
        '
        'btn_Hessen_Antrag_kurz
        '
        Me.btn_Hessen_Antrag_kurz.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Hessen_Antrag_kurz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Hessen_Antrag_kurz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Hessen_Antrag_kurz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hessen_Antrag_kurz.Image = CType(resources.GetObject("btn_Hessen_Antrag_kurz.Image"), System.Drawing.Image)
        Me.btn_Hessen_Antrag_kurz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Hessen_Antrag_kurz.Location = New System.Drawing.Point(6, 25)
        Me.btn_Hessen_Antrag_kurz.Name = "btn_Hessen_Antrag_kurz"
        Me.btn_Hessen_Antrag_kurz.Size = New System.Drawing.Size(213, 57)
        Me.btn_Hessen_Antrag_kurz.TabIndex = 1
        Me.btn_Hessen_Antrag_kurz.Text = "Beihilfeantrag kurz"
        Me.btn_Hessen_Antrag_kurz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Hessen_Antrag_kurz.UseVisualStyleBackColor = False
        '
        'btn_Hilfe_Einreichungen
        '
        Me.btn_Hilfe_Einreichungen.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Hilfe_Einreichungen.Cursor = System.Windows.Forms.Cursors.Help
        Me.btn_Hilfe_Einreichungen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hilfe_Einreichungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Hilfe_Einreichungen.Image = My.Resources.Resources.Fragezeichen48
        Me.btn_Hilfe_Einreichungen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Hilfe_Einreichungen.Location = New System.Drawing.Point(1243, 21)
        Me.btn_Hilfe_Einreichungen.Name = "btn_Hilfe_Einreichungen"
        Me.btn_Hilfe_Einreichungen.Size = New System.Drawing.Size(56, 65)
        Me.btn_Hilfe_Einreichungen.TabIndex = 111
        Me.btn_Hilfe_Einreichungen.Text = "Hilfe"
        Me.btn_Hilfe_Einreichungen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Hilfe_Einreichungen.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_NS
        '
        Me.grp_Beihilfe_NS.Controls.Add(Me.btn_NS_Internet)
        Me.grp_Beihilfe_NS.Controls.Add(Me.btn_NS_Vollmacht)
        Me.grp_Beihilfe_NS.Controls.Add(Me.btn_NS_Unfall)
        Me.grp_Beihilfe_NS.Controls.Add(Me.btn_NS_Abschlag)
        Me.grp_Beihilfe_NS.Controls.Add(Me.btn_NS_Eränzungsblatt)
        Me.grp_Beihilfe_NS.Controls.Add(Me.btn_NS_Antrag)
        Me.grp_Beihilfe_NS.Location = New System.Drawing.Point(286, 388)
        Me.grp_Beihilfe_NS.Name = "grp_Beihilfe_NS"
        Me.grp_Beihilfe_NS.Size = New System.Drawing.Size(146, 32)
        Me.grp_Beihilfe_NS.TabIndex = 71
        Me.grp_Beihilfe_NS.TabStop = False
        Me.grp_Beihilfe_NS.Text = "Niedersachsen  "
        '
        'btn_NS_Internet
        '
        Me.btn_NS_Internet.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NS_Internet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NS_Internet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NS_Internet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NS_Internet.Image = My.Resources.Resources.Fernwartung48x48
        Me.btn_NS_Internet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NS_Internet.Location = New System.Drawing.Point(6, 355)
        Me.btn_NS_Internet.Name = "btn_NS_Internet"
        Me.btn_NS_Internet.Size = New System.Drawing.Size(213, 49)
        Me.btn_NS_Internet.TabIndex = 6
        Me.btn_NS_Internet.Text = "Anträge im Internet"
        Me.btn_NS_Internet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NS_Internet.UseVisualStyleBackColor = False
        '
        'btn_NS_Vollmacht
        '
        Me.btn_NS_Vollmacht.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NS_Vollmacht.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NS_Vollmacht.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NS_Vollmacht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NS_Vollmacht.Image = My.Resources.Resources.Liste
        Me.btn_NS_Vollmacht.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NS_Vollmacht.Location = New System.Drawing.Point(6, 213)
        Me.btn_NS_Vollmacht.Name = "btn_NS_Vollmacht"
        Me.btn_NS_Vollmacht.Size = New System.Drawing.Size(213, 57)
        Me.btn_NS_Vollmacht.TabIndex = 5
        Me.btn_NS_Vollmacht.Text = "Vollmacht"
        Me.btn_NS_Vollmacht.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NS_Vollmacht.UseVisualStyleBackColor = False
        '
        'btn_NS_Unfall
        '
        Me.btn_NS_Unfall.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NS_Unfall.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NS_Unfall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NS_Unfall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NS_Unfall.Image = My.Resources.Resources.Liste
        Me.btn_NS_Unfall.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NS_Unfall.Location = New System.Drawing.Point(6, 276)
        Me.btn_NS_Unfall.Name = "btn_NS_Unfall"
        Me.btn_NS_Unfall.Size = New System.Drawing.Size(213, 57)
        Me.btn_NS_Unfall.TabIndex = 4
        Me.btn_NS_Unfall.Text = "Unfallbericht"
        Me.btn_NS_Unfall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NS_Unfall.UseVisualStyleBackColor = False
        '
        'btn_NS_Abschlag
        '
        Me.btn_NS_Abschlag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NS_Abschlag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NS_Abschlag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NS_Abschlag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NS_Abschlag.Image = CType(resources.GetObject("btn_NS_Abschlag.Image"), System.Drawing.Image)
        Me.btn_NS_Abschlag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NS_Abschlag.Location = New System.Drawing.Point(6, 150)
        Me.btn_NS_Abschlag.Name = "btn_NS_Abschlag"
        Me.btn_NS_Abschlag.Size = New System.Drawing.Size(213, 57)
        Me.btn_NS_Abschlag.TabIndex = 3
        Me.btn_NS_Abschlag.Text = "Abschlag beantragen"
        Me.btn_NS_Abschlag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NS_Abschlag.UseVisualStyleBackColor = False
        '
        'btn_NS_Eränzungsblatt
        '
        Me.btn_NS_Eränzungsblatt.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NS_Eränzungsblatt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NS_Eränzungsblatt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NS_Eränzungsblatt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NS_Eränzungsblatt.Image = CType(resources.GetObject("btn_NS_Eränzungsblatt.Image"), System.Drawing.Image)
        Me.btn_NS_Eränzungsblatt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NS_Eränzungsblatt.Location = New System.Drawing.Point(6, 87)
        Me.btn_NS_Eränzungsblatt.Name = "btn_NS_Eränzungsblatt"
        Me.btn_NS_Eränzungsblatt.Size = New System.Drawing.Size(213, 57)
        Me.btn_NS_Eränzungsblatt.TabIndex = 2
        Me.btn_NS_Eränzungsblatt.Text = "Ergänzungsblatt"
        Me.btn_NS_Eränzungsblatt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NS_Eränzungsblatt.UseVisualStyleBackColor = False
        '
        'btn_NS_Antrag
        '
        Me.btn_NS_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_NS_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_NS_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NS_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NS_Antrag.Image = CType(resources.GetObject("btn_NS_Antrag.Image"), System.Drawing.Image)
        Me.btn_NS_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NS_Antrag.Location = New System.Drawing.Point(6, 25)
        Me.btn_NS_Antrag.Name = "btn_NS_Antrag"
        Me.btn_NS_Antrag.Size = New System.Drawing.Size(213, 57)
        Me.btn_NS_Antrag.TabIndex = 1
        Me.btn_NS_Antrag.Text = "Beihilfeantrag"
        Me.btn_NS_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NS_Antrag.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_Berlin
        '
        Me.grp_Beihilfe_Berlin.Controls.Add(Me.chk_Berlin_Pflege_Einreichungen)
        Me.grp_Beihilfe_Berlin.Controls.Add(Me.btn_Berlin_Stammdaten)
        Me.grp_Beihilfe_Berlin.Controls.Add(Me.btn_Berlin_Antrag_Pflege)
        Me.grp_Beihilfe_Berlin.Controls.Add(Me.lbl_Info_Berlin)
        Me.grp_Beihilfe_Berlin.Controls.Add(Me.btn_Berlin_Antrag)
        Me.grp_Beihilfe_Berlin.Location = New System.Drawing.Point(549, 106)
        Me.grp_Beihilfe_Berlin.Name = "grp_Beihilfe_Berlin"
        Me.grp_Beihilfe_Berlin.Size = New System.Drawing.Size(161, 47)
        Me.grp_Beihilfe_Berlin.TabIndex = 68
        Me.grp_Beihilfe_Berlin.TabStop = False
        Me.grp_Beihilfe_Berlin.Text = "Anträge  Berlin  "
        '
        'chk_Berlin_Pflege_Einreichungen
        '
        Me.chk_Berlin_Pflege_Einreichungen.AutoSize = True
        Me.chk_Berlin_Pflege_Einreichungen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Berlin_Pflege_Einreichungen.Location = New System.Drawing.Point(15, 93)
        Me.chk_Berlin_Pflege_Einreichungen.Name = "chk_Berlin_Pflege_Einreichungen"
        Me.chk_Berlin_Pflege_Einreichungen.Size = New System.Drawing.Size(285, 20)
        Me.chk_Berlin_Pflege_Einreichungen.TabIndex = 131
        Me.chk_Berlin_Pflege_Einreichungen.TabStop = False
        Me.chk_Berlin_Pflege_Einreichungen.Text = "Beihilfe für Pflegeleistungen beantragen"
        Me.chk_Berlin_Pflege_Einreichungen.UseVisualStyleBackColor = True
        '
        'btn_Berlin_Stammdaten
        '
        Me.btn_Berlin_Stammdaten.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Berlin_Stammdaten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Berlin_Stammdaten.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Berlin_Stammdaten.Image = My.Resources.Resources.Liste
        Me.btn_Berlin_Stammdaten.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Berlin_Stammdaten.Location = New System.Drawing.Point(6, 267)
        Me.btn_Berlin_Stammdaten.Name = "btn_Berlin_Stammdaten"
        Me.btn_Berlin_Stammdaten.Size = New System.Drawing.Size(213, 66)
        Me.btn_Berlin_Stammdaten.TabIndex = 109
        Me.btn_Berlin_Stammdaten.Text = "Beihilfe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Stammdaten"
        Me.btn_Berlin_Stammdaten.UseVisualStyleBackColor = False
        '
        'btn_Berlin_Antrag_Pflege
        '
        Me.btn_Berlin_Antrag_Pflege.BackColor = System.Drawing.Color.LightGreen
        Me.btn_Berlin_Antrag_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Berlin_Antrag_Pflege.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Berlin_Antrag_Pflege.Image = My.Resources.Resources.Liste
        Me.btn_Berlin_Antrag_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Berlin_Antrag_Pflege.Location = New System.Drawing.Point(6, 195)
        Me.btn_Berlin_Antrag_Pflege.Name = "btn_Berlin_Antrag_Pflege"
        Me.btn_Berlin_Antrag_Pflege.Size = New System.Drawing.Size(213, 66)
        Me.btn_Berlin_Antrag_Pflege.TabIndex = 108
        Me.btn_Berlin_Antrag_Pflege.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pflegeleistungen"
        Me.btn_Berlin_Antrag_Pflege.UseVisualStyleBackColor = False
        Me.btn_Berlin_Antrag_Pflege.Visible = False
        '
        'lbl_Info_Berlin
        '
        Me.lbl_Info_Berlin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Info_Berlin.Image = CType(resources.GetObject("lbl_Info_Berlin.Image"), System.Drawing.Image)
        Me.lbl_Info_Berlin.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Info_Berlin.Location = New System.Drawing.Point(9, 23)
        Me.lbl_Info_Berlin.Name = "lbl_Info_Berlin"
        Me.lbl_Info_Berlin.Size = New System.Drawing.Size(128, 53)
        Me.lbl_Info_Berlin.TabIndex = 107
        Me.lbl_Info_Berlin.Text = "wichtige Info"
        Me.lbl_Info_Berlin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_Berlin_Antrag
        '
        Me.btn_Berlin_Antrag.BackColor = System.Drawing.Color.LightGreen
        Me.btn_Berlin_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Berlin_Antrag.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Berlin_Antrag.Image = My.Resources.Resources.Liste
        Me.btn_Berlin_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Berlin_Antrag.Location = New System.Drawing.Point(6, 123)
        Me.btn_Berlin_Antrag.Name = "btn_Berlin_Antrag"
        Me.btn_Berlin_Antrag.Size = New System.Drawing.Size(213, 66)
        Me.btn_Berlin_Antrag.TabIndex = 0
        Me.btn_Berlin_Antrag.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "allgemein" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_Berlin_Antrag.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_RP_PPA
        '
        Me.grp_Beihilfe_RP_PPA.Controls.Add(Me.btn_RP_PPA_Pflege)
        Me.grp_Beihilfe_RP_PPA.Controls.Add(Me.btn_RP_PPA_kurz)
        Me.grp_Beihilfe_RP_PPA.Controls.Add(Me.btn_RLP_PPA)
        Me.grp_Beihilfe_RP_PPA.Controls.Add(Me.Label27)
        Me.grp_Beihilfe_RP_PPA.Controls.Add(Me.btn_RP_PPA_lang)
        Me.grp_Beihilfe_RP_PPA.Location = New System.Drawing.Point(557, 171)
        Me.grp_Beihilfe_RP_PPA.Name = "grp_Beihilfe_RP_PPA"
        Me.grp_Beihilfe_RP_PPA.Size = New System.Drawing.Size(249, 34)
        Me.grp_Beihilfe_RP_PPA.TabIndex = 84
        Me.grp_Beihilfe_RP_PPA.TabStop = False
        Me.grp_Beihilfe_RP_PPA.Text = "Pfälzische Pensionsanstalt"
        '
        'btn_RP_PPA_Pflege
        '
        Me.btn_RP_PPA_Pflege.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_RP_PPA_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_RP_PPA_Pflege.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_RP_PPA_Pflege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_RP_PPA_Pflege.Image = CType(resources.GetObject("btn_RP_PPA_Pflege.Image"), System.Drawing.Image)
        Me.btn_RP_PPA_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_RP_PPA_Pflege.Location = New System.Drawing.Point(14, 293)
        Me.btn_RP_PPA_Pflege.Name = "btn_RP_PPA_Pflege"
        Me.btn_RP_PPA_Pflege.Size = New System.Drawing.Size(213, 57)
        Me.btn_RP_PPA_Pflege.TabIndex = 72
        Me.btn_RP_PPA_Pflege.Text = "Anlage_Pflege"
        Me.btn_RP_PPA_Pflege.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_RP_PPA_Pflege.UseVisualStyleBackColor = False
        '
        'btn_RP_PPA_kurz
        '
        Me.btn_RP_PPA_kurz.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_RP_PPA_kurz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_RP_PPA_kurz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_RP_PPA_kurz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_RP_PPA_kurz.Image = CType(resources.GetObject("btn_RP_PPA_kurz.Image"), System.Drawing.Image)
        Me.btn_RP_PPA_kurz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_RP_PPA_kurz.Location = New System.Drawing.Point(14, 221)
        Me.btn_RP_PPA_kurz.Name = "btn_RP_PPA_kurz"
        Me.btn_RP_PPA_kurz.Size = New System.Drawing.Size(213, 57)
        Me.btn_RP_PPA_kurz.TabIndex = 71
        Me.btn_RP_PPA_kurz.Text = "Beihilfeantrag kurz"
        Me.btn_RP_PPA_kurz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_RP_PPA_kurz.UseVisualStyleBackColor = False
        '
        'btn_RLP_PPA
        '
        Me.btn_RLP_PPA.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_RLP_PPA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_RLP_PPA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_RLP_PPA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_RLP_PPA.Image = My.Resources.Resources.Fernwartung48x48
        Me.btn_RLP_PPA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_RLP_PPA.Location = New System.Drawing.Point(14, 381)
        Me.btn_RLP_PPA.Name = "btn_RLP_PPA"
        Me.btn_RLP_PPA.Size = New System.Drawing.Size(213, 49)
        Me.btn_RLP_PPA.TabIndex = 70
        Me.btn_RLP_PPA.Text = "weitere Anträge im Internet"
        Me.btn_RLP_PPA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_RLP_PPA.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(14, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(270, 91)
        Me.Label27.TabIndex = 69
        Me.Label27.Text = "Zusammenstellung der Summen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zuerst ausdrucken, bzw. Druckvorschau." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dann können die Summe und Anzahl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "der" &
    " Belege in die .pdf Anträge" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "übernommen werden." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btn_RP_PPA_lang
        '
        Me.btn_RP_PPA_lang.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_RP_PPA_lang.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_RP_PPA_lang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_RP_PPA_lang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_RP_PPA_lang.Image = CType(resources.GetObject("btn_RP_PPA_lang.Image"), System.Drawing.Image)
        Me.btn_RP_PPA_lang.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_RP_PPA_lang.Location = New System.Drawing.Point(14, 151)
        Me.btn_RP_PPA_lang.Name = "btn_RP_PPA_lang"
        Me.btn_RP_PPA_lang.Size = New System.Drawing.Size(213, 57)
        Me.btn_RP_PPA_lang.TabIndex = 1
        Me.btn_RP_PPA_lang.Text = "Beihilfeantrag lang" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_RP_PPA_lang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_RP_PPA_lang.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_RP
        '
        Me.grp_Beihilfe_RP.Controls.Add(Me.btn_RP_lang)
        Me.grp_Beihilfe_RP.Controls.Add(Me.btn_RP_Antrag_kurz)
        Me.grp_Beihilfe_RP.Location = New System.Drawing.Point(90, 492)
        Me.grp_Beihilfe_RP.Name = "grp_Beihilfe_RP"
        Me.grp_Beihilfe_RP.Size = New System.Drawing.Size(224, 37)
        Me.grp_Beihilfe_RP.TabIndex = 81
        Me.grp_Beihilfe_RP.TabStop = False
        Me.grp_Beihilfe_RP.Text = "Anträge  Rheinland-Pfalz  (.pdf)"
        '
        'btn_RP_lang
        '
        Me.btn_RP_lang.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_RP_lang.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_RP_lang.Image = CType(resources.GetObject("btn_RP_lang.Image"), System.Drawing.Image)
        Me.btn_RP_lang.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_RP_lang.Location = New System.Drawing.Point(6, 87)
        Me.btn_RP_lang.Name = "btn_RP_lang"
        Me.btn_RP_lang.Size = New System.Drawing.Size(213, 57)
        Me.btn_RP_lang.TabIndex = 2
        Me.btn_RP_lang.Text = "Antrag lang"
        Me.btn_RP_lang.UseVisualStyleBackColor = False
        '
        'btn_RP_Antrag_kurz
        '
        Me.btn_RP_Antrag_kurz.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_RP_Antrag_kurz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_RP_Antrag_kurz.Image = CType(resources.GetObject("btn_RP_Antrag_kurz.Image"), System.Drawing.Image)
        Me.btn_RP_Antrag_kurz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_RP_Antrag_kurz.Location = New System.Drawing.Point(6, 25)
        Me.btn_RP_Antrag_kurz.Name = "btn_RP_Antrag_kurz"
        Me.btn_RP_Antrag_kurz.Size = New System.Drawing.Size(213, 57)
        Me.btn_RP_Antrag_kurz.TabIndex = 1
        Me.btn_RP_Antrag_kurz.Text = "Antrag kurz"
        Me.btn_RP_Antrag_kurz.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_Bayern
        '
        Me.grp_Beihilfe_Bayern.Controls.Add(Me.btn_Bayern_Pflege)
        Me.grp_Beihilfe_Bayern.Controls.Add(Me.btn_Bayern_chronisch)
        Me.grp_Beihilfe_Bayern.Controls.Add(Me.btn_Bayern_Unfall)
        Me.grp_Beihilfe_Bayern.Controls.Add(Me.btn_Bayern_Vollmacht)
        Me.grp_Beihilfe_Bayern.Controls.Add(Me.btn_Bayern_Abschlag)
        Me.grp_Beihilfe_Bayern.Controls.Add(Me.btn_Bayern_Antrag)
        Me.grp_Beihilfe_Bayern.Location = New System.Drawing.Point(361, 224)
        Me.grp_Beihilfe_Bayern.Name = "grp_Beihilfe_Bayern"
        Me.grp_Beihilfe_Bayern.Size = New System.Drawing.Size(97, 27)
        Me.grp_Beihilfe_Bayern.TabIndex = 80
        Me.grp_Beihilfe_Bayern.TabStop = False
        Me.grp_Beihilfe_Bayern.Text = "Bayern"
        '
        'btn_Bayern_Pflege
        '
        Me.btn_Bayern_Pflege.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Bayern_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Bayern_Pflege.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bayern_Pflege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bayern_Pflege.Image = CType(resources.GetObject("btn_Bayern_Pflege.Image"), System.Drawing.Image)
        Me.btn_Bayern_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bayern_Pflege.Location = New System.Drawing.Point(6, 91)
        Me.btn_Bayern_Pflege.Name = "btn_Bayern_Pflege"
        Me.btn_Bayern_Pflege.Size = New System.Drawing.Size(213, 57)
        Me.btn_Bayern_Pflege.TabIndex = 71
        Me.btn_Bayern_Pflege.Text = "Beihilfeantrag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pflege"
        Me.btn_Bayern_Pflege.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bayern_Pflege.UseVisualStyleBackColor = False
        '
        'btn_Bayern_chronisch
        '
        Me.btn_Bayern_chronisch.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Bayern_chronisch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Bayern_chronisch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bayern_chronisch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bayern_chronisch.Image = CType(resources.GetObject("btn_Bayern_chronisch.Image"), System.Drawing.Image)
        Me.btn_Bayern_chronisch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bayern_chronisch.Location = New System.Drawing.Point(6, 362)
        Me.btn_Bayern_chronisch.Name = "btn_Bayern_chronisch"
        Me.btn_Bayern_chronisch.Size = New System.Drawing.Size(213, 57)
        Me.btn_Bayern_chronisch.TabIndex = 70
        Me.btn_Bayern_chronisch.Text = "chronische Krankheit"
        Me.btn_Bayern_chronisch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bayern_chronisch.UseVisualStyleBackColor = False
        '
        'btn_Bayern_Unfall
        '
        Me.btn_Bayern_Unfall.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Bayern_Unfall.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Bayern_Unfall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bayern_Unfall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bayern_Unfall.Image = My.Resources.Resources.Liste
        Me.btn_Bayern_Unfall.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bayern_Unfall.Location = New System.Drawing.Point(6, 155)
        Me.btn_Bayern_Unfall.Name = "btn_Bayern_Unfall"
        Me.btn_Bayern_Unfall.Size = New System.Drawing.Size(213, 57)
        Me.btn_Bayern_Unfall.TabIndex = 6
        Me.btn_Bayern_Unfall.Text = "Unfall"
        Me.btn_Bayern_Unfall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bayern_Unfall.UseVisualStyleBackColor = False
        '
        'btn_Bayern_Vollmacht
        '
        Me.btn_Bayern_Vollmacht.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Bayern_Vollmacht.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Bayern_Vollmacht.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bayern_Vollmacht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bayern_Vollmacht.Image = My.Resources.Resources.Liste
        Me.btn_Bayern_Vollmacht.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bayern_Vollmacht.Location = New System.Drawing.Point(6, 223)
        Me.btn_Bayern_Vollmacht.Name = "btn_Bayern_Vollmacht"
        Me.btn_Bayern_Vollmacht.Size = New System.Drawing.Size(213, 57)
        Me.btn_Bayern_Vollmacht.TabIndex = 5
        Me.btn_Bayern_Vollmacht.Text = "Vollmacht"
        Me.btn_Bayern_Vollmacht.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bayern_Vollmacht.UseVisualStyleBackColor = False
        '
        'btn_Bayern_Abschlag
        '
        Me.btn_Bayern_Abschlag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Bayern_Abschlag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Bayern_Abschlag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bayern_Abschlag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bayern_Abschlag.Image = CType(resources.GetObject("btn_Bayern_Abschlag.Image"), System.Drawing.Image)
        Me.btn_Bayern_Abschlag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bayern_Abschlag.Location = New System.Drawing.Point(6, 293)
        Me.btn_Bayern_Abschlag.Name = "btn_Bayern_Abschlag"
        Me.btn_Bayern_Abschlag.Size = New System.Drawing.Size(213, 57)
        Me.btn_Bayern_Abschlag.TabIndex = 3
        Me.btn_Bayern_Abschlag.Text = "Abschlag beantragen"
        Me.btn_Bayern_Abschlag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bayern_Abschlag.UseVisualStyleBackColor = False
        '
        'btn_Bayern_Antrag
        '
        Me.btn_Bayern_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Bayern_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Bayern_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bayern_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bayern_Antrag.Image = CType(resources.GetObject("btn_Bayern_Antrag.Image"), System.Drawing.Image)
        Me.btn_Bayern_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bayern_Antrag.Location = New System.Drawing.Point(6, 27)
        Me.btn_Bayern_Antrag.Name = "btn_Bayern_Antrag"
        Me.btn_Bayern_Antrag.Size = New System.Drawing.Size(213, 57)
        Me.btn_Bayern_Antrag.TabIndex = 1
        Me.btn_Bayern_Antrag.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beihilfeantrag"
        Me.btn_Bayern_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bayern_Antrag.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_RBK
        '
        Me.grp_Beihilfe_RBK.Controls.Add(Me.btn_RMK_Antrag)
        Me.grp_Beihilfe_RBK.Location = New System.Drawing.Point(510, 542)
        Me.grp_Beihilfe_RBK.Name = "grp_Beihilfe_RBK"
        Me.grp_Beihilfe_RBK.Size = New System.Drawing.Size(258, 24)
        Me.grp_Beihilfe_RBK.TabIndex = 79
        Me.grp_Beihilfe_RBK.TabStop = False
        Me.grp_Beihilfe_RBK.Text = "Rheinisch Bergischer Kreis"
        '
        'btn_RMK_Antrag
        '
        Me.btn_RMK_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_RMK_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_RMK_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_RMK_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_RMK_Antrag.Image = CType(resources.GetObject("btn_RMK_Antrag.Image"), System.Drawing.Image)
        Me.btn_RMK_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_RMK_Antrag.Location = New System.Drawing.Point(17, 29)
        Me.btn_RMK_Antrag.Name = "btn_RMK_Antrag"
        Me.btn_RMK_Antrag.Size = New System.Drawing.Size(213, 57)
        Me.btn_RMK_Antrag.TabIndex = 1
        Me.btn_RMK_Antrag.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beihilfeantrag"
        Me.btn_RMK_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_RMK_Antrag.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_SH_VAK
        '
        Me.grp_Beihilfe_SH_VAK.Controls.Add(Me.btn_SH_VAK_Antrag_lang_Beamte)
        Me.grp_Beihilfe_SH_VAK.Controls.Add(Me.btn_SH_VAK_Internet)
        Me.grp_Beihilfe_SH_VAK.Controls.Add(Me.btn_SH_VAK_Antrag_beamte)
        Me.grp_Beihilfe_SH_VAK.Location = New System.Drawing.Point(528, 477)
        Me.grp_Beihilfe_SH_VAK.Name = "grp_Beihilfe_SH_VAK"
        Me.grp_Beihilfe_SH_VAK.Size = New System.Drawing.Size(207, 25)
        Me.grp_Beihilfe_SH_VAK.TabIndex = 77
        Me.grp_Beihilfe_SH_VAK.TabStop = False
        Me.grp_Beihilfe_SH_VAK.Text = "VAK Schleswig-Holstein"
        '
        'btn_SH_VAK_Antrag_lang_Beamte
        '
        Me.btn_SH_VAK_Antrag_lang_Beamte.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_SH_VAK_Antrag_lang_Beamte.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_SH_VAK_Antrag_lang_Beamte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_SH_VAK_Antrag_lang_Beamte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SH_VAK_Antrag_lang_Beamte.Image = CType(resources.GetObject("btn_SH_VAK_Antrag_lang_Beamte.Image"), System.Drawing.Image)
        Me.btn_SH_VAK_Antrag_lang_Beamte.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SH_VAK_Antrag_lang_Beamte.Location = New System.Drawing.Point(12, 105)
        Me.btn_SH_VAK_Antrag_lang_Beamte.Name = "btn_SH_VAK_Antrag_lang_Beamte"
        Me.btn_SH_VAK_Antrag_lang_Beamte.Size = New System.Drawing.Size(213, 73)
        Me.btn_SH_VAK_Antrag_lang_Beamte.TabIndex = 71
        Me.btn_SH_VAK_Antrag_lang_Beamte.Text = "erweiterter Antrag Beihilfe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "nach Beamtenrecht" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_SH_VAK_Antrag_lang_Beamte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_SH_VAK_Antrag_lang_Beamte.UseVisualStyleBackColor = False
        '
        'btn_SH_VAK_Internet
        '
        Me.btn_SH_VAK_Internet.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_SH_VAK_Internet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_SH_VAK_Internet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_SH_VAK_Internet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SH_VAK_Internet.Image = My.Resources.Resources.Fernwartung48x48
        Me.btn_SH_VAK_Internet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SH_VAK_Internet.Location = New System.Drawing.Point(12, 190)
        Me.btn_SH_VAK_Internet.Name = "btn_SH_VAK_Internet"
        Me.btn_SH_VAK_Internet.Size = New System.Drawing.Size(213, 73)
        Me.btn_SH_VAK_Internet.TabIndex = 70
        Me.btn_SH_VAK_Internet.Text = "weitere Vordrucke" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "im Internet"
        Me.btn_SH_VAK_Internet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_SH_VAK_Internet.UseVisualStyleBackColor = False
        '
        'btn_SH_VAK_Antrag_beamte
        '
        Me.btn_SH_VAK_Antrag_beamte.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_SH_VAK_Antrag_beamte.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_SH_VAK_Antrag_beamte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_SH_VAK_Antrag_beamte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SH_VAK_Antrag_beamte.Image = CType(resources.GetObject("btn_SH_VAK_Antrag_beamte.Image"), System.Drawing.Image)
        Me.btn_SH_VAK_Antrag_beamte.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SH_VAK_Antrag_beamte.Location = New System.Drawing.Point(13, 24)
        Me.btn_SH_VAK_Antrag_beamte.Name = "btn_SH_VAK_Antrag_beamte"
        Me.btn_SH_VAK_Antrag_beamte.Size = New System.Drawing.Size(213, 73)
        Me.btn_SH_VAK_Antrag_beamte.TabIndex = 1
        Me.btn_SH_VAK_Antrag_beamte.Text = "Kurzantrag Beihilfe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "nach Beamtenrecht" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_SH_VAK_Antrag_beamte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_SH_VAK_Antrag_beamte.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_BNA
        '
        Me.grp_Beihilfe_BNA.Controls.Add(Me.btn_BNA_Anträge_Internet)
        Me.grp_Beihilfe_BNA.Controls.Add(Me.btn_BNA_Unfall)
        Me.grp_Beihilfe_BNA.Controls.Add(Me.btn_BNA_Vollmacht)
        Me.grp_Beihilfe_BNA.Controls.Add(Me.btn_BNA_Abschlag)
        Me.grp_Beihilfe_BNA.Controls.Add(Me.btn_BNA_Kurzantrag)
        Me.grp_Beihilfe_BNA.Controls.Add(Me.btn_BNA_Antrag)
        Me.grp_Beihilfe_BNA.Location = New System.Drawing.Point(297, 576)
        Me.grp_Beihilfe_BNA.Name = "grp_Beihilfe_BNA"
        Me.grp_Beihilfe_BNA.Size = New System.Drawing.Size(182, 30)
        Me.grp_Beihilfe_BNA.TabIndex = 76
        Me.grp_Beihilfe_BNA.TabStop = False
        Me.grp_Beihilfe_BNA.Text = "Bundesnetzagentur "
        '
        'btn_BNA_Anträge_Internet
        '
        Me.btn_BNA_Anträge_Internet.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BNA_Anträge_Internet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BNA_Anträge_Internet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BNA_Anträge_Internet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BNA_Anträge_Internet.Image = My.Resources.Resources.Fernwartung48x48
        Me.btn_BNA_Anträge_Internet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BNA_Anträge_Internet.Location = New System.Drawing.Point(13, 339)
        Me.btn_BNA_Anträge_Internet.Name = "btn_BNA_Anträge_Internet"
        Me.btn_BNA_Anträge_Internet.Size = New System.Drawing.Size(213, 49)
        Me.btn_BNA_Anträge_Internet.TabIndex = 70
        Me.btn_BNA_Anträge_Internet.Text = "weitere Anträge im Internet"
        Me.btn_BNA_Anträge_Internet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BNA_Anträge_Internet.UseVisualStyleBackColor = False
        '
        'btn_BNA_Unfall
        '
        Me.btn_BNA_Unfall.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BNA_Unfall.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BNA_Unfall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BNA_Unfall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BNA_Unfall.Image = My.Resources.Resources.Liste
        Me.btn_BNA_Unfall.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BNA_Unfall.Location = New System.Drawing.Point(13, 150)
        Me.btn_BNA_Unfall.Name = "btn_BNA_Unfall"
        Me.btn_BNA_Unfall.Size = New System.Drawing.Size(213, 57)
        Me.btn_BNA_Unfall.TabIndex = 6
        Me.btn_BNA_Unfall.Text = "Unfall"
        Me.btn_BNA_Unfall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BNA_Unfall.UseVisualStyleBackColor = False
        '
        'btn_BNA_Vollmacht
        '
        Me.btn_BNA_Vollmacht.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BNA_Vollmacht.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BNA_Vollmacht.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BNA_Vollmacht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BNA_Vollmacht.Image = My.Resources.Resources.Liste
        Me.btn_BNA_Vollmacht.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BNA_Vollmacht.Location = New System.Drawing.Point(13, 213)
        Me.btn_BNA_Vollmacht.Name = "btn_BNA_Vollmacht"
        Me.btn_BNA_Vollmacht.Size = New System.Drawing.Size(213, 57)
        Me.btn_BNA_Vollmacht.TabIndex = 5
        Me.btn_BNA_Vollmacht.Text = "Vollmacht"
        Me.btn_BNA_Vollmacht.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BNA_Vollmacht.UseVisualStyleBackColor = False
        '
        'btn_BNA_Abschlag
        '
        Me.btn_BNA_Abschlag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BNA_Abschlag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BNA_Abschlag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BNA_Abschlag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BNA_Abschlag.Image = CType(resources.GetObject("btn_BNA_Abschlag.Image"), System.Drawing.Image)
        Me.btn_BNA_Abschlag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BNA_Abschlag.Location = New System.Drawing.Point(13, 276)
        Me.btn_BNA_Abschlag.Name = "btn_BNA_Abschlag"
        Me.btn_BNA_Abschlag.Size = New System.Drawing.Size(213, 57)
        Me.btn_BNA_Abschlag.TabIndex = 3
        Me.btn_BNA_Abschlag.Text = "Abschlag beantragen"
        Me.btn_BNA_Abschlag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BNA_Abschlag.UseVisualStyleBackColor = False
        '
        'btn_BNA_Kurzantrag
        '
        Me.btn_BNA_Kurzantrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BNA_Kurzantrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BNA_Kurzantrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BNA_Kurzantrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BNA_Kurzantrag.Image = CType(resources.GetObject("btn_BNA_Kurzantrag.Image"), System.Drawing.Image)
        Me.btn_BNA_Kurzantrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BNA_Kurzantrag.Location = New System.Drawing.Point(12, 23)
        Me.btn_BNA_Kurzantrag.Name = "btn_BNA_Kurzantrag"
        Me.btn_BNA_Kurzantrag.Size = New System.Drawing.Size(213, 57)
        Me.btn_BNA_Kurzantrag.TabIndex = 2
        Me.btn_BNA_Kurzantrag.Text = "Kurzantrag"
        Me.btn_BNA_Kurzantrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BNA_Kurzantrag.UseVisualStyleBackColor = False
        '
        'btn_BNA_Antrag
        '
        Me.btn_BNA_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BNA_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BNA_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BNA_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BNA_Antrag.Image = CType(resources.GetObject("btn_BNA_Antrag.Image"), System.Drawing.Image)
        Me.btn_BNA_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BNA_Antrag.Location = New System.Drawing.Point(13, 87)
        Me.btn_BNA_Antrag.Name = "btn_BNA_Antrag"
        Me.btn_BNA_Antrag.Size = New System.Drawing.Size(213, 57)
        Me.btn_BNA_Antrag.TabIndex = 1
        Me.btn_BNA_Antrag.Text = "großer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beihilfeantrag"
        Me.btn_BNA_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BNA_Antrag.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_SA
        '
        Me.grp_Beihilfe_SA.Controls.Add(Me.btn_SA_Antrag)
        Me.grp_Beihilfe_SA.Location = New System.Drawing.Point(158, 223)
        Me.grp_Beihilfe_SA.Name = "grp_Beihilfe_SA"
        Me.grp_Beihilfe_SA.Size = New System.Drawing.Size(157, 29)
        Me.grp_Beihilfe_SA.TabIndex = 75
        Me.grp_Beihilfe_SA.TabStop = False
        Me.grp_Beihilfe_SA.Text = "Sachsen-Anhalt "
        '
        'btn_SA_Antrag
        '
        Me.btn_SA_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_SA_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_SA_Antrag.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SA_Antrag.Image = My.Resources.Resources.Liste
        Me.btn_SA_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_SA_Antrag.Location = New System.Drawing.Point(10, 24)
        Me.btn_SA_Antrag.Name = "btn_SA_Antrag"
        Me.btn_SA_Antrag.Size = New System.Drawing.Size(213, 66)
        Me.btn_SA_Antrag.TabIndex = 0
        Me.btn_SA_Antrag.Text = "Antrag auf" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gewährung einer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beihilfe"
        Me.btn_SA_Antrag.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_MV
        '
        Me.grp_Beihilfe_MV.Controls.Add(Me.Label7)
        Me.grp_Beihilfe_MV.Controls.Add(Me.LinkLabel4)
        Me.grp_Beihilfe_MV.Controls.Add(Me.LinkLabel10)
        Me.grp_Beihilfe_MV.Controls.Add(Me.btn_MV_Pflege)
        Me.grp_Beihilfe_MV.Controls.Add(Me.btn_Beihilfeantrag_MV)
        Me.grp_Beihilfe_MV.Location = New System.Drawing.Point(321, 528)
        Me.grp_Beihilfe_MV.Name = "grp_Beihilfe_MV"
        Me.grp_Beihilfe_MV.Size = New System.Drawing.Size(131, 27)
        Me.grp_Beihilfe_MV.TabIndex = 73
        Me.grp_Beihilfe_MV.TabStop = False
        Me.grp_Beihilfe_MV.Text = "Anträge  MVP"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Khaki
        Me.Label7.Location = New System.Drawing.Point(13, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(297, 95)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "Die Zusammenstellung der Summen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "muss nicht mehr ausgedruckt werden" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und mitversandt werden." &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sie dient nur zu Ihrer Information." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.Location = New System.Drawing.Point(34, 354)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(132, 16)
        Me.LinkLabel4.TabIndex = 73
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "weitere Formulare"
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel10.Location = New System.Drawing.Point(27, 318)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(134, 16)
        Me.LinkLabel10.TabIndex = 72
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Abschlagszahlung"
        '
        'btn_MV_Pflege
        '
        Me.btn_MV_Pflege.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_MV_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_MV_Pflege.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_MV_Pflege.Image = My.Resources.Resources.Liste
        Me.btn_MV_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_MV_Pflege.Location = New System.Drawing.Point(16, 240)
        Me.btn_MV_Pflege.Name = "btn_MV_Pflege"
        Me.btn_MV_Pflege.Size = New System.Drawing.Size(213, 66)
        Me.btn_MV_Pflege.TabIndex = 69
        Me.btn_MV_Pflege.Text = "Pflegeantrag"
        Me.btn_MV_Pflege.UseVisualStyleBackColor = False
        '
        'btn_Beihilfeantrag_MV
        '
        Me.btn_Beihilfeantrag_MV.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Beihilfeantrag_MV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Beihilfeantrag_MV.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Beihilfeantrag_MV.Image = My.Resources.Resources.Liste
        Me.btn_Beihilfeantrag_MV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Beihilfeantrag_MV.Location = New System.Drawing.Point(16, 168)
        Me.btn_Beihilfeantrag_MV.Name = "btn_Beihilfeantrag_MV"
        Me.btn_Beihilfeantrag_MV.Size = New System.Drawing.Size(213, 66)
        Me.btn_Beihilfeantrag_MV.TabIndex = 0
        Me.btn_Beihilfeantrag_MV.Text = "Antrag auf" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gewährung einer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beihilfe"
        Me.btn_Beihilfeantrag_MV.UseVisualStyleBackColor = False
        '
        'grp_Beihilfe_BADV
        '
        Me.grp_Beihilfe_BADV.Controls.Add(Me.LinkLabel_BADV)
        Me.grp_Beihilfe_BADV.Controls.Add(Me.btn_BADV_Abschlag)
        Me.grp_Beihilfe_BADV.Controls.Add(Me.btn_BADV_Unfall)
        Me.grp_Beihilfe_BADV.Controls.Add(Me.btn_BADV_Vollmacht)
        Me.grp_Beihilfe_BADV.Controls.Add(Me.btn_BADV_Pflege)
        Me.grp_Beihilfe_BADV.Controls.Add(Me.btn_BADV_Kind)
        Me.grp_Beihilfe_BADV.Controls.Add(Me.btn_BADV_Ehegatte)
        Me.grp_Beihilfe_BADV.Controls.Add(Me.btn_BADV_Antragsteller)
        Me.grp_Beihilfe_BADV.Controls.Add(Me.btn_BADV_Antrag)
        Me.grp_Beihilfe_BADV.Location = New System.Drawing.Point(75, 173)
        Me.grp_Beihilfe_BADV.Name = "grp_Beihilfe_BADV"
        Me.grp_Beihilfe_BADV.Size = New System.Drawing.Size(230, 30)
        Me.grp_Beihilfe_BADV.TabIndex = 70
        Me.grp_Beihilfe_BADV.TabStop = False
        Me.grp_Beihilfe_BADV.Text = "Anträge  BVA / BADV  (.ffwp)"
        '
        'LinkLabel_BADV
        '
        Me.LinkLabel_BADV.AutoSize = True
        Me.LinkLabel_BADV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_BADV.Location = New System.Drawing.Point(231, 31)
        Me.LinkLabel_BADV.Name = "LinkLabel_BADV"
        Me.LinkLabel_BADV.Size = New System.Drawing.Size(169, 16)
        Me.LinkLabel_BADV.TabIndex = 48
        Me.LinkLabel_BADV.TabStop = True
        Me.LinkLabel_BADV.Text = "zur Website BVA/BADV"
        '
        'btn_BADV_Abschlag
        '
        Me.btn_BADV_Abschlag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BADV_Abschlag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BADV_Abschlag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BADV_Abschlag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BADV_Abschlag.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BADV_Abschlag.Image = My.Resources.Resources.Liste
        Me.btn_BADV_Abschlag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BADV_Abschlag.Location = New System.Drawing.Point(9, 394)
        Me.btn_BADV_Abschlag.Name = "btn_BADV_Abschlag"
        Me.btn_BADV_Abschlag.Size = New System.Drawing.Size(213, 48)
        Me.btn_BADV_Abschlag.TabIndex = 7
        Me.btn_BADV_Abschlag.Text = "Anlage" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Abschlagszahlung"
        Me.btn_BADV_Abschlag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BADV_Abschlag.UseVisualStyleBackColor = False
        '
        'btn_BADV_Unfall
        '
        Me.btn_BADV_Unfall.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BADV_Unfall.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BADV_Unfall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BADV_Unfall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BADV_Unfall.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BADV_Unfall.Image = My.Resources.Resources.Liste
        Me.btn_BADV_Unfall.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BADV_Unfall.Location = New System.Drawing.Point(9, 286)
        Me.btn_BADV_Unfall.Name = "btn_BADV_Unfall"
        Me.btn_BADV_Unfall.Size = New System.Drawing.Size(213, 48)
        Me.btn_BADV_Unfall.TabIndex = 6
        Me.btn_BADV_Unfall.Text = "Anlage Unfall"
        Me.btn_BADV_Unfall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BADV_Unfall.UseVisualStyleBackColor = False
        '
        'btn_BADV_Vollmacht
        '
        Me.btn_BADV_Vollmacht.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BADV_Vollmacht.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BADV_Vollmacht.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BADV_Vollmacht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BADV_Vollmacht.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BADV_Vollmacht.Image = My.Resources.Resources.Liste
        Me.btn_BADV_Vollmacht.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BADV_Vollmacht.Location = New System.Drawing.Point(9, 340)
        Me.btn_BADV_Vollmacht.Name = "btn_BADV_Vollmacht"
        Me.btn_BADV_Vollmacht.Size = New System.Drawing.Size(213, 48)
        Me.btn_BADV_Vollmacht.TabIndex = 5
        Me.btn_BADV_Vollmacht.Text = "Anlage Vollmacht"
        Me.btn_BADV_Vollmacht.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BADV_Vollmacht.UseVisualStyleBackColor = False
        '
        'btn_BADV_Pflege
        '
        Me.btn_BADV_Pflege.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BADV_Pflege.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BADV_Pflege.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BADV_Pflege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BADV_Pflege.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BADV_Pflege.Image = My.Resources.Resources.Liste
        Me.btn_BADV_Pflege.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BADV_Pflege.Location = New System.Drawing.Point(9, 232)
        Me.btn_BADV_Pflege.Name = "btn_BADV_Pflege"
        Me.btn_BADV_Pflege.Size = New System.Drawing.Size(213, 48)
        Me.btn_BADV_Pflege.TabIndex = 4
        Me.btn_BADV_Pflege.Text = "Anlage Pflege"
        Me.btn_BADV_Pflege.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BADV_Pflege.UseVisualStyleBackColor = False
        '
        'btn_BADV_Kind
        '
        Me.btn_BADV_Kind.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BADV_Kind.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BADV_Kind.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BADV_Kind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BADV_Kind.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BADV_Kind.Image = My.Resources.Resources.Liste
        Me.btn_BADV_Kind.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BADV_Kind.Location = New System.Drawing.Point(9, 181)
        Me.btn_BADV_Kind.Name = "btn_BADV_Kind"
        Me.btn_BADV_Kind.Size = New System.Drawing.Size(213, 48)
        Me.btn_BADV_Kind.TabIndex = 3
        Me.btn_BADV_Kind.Text = "Anlage Kind"
        Me.btn_BADV_Kind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BADV_Kind.UseVisualStyleBackColor = False
        '
        'btn_BADV_Ehegatte
        '
        Me.btn_BADV_Ehegatte.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BADV_Ehegatte.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BADV_Ehegatte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BADV_Ehegatte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BADV_Ehegatte.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BADV_Ehegatte.Image = My.Resources.Resources.Liste
        Me.btn_BADV_Ehegatte.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BADV_Ehegatte.Location = New System.Drawing.Point(8, 130)
        Me.btn_BADV_Ehegatte.Name = "btn_BADV_Ehegatte"
        Me.btn_BADV_Ehegatte.Size = New System.Drawing.Size(213, 48)
        Me.btn_BADV_Ehegatte.TabIndex = 2
        Me.btn_BADV_Ehegatte.Text = "Anlage Ehegatte/in"
        Me.btn_BADV_Ehegatte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BADV_Ehegatte.UseVisualStyleBackColor = False
        '
        'btn_BADV_Antragsteller
        '
        Me.btn_BADV_Antragsteller.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BADV_Antragsteller.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BADV_Antragsteller.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BADV_Antragsteller.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BADV_Antragsteller.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BADV_Antragsteller.Image = My.Resources.Resources.Liste
        Me.btn_BADV_Antragsteller.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BADV_Antragsteller.Location = New System.Drawing.Point(8, 81)
        Me.btn_BADV_Antragsteller.Name = "btn_BADV_Antragsteller"
        Me.btn_BADV_Antragsteller.Size = New System.Drawing.Size(213, 48)
        Me.btn_BADV_Antragsteller.TabIndex = 1
        Me.btn_BADV_Antragsteller.Text = "Anlage Antragsteller/in"
        Me.btn_BADV_Antragsteller.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BADV_Antragsteller.UseVisualStyleBackColor = False
        '
        'btn_BADV_Antrag
        '
        Me.btn_BADV_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_BADV_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BADV_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BADV_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    End Sub
End Class
