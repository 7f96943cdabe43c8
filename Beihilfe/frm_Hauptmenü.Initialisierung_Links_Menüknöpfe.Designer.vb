Partial Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form


    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Hauptmenü))
        '
        'LinkLabel26
        '
        Me.LinkLabel26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel26.Location = New System.Drawing.Point(14, 506)
        Me.LinkLabel26.Name = "LinkLabel26"
        Me.LinkLabel26.Size = New System.Drawing.Size(77, 16)
        Me.LinkLabel26.TabIndex = 65
        Me.LinkLabel26.TabStop = True
        Me.LinkLabel26.Text = "Thüringen"
        '
        'LinkLabel25
        '
        Me.LinkLabel25.AutoSize = True
        Me.LinkLabel25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel25.Location = New System.Drawing.Point(287, 247)
        Me.LinkLabel25.Name = "LinkLabel25"
        Me.LinkLabel25.Size = New System.Drawing.Size(242, 32)
        Me.LinkLabel25.TabIndex = 64
        Me.LinkLabel25.TabStop = True
        Me.LinkLabel25.Text = "Kommunaler Versorgungsverband" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Baden-Württemberg"
        '
        'LinkLabel24
        '
        Me.LinkLabel24.AutoSize = True
        Me.LinkLabel24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel24.Location = New System.Drawing.Point(14, 481)
        Me.LinkLabel24.Name = "LinkLabel24"
        Me.LinkLabel24.Size = New System.Drawing.Size(140, 16)
        Me.LinkLabel24.TabIndex = 63
        Me.LinkLabel24.TabStop = True
        Me.LinkLabel24.Text = "Schleswig-Holstein"
        '
        'LinkLabel23
        '
        Me.LinkLabel23.AutoSize = True
        Me.LinkLabel23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel23.Location = New System.Drawing.Point(287, 393)
        Me.LinkLabel23.Name = "LinkLabel23"
        Me.LinkLabel23.Size = New System.Drawing.Size(202, 16)
        Me.LinkLabel23.TabIndex = 62
        Me.LinkLabel23.TabStop = True
        Me.LinkLabel23.Text = "Postbeamtenkasse (PBeaK)"
        '
        'LinkLabel22
        '
        Me.LinkLabel22.AutoSize = True
        Me.LinkLabel22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel22.Location = New System.Drawing.Point(314, 76)
        Me.LinkLabel22.Name = "LinkLabel22"
        Me.LinkLabel22.Size = New System.Drawing.Size(174, 16)
        Me.LinkLabel22.TabIndex = 61
        Me.LinkLabel22.TabStop = True
        Me.LinkLabel22.Text = "www.beihilferatgeber.de"
        '
        'LinkLabel21
        '
        Me.LinkLabel21.AutoSize = True
        Me.LinkLabel21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel21.Location = New System.Drawing.Point(14, 261)
        Me.LinkLabel21.Name = "LinkLabel21"
        Me.LinkLabel21.Size = New System.Drawing.Size(61, 16)
        Me.LinkLabel21.TabIndex = 60
        Me.LinkLabel21.TabStop = True
        Me.LinkLabel21.Text = "Hessen"
        '
        'LinkLabel20
        '
        Me.LinkLabel20.AutoSize = True
        Me.LinkLabel20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel20.Location = New System.Drawing.Point(287, 424)
        Me.LinkLabel20.Name = "LinkLabel20"
        Me.LinkLabel20.Size = New System.Drawing.Size(193, 16)
        Me.LinkLabel20.TabIndex = 59
        Me.LinkLabel20.TabStop = True
        Me.LinkLabel20.Text = "Pfälzische Pensionsanstalt"
        '
        'LinkLabel19
        '
        Me.LinkLabel19.AutoSize = True
        Me.LinkLabel19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel19.Location = New System.Drawing.Point(287, 220)
        Me.LinkLabel19.Name = "LinkLabel19"
        Me.LinkLabel19.Size = New System.Drawing.Size(178, 16)
        Me.LinkLabel19.TabIndex = 58
        Me.LinkLabel19.TabStop = True
        Me.LinkLabel19.Text = "KVK Kurhessen-Waldeck"
        '
        'LinkLabel18
        '
        Me.LinkLabel18.AutoSize = True
        Me.LinkLabel18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel18.Location = New System.Drawing.Point(287, 486)
        Me.LinkLabel18.Name = "LinkLabel18"
        Me.LinkLabel18.Size = New System.Drawing.Size(227, 16)
        Me.LinkLabel18.TabIndex = 57
        Me.LinkLabel18.TabStop = True
        Me.LinkLabel18.Text = "Rheinische Versorgungskassen"
        '
        'LinkLabel17
        '
        Me.LinkLabel17.AutoSize = True
        Me.LinkLabel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel17.Location = New System.Drawing.Point(12, 370)
        Me.LinkLabel17.Name = "LinkLabel17"
        Me.LinkLabel17.Size = New System.Drawing.Size(117, 16)
        Me.LinkLabel17.TabIndex = 56
        Me.LinkLabel17.TabStop = True
        Me.LinkLabel17.Text = "Rheinland-Pfalz"
        '
        'LinkLabel16
        '
        Me.LinkLabel16.AutoSize = True
        Me.LinkLabel16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel16.Location = New System.Drawing.Point(14, 454)
        Me.LinkLabel16.Name = "LinkLabel16"
        Me.LinkLabel16.Size = New System.Drawing.Size(68, 16)
        Me.LinkLabel16.TabIndex = 55
        Me.LinkLabel16.TabStop = True
        Me.LinkLabel16.Text = "Sachsen"
        '
        'LinkLabel15
        '
        Me.LinkLabel15.AutoSize = True
        Me.LinkLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel15.Location = New System.Drawing.Point(14, 163)
        Me.LinkLabel15.Name = "LinkLabel15"
        Me.LinkLabel15.Size = New System.Drawing.Size(57, 16)
        Me.LinkLabel15.TabIndex = 54
        Me.LinkLabel15.TabStop = True
        Me.LinkLabel15.Text = "Bayern"
        '
        'LinkLabel14
        '
        Me.LinkLabel14.AutoSize = True
        Me.LinkLabel14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel14.Location = New System.Drawing.Point(287, 455)
        Me.LinkLabel14.Name = "LinkLabel14"
        Me.LinkLabel14.Size = New System.Drawing.Size(194, 16)
        Me.LinkLabel14.TabIndex = 53
        Me.LinkLabel14.TabStop = True
        Me.LinkLabel14.Text = "Rheinisch Bergischer Kreis"
        '
        'LinkLabel13
        '
        Me.LinkLabel13.AutoSize = True
        Me.LinkLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel13.Location = New System.Drawing.Point(9, 47)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.Size = New System.Drawing.Size(140, 16)
        Me.LinkLabel13.TabIndex = 52
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "Bundesnetzagentur"
        '
        'LinkLabel12
        '
        Me.LinkLabel12.AutoSize = True
        Me.LinkLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel12.Location = New System.Drawing.Point(14, 427)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(116, 16)
        Me.LinkLabel12.TabIndex = 51
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "Sachsen-Anhalt"
        '
        'LinkLabel11
        '
        Me.LinkLabel11.AutoSize = True
        Me.LinkLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel11.Location = New System.Drawing.Point(9, 99)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(92, 16)
        Me.LinkLabel11.TabIndex = 50
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "BVA / BADV"
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel10.Location = New System.Drawing.Point(12, 284)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(190, 16)
        Me.LinkLabel10.TabIndex = 49
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Mecklenburg-Vorpommern"
        '
        'LinkLabel9
        '
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel9.Location = New System.Drawing.Point(287, 515)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(173, 16)
        Me.LinkLabel9.TabIndex = 48
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "VAK Schleswig-Holstein"
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel7.Location = New System.Drawing.Point(287, 22)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(206, 16)
        Me.LinkLabel7.TabIndex = 46
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Download FormForWebFiller"
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel6.Location = New System.Drawing.Point(14, 191)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(48, 16)
        Me.LinkLabel6.TabIndex = 45
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "Berlin"
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel5.Location = New System.Drawing.Point(12, 339)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(150, 16)
        Me.LinkLabel5.TabIndex = 44
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Nordrhein-Westfalen"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.Location = New System.Drawing.Point(12, 312)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(113, 16)
        Me.LinkLabel4.TabIndex = 43
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Niedersachsen"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(310, 47)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(178, 16)
        Me.LinkLabel3.TabIndex = 42
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "www.musterprogramm.example"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(14, 236)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(71, 16)
        Me.LinkLabel1.TabIndex = 41
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Hamburg"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(9, 22)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(116, 16)
        Me.LinkLabel2.TabIndex = 40
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "BW/Vers. Empf."
        '
        'btn_Update
        '
        Me.btn_Update.BackColor = System.Drawing.Color.Crimson
        Me.btn_Update.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Update.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Update.Location = New System.Drawing.Point(916, 598)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(233, 68)
        Me.btn_Update.TabIndex = 116
        Me.btn_Update.Text = "Update"
        Me.btn_Update.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Update.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Update.UseVisualStyleBackColor = False
        Me.btn_Update.Visible = False
        '
        'grp_Info
        '
        Me.grp_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grp_Info.Controls.Add(Me.Label153)
        Me.grp_Info.Controls.Add(Me.lbl_Sicherungspfad)
        Me.grp_Info.Controls.Add(Me.lbl_User)
        Me.grp_Info.Controls.Add(Me.lbl_Programmpfad)
        Me.grp_Info.Controls.Add(Me.lbl_OS)
        Me.grp_Info.Controls.Add(Me.lbl_Info)
        Me.grp_Info.Location = New System.Drawing.Point(1264, 52)
        Me.grp_Info.Name = "grp_Info"
        Me.grp_Info.Size = New System.Drawing.Size(95, 63)
        Me.grp_Info.TabIndex = 118
        Me.grp_Info.TabStop = False
        Me.grp_Info.Visible = False
        '
        'Label153
        '
        Me.Label153.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label153.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Image = My.Resources.Resources.X_24x24
        Me.Label153.Location = New System.Drawing.Point(347, 16)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(30, 24)
        Me.Label153.TabIndex = 114
        '
        'lbl_Sicherungspfad
        '
        Me.lbl_Sicherungspfad.AutoSize = True
        Me.lbl_Sicherungspfad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Sicherungspfad.Location = New System.Drawing.Point(6, 346)
        Me.lbl_Sicherungspfad.Name = "lbl_Sicherungspfad"
        Me.lbl_Sicherungspfad.Size = New System.Drawing.Size(115, 16)
        Me.lbl_Sicherungspfad.TabIndex = 113
        Me.lbl_Sicherungspfad.Text = "Sicherungspfad: "
        Me.lbl_Sicherungspfad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_User
        '
        Me.lbl_User.AutoSize = True
        Me.lbl_User.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_User.Location = New System.Drawing.Point(6, 258)
        Me.lbl_User.Name = "lbl_User"
        Me.lbl_User.Size = New System.Drawing.Size(36, 16)
        Me.lbl_User.TabIndex = 112
        Me.lbl_User.Text = "User"
        Me.lbl_User.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Programmpfad
        '
        Me.lbl_Programmpfad.AutoSize = True
        Me.lbl_Programmpfad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Programmpfad.Location = New System.Drawing.Point(6, 309)
        Me.lbl_Programmpfad.Name = "lbl_Programmpfad"
        Me.lbl_Programmpfad.Size = New System.Drawing.Size(79, 16)
        Me.lbl_Programmpfad.TabIndex = 111
        Me.lbl_Programmpfad.Text = "Programm:"
        Me.lbl_Programmpfad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_OS
        '
        Me.lbl_OS.AutoSize = True
        Me.lbl_OS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_OS.Location = New System.Drawing.Point(6, 281)
        Me.lbl_OS.Name = "lbl_OS"
        Me.lbl_OS.Size = New System.Drawing.Size(50, 16)
        Me.lbl_OS.TabIndex = 110
        Me.lbl_OS.Text = "lbl_OS"
        Me.lbl_OS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Info
        '
        Me.lbl_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Info.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Info.Location = New System.Drawing.Point(30, 22)
        Me.lbl_Info.Name = "lbl_Info"
        Me.lbl_Info.Size = New System.Drawing.Size(56, 38)
        Me.lbl_Info.TabIndex = 109
        Me.lbl_Info.Text = "lb_Info"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'btn_Links_Beihilfe
        '
        Me.btn_Links_Beihilfe.BackColor = System.Drawing.Color.Orange
        Me.btn_Links_Beihilfe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Links_Beihilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Links_Beihilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Links_Beihilfe.Image = My.Resources.Resources.Fernwartung48x48
        Me.btn_Links_Beihilfe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Links_Beihilfe.Location = New System.Drawing.Point(446, 598)
        Me.btn_Links_Beihilfe.Name = "btn_Links_Beihilfe"
        Me.btn_Links_Beihilfe.Size = New System.Drawing.Size(195, 68)
        Me.btn_Links_Beihilfe.TabIndex = 121
        Me.btn_Links_Beihilfe.Text = "Links zu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "den Beihilfestellen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "anzeigen"
        Me.btn_Links_Beihilfe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Links_Beihilfe.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_Links_Beihilfe, "schaltet Anzeige der Links ein/aus")
        Me.btn_Links_Beihilfe.UseVisualStyleBackColor = False
        '
        'lbl_Erstattung_neubrechnen
        '
        Me.lbl_Erstattung_neubrechnen.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl_Erstattung_neubrechnen.BackColor = System.Drawing.Color.LightGreen
        Me.lbl_Erstattung_neubrechnen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Erstattung_neubrechnen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Erstattung_neubrechnen.Image = CType(resources.GetObject("lbl_Erstattung_neubrechnen.Image"), System.Drawing.Image)
        Me.lbl_Erstattung_neubrechnen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_Erstattung_neubrechnen.Location = New System.Drawing.Point(454, 204)
        Me.lbl_Erstattung_neubrechnen.Name = "lbl_Erstattung_neubrechnen"
        Me.lbl_Erstattung_neubrechnen.Size = New System.Drawing.Size(54, 24)
        Me.lbl_Erstattung_neubrechnen.TabIndex = 135
        Me.lbl_Erstattung_neubrechnen.Text = "neu berechnen"
        Me.lbl_Erstattung_neubrechnen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lbl_Erstattung_neubrechnen, "neu berechnen")
        Me.lbl_Erstattung_neubrechnen.Visible = False
        '
        'btn_Scanverknüpfung
        '
        Me.btn_Scanverknüpfung.BackColor = System.Drawing.Color.SeaShell
        Me.btn_Scanverknüpfung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Scanverknüpfung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Scanverknüpfung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Scanverknüpfung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Scanverknüpfung.Image = My.Resources.Resources.Scanner
        Me.btn_Scanverknüpfung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Scanverknüpfung.Location = New System.Drawing.Point(540, 164)
        Me.btn_Scanverknüpfung.Name = "btn_Scanverknüpfung"
        Me.btn_Scanverknüpfung.Size = New System.Drawing.Size(37, 34)
        Me.btn_Scanverknüpfung.TabIndex = 143
        Me.btn_Scanverknüpfung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Scanverknüpfung.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_Scanverknüpfung, "Öffnet das Scanverzeichnis zum Auswählen des Dokuments")
        Me.btn_Scanverknüpfung.UseVisualStyleBackColor = False
        '
        'lbl_Vers_offen
        '
        Me.lbl_Vers_offen.BackColor = System.Drawing.Color.White
        Me.lbl_Vers_offen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_offen.Location = New System.Drawing.Point(678, 185)
        Me.lbl_Vers_offen.Name = "lbl_Vers_offen"
        Me.lbl_Vers_offen.Size = New System.Drawing.Size(98, 22)
        Me.lbl_Vers_offen.TabIndex = 125
        Me.lbl_Vers_offen.Text = "0,00 €"
        Me.lbl_Vers_offen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(615, 165)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(62, 16)
        Me.Label100.TabIndex = 124
        Me.Label100.Text = "Beihilfe"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Beihilfe_offen
        '
        Me.lbl_Beihilfe_offen.BackColor = System.Drawing.Color.White
        Me.lbl_Beihilfe_offen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Beihilfe_offen.Location = New System.Drawing.Point(678, 165)
        Me.lbl_Beihilfe_offen.Name = "lbl_Beihilfe_offen"
        Me.lbl_Beihilfe_offen.Size = New System.Drawing.Size(98, 22)
        Me.lbl_Beihilfe_offen.TabIndex = 123
        Me.lbl_Beihilfe_offen.Text = "0,00 €"
        Me.lbl_Beihilfe_offen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(572, 187)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(105, 16)
        Me.Label94.TabIndex = 126
        Me.Label94.Text = "Versicherung"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(443, 237)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(364, 14)
        Me.Label136.TabIndex = 128
        Me.Label136.Text = "mit Mausklick links Antrag zur Bearbeitung auswählen / rechts löschen"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(1035, 203)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(54, 16)
        Me.Label144.TabIndex = 130
        Me.Label144.Text = "gesamt"
        '
        'lbl_Erstattung_möglich
        '
        Me.lbl_Erstattung_möglich.BackColor = System.Drawing.Color.White
        Me.lbl_Erstattung_möglich.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Erstattung_möglich.Location = New System.Drawing.Point(1095, 201)
        Me.lbl_Erstattung_möglich.Name = "lbl_Erstattung_möglich"
        Me.lbl_Erstattung_möglich.Size = New System.Drawing.Size(98, 22)
        Me.lbl_Erstattung_möglich.TabIndex = 129
        Me.lbl_Erstattung_möglich.Text = "0,00 €"
        Me.lbl_Erstattung_möglich.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label145
        '
        Me.Label145.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(653, 125)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(153, 32)
        Me.Label145.TabIndex = 131
        Me.Label145.Text = "Erstattung zu erwarten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "aus offenen Anträgen"
        '
        'lbl_noch_offen_Anträge
        '
        Me.lbl_noch_offen_Anträge.BackColor = System.Drawing.Color.White
        Me.lbl_noch_offen_Anträge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_noch_offen_Anträge.Location = New System.Drawing.Point(678, 207)
        Me.lbl_noch_offen_Anträge.Name = "lbl_noch_offen_Anträge"
        Me.lbl_noch_offen_Anträge.Size = New System.Drawing.Size(98, 22)
        Me.lbl_noch_offen_Anträge.TabIndex = 133
        Me.lbl_noch_offen_Anträge.Text = "0,00 €"
        Me.lbl_noch_offen_Anträge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label146
        '
        Me.Label146.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(613, 209)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(62, 16)
        Me.Label146.TabIndex = 136
        Me.Label146.Text = "gesamt"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Erstattung_möglich_Beihilfe
        '
        Me.lbl_Erstattung_möglich_Beihilfe.BackColor = System.Drawing.Color.White
        Me.lbl_Erstattung_möglich_Beihilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Erstattung_möglich_Beihilfe.Location = New System.Drawing.Point(1095, 159)
        Me.lbl_Erstattung_möglich_Beihilfe.Name = "lbl_Erstattung_möglich_Beihilfe"
        Me.lbl_Erstattung_möglich_Beihilfe.Size = New System.Drawing.Size(98, 22)
        Me.lbl_Erstattung_möglich_Beihilfe.TabIndex = 137
        Me.lbl_Erstattung_möglich_Beihilfe.Text = "0,00 €"
        Me.lbl_Erstattung_möglich_Beihilfe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Erstattung_möglich_Vers
        '
        Me.lbl_Erstattung_möglich_Vers.BackColor = System.Drawing.Color.White
        Me.lbl_Erstattung_möglich_Vers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Erstattung_möglich_Vers.Location = New System.Drawing.Point(1095, 180)
        Me.lbl_Erstattung_möglich_Vers.Name = "lbl_Erstattung_möglich_Vers"
        Me.lbl_Erstattung_möglich_Vers.Size = New System.Drawing.Size(98, 22)
        Me.lbl_Erstattung_möglich_Vers.TabIndex = 138
        Me.lbl_Erstattung_möglich_Vers.Text = "0,00 €"
        Me.lbl_Erstattung_möglich_Vers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label147
        '
        Me.Label147.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(997, 125)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(84, 32)
        Me.Label147.TabIndex = 139
        Me.Label147.Text = "noch" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "einzureichen"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label148
        '
        Me.Label148.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(1104, 127)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(87, 32)
        Me.Label148.TabIndex = 140
        Me.Label148.Text = "Erstattung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zu erwarten"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(812, 127)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(77, 32)
        Me.Label88.TabIndex = 141
        Me.Label88.Text = "Rechnungen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "nicht bezahlt"
        '
        'lbl_nicht_bezahlt
        '
        Me.lbl_nicht_bezahlt.BackColor = System.Drawing.Color.White
        Me.lbl_nicht_bezahlt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_nicht_bezahlt.Location = New System.Drawing.Point(892, 132)
        Me.lbl_nicht_bezahlt.Name = "lbl_nicht_bezahlt"
        Me.lbl_nicht_bezahlt.Size = New System.Drawing.Size(98, 22)
        Me.lbl_nicht_bezahlt.TabIndex = 142
        Me.lbl_nicht_bezahlt.Text = "0,00 €"
        Me.lbl_nicht_bezahlt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Info_Lizenz
        '
        Me.lbl_Info_Lizenz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Info_Lizenz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Info_Lizenz.Image = CType(resources.GetObject("lbl_Info_Lizenz.Image"), System.Drawing.Image)
        Me.lbl_Info_Lizenz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_Info_Lizenz.Location = New System.Drawing.Point(1146, 9)
        Me.lbl_Info_Lizenz.Name = "lbl_Info_Lizenz"
        Me.lbl_Info_Lizenz.Size = New System.Drawing.Size(141, 34)
        Me.lbl_Info_Lizenz.TabIndex = 109
        Me.lbl_Info_Lizenz.Text = "Programmstatus"
        Me.lbl_Info_Lizenz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_Kosten
        '
        Me.btn_Kosten.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Kosten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Kosten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Kosten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Kosten.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Kosten.Image = My.Resources.Resources.HOUSE
        Me.btn_Kosten.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Kosten.Location = New System.Drawing.Point(15, 334)
        Me.btn_Kosten.Name = "btn_Kosten"
        Me.btn_Kosten.Size = New System.Drawing.Size(213, 61)
        Me.btn_Kosten.TabIndex = 115
        Me.btn_Kosten.Text = "Kostenverwaltung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fahrtkosten u.ä."
        Me.btn_Kosten.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Kosten.UseVisualStyleBackColor = False
        '
        'btn_Prognose
        '
        Me.btn_Prognose.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Prognose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Prognose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Prognose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Prognose.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Prognose.Image = CType(resources.GetObject("btn_Prognose.Image"), System.Drawing.Image)
        Me.btn_Prognose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Prognose.Location = New System.Drawing.Point(235, 262)
        Me.btn_Prognose.Name = "btn_Prognose"
        Me.btn_Prognose.Size = New System.Drawing.Size(202, 61)
        Me.btn_Prognose.TabIndex = 53
        Me.btn_Prognose.Text = "Auswertung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prognose"
        Me.btn_Prognose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Prognose.UseVisualStyleBackColor = False
        '
        'btn_Medikamente
        '
        Me.btn_Medikamente.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Medikamente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Medikamente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Medikamente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Medikamente.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Medikamente.Image = CType(resources.GetObject("btn_Medikamente.Image"), System.Drawing.Image)
        Me.btn_Medikamente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Medikamente.Location = New System.Drawing.Point(235, 400)
        Me.btn_Medikamente.Name = "btn_Medikamente"
        Me.btn_Medikamente.Size = New System.Drawing.Size(202, 61)
        Me.btn_Medikamente.TabIndex = 52
        Me.btn_Medikamente.Text = "Medikamente"
        Me.btn_Medikamente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Medikamente.UseVisualStyleBackColor = False
        '
        'btn_Rechnungen
        '
        Me.btn_Rechnungen.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Rechnungen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Rechnungen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Rechnungen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Rechnungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Rechnungen.Image = My.Resources.Resources.Protokoll_48x48
        Me.btn_Rechnungen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Rechnungen.Location = New System.Drawing.Point(234, 129)
        Me.btn_Rechnungen.Name = "btn_Rechnungen"
        Me.btn_Rechnungen.Size = New System.Drawing.Size(202, 127)
        Me.btn_Rechnungen.TabIndex = 47
        Me.btn_Rechnungen.Text = "Rechnungen/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Einreichungen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beihilfe und" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Versicherung"
        Me.btn_Rechnungen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Rechnungen.UseVisualStyleBackColor = False
        '
        'btn_Lizenz
        '
        Me.btn_Lizenz.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Lizenz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Lizenz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Lizenz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Lizenz.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Lizenz.Image = CType(resources.GetObject("btn_Lizenz.Image"), System.Drawing.Image)
        Me.btn_Lizenz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Lizenz.Location = New System.Drawing.Point(15, 404)
        Me.btn_Lizenz.Name = "btn_Lizenz"
        Me.btn_Lizenz.Size = New System.Drawing.Size(213, 61)
        Me.btn_Lizenz.TabIndex = 46
        Me.btn_Lizenz.Text = "Bestellung, Lizenz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Freischaltung"
        Me.btn_Lizenz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Lizenz.UseVisualStyleBackColor = False
        '
        'btn_Versicherung
        '
        Me.btn_Versicherung.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Versicherung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Versicherung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Versicherung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Versicherung.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Versicherung.Image = CType(resources.GetObject("btn_Versicherung.Image"), System.Drawing.Image)
        Me.btn_Versicherung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Versicherung.Location = New System.Drawing.Point(15, 196)
        Me.btn_Versicherung.Name = "btn_Versicherung"
        Me.btn_Versicherung.Size = New System.Drawing.Size(213, 61)
        Me.btn_Versicherung.TabIndex = 45
        Me.btn_Versicherung.Text = "Daten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Versicherung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_Versicherung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Versicherung.UseVisualStyleBackColor = False
        '
        'btn_Arztbesuche
        '
        Me.btn_Arztbesuche.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Arztbesuche.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Arztbesuche.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Arztbesuche.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Arztbesuche.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Arztbesuche.Image = CType(resources.GetObject("btn_Arztbesuche.Image"), System.Drawing.Image)
        Me.btn_Arztbesuche.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Arztbesuche.Location = New System.Drawing.Point(235, 333)
        Me.btn_Arztbesuche.Name = "btn_Arztbesuche"
        Me.btn_Arztbesuche.Size = New System.Drawing.Size(202, 61)
        Me.btn_Arztbesuche.TabIndex = 41
        Me.btn_Arztbesuche.Text = "Arztbesuche"
        Me.btn_Arztbesuche.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Arztbesuche.UseVisualStyleBackColor = False
        '
        'btn_Adressen
        '
        Me.btn_Adressen.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Adressen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Adressen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Adressen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Adressen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Adressen.Image = My.Resources.Resources.TELEFON
        Me.btn_Adressen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Adressen.Location = New System.Drawing.Point(235, 468)
        Me.btn_Adressen.Name = "btn_Adressen"
        Me.btn_Adressen.Size = New System.Drawing.Size(202, 61)
        Me.btn_Adressen.TabIndex = 40
        Me.btn_Adressen.Text = "Adressen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rechnungsgeber"
        Me.btn_Adressen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Adressen.UseVisualStyleBackColor = False
        '
        'btn_Beihilfe
        '
        Me.btn_Beihilfe.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Beihilfe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Beihilfe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Beihilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Beihilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Beihilfe.Image = My.Resources.Resources.MANGER2
        Me.btn_Beihilfe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Beihilfe.Location = New System.Drawing.Point(15, 264)
        Me.btn_Beihilfe.Name = "btn_Beihilfe"
        Me.btn_Beihilfe.Size = New System.Drawing.Size(213, 61)
        Me.btn_Beihilfe.TabIndex = 39
        Me.btn_Beihilfe.Text = "Daten/Einstellungen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beihilfe"
        Me.btn_Beihilfe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Beihilfe.UseVisualStyleBackColor = False
        '
        'btn_Restaurieren
        '
        Me.btn_Restaurieren.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Restaurieren.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Restaurieren.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Restaurieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Restaurieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Restaurieren.Image = My.Resources.Resources.restaurierung
        Me.btn_Restaurieren.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Restaurieren.Location = New System.Drawing.Point(15, 472)
        Me.btn_Restaurieren.Name = "btn_Restaurieren"
        Me.btn_Restaurieren.Size = New System.Drawing.Size(213, 61)
        Me.btn_Restaurieren.TabIndex = 37
        Me.btn_Restaurieren.Text = "Datensicherung einlesen"
        Me.btn_Restaurieren.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Restaurieren.UseVisualStyleBackColor = False
        '
        'btn_Grunddaten_Personen
        '
        Me.btn_Grunddaten_Personen.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Grunddaten_Personen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Grunddaten_Personen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Grunddaten_Personen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Grunddaten_Personen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Grunddaten_Personen.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Grunddaten_Personen.Image = My.Resources.Resources.MuWKopf
        Me.btn_Grunddaten_Personen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Grunddaten_Personen.Location = New System.Drawing.Point(15, 128)
        Me.btn_Grunddaten_Personen.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Grunddaten_Personen.Name = "btn_Grunddaten_Personen"
        Me.btn_Grunddaten_Personen.Size = New System.Drawing.Size(213, 61)
        Me.btn_Grunddaten_Personen.TabIndex = 1
        Me.btn_Grunddaten_Personen.Text = "Personendaten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und Impfstatus"
        Me.btn_Grunddaten_Personen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Grunddaten_Personen.UseVisualStyleBackColor = False
        '
        'btn_Ende
        '
        Me.btn_Ende.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Ende.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Ende.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Ende.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Ende.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Ende.Image = My.Resources.Resources.ENDE
        Me.btn_Ende.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Ende.Location = New System.Drawing.Point(15, 539)
        Me.btn_Ende.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Ende.Name = "btn_Ende"
        Me.btn_Ende.Size = New System.Drawing.Size(213, 61)
        Me.btn_Ende.TabIndex = 0
        Me.btn_Ende.Text = "Programm ENDE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_Ende.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Ende.UseVisualStyleBackColor = False
        '
        'lbl_Art_Hilfe
        '
        Me.lbl_Art_Hilfe.BackColor = System.Drawing.Color.LightGreen
        Me.lbl_Art_Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Art_Hilfe.Image = My.Resources.Resources.Info48
        Me.lbl_Art_Hilfe.Location = New System.Drawing.Point(454, 163)
        Me.lbl_Art_Hilfe.Name = "lbl_Art_Hilfe"
        Me.lbl_Art_Hilfe.Size = New System.Drawing.Size(37, 34)
        Me.lbl_Art_Hilfe.TabIndex = 111
        '
        'btn_Einstellungen
        '
        Me.btn_Einstellungen.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Einstellungen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Einstellungen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Einstellungen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Einstellungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Einstellungen.Image = My.Resources.Resources.Einstellungen
        Me.btn_Einstellungen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Einstellungen.Location = New System.Drawing.Point(235, 535)
        Me.btn_Einstellungen.Name = "btn_Einstellungen"
        Me.btn_Einstellungen.Size = New System.Drawing.Size(202, 61)
        Me.btn_Einstellungen.TabIndex = 117
        Me.btn_Einstellungen.Text = "Programm-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "einstellungen"
        Me.btn_Einstellungen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Einstellungen.UseVisualStyleBackColor = False
        '
        'lbl_Tabelle_drucken
        '
        Me.lbl_Tabelle_drucken.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Tabelle_drucken.Image = My.Resources.Resources.Drucker48
        Me.lbl_Tabelle_drucken.Location = New System.Drawing.Point(497, 164)
        Me.lbl_Tabelle_drucken.Name = "lbl_Tabelle_drucken"
        Me.lbl_Tabelle_drucken.Size = New System.Drawing.Size(37, 34)
        Me.lbl_Tabelle_drucken.TabIndex = 120
        '
        'btn_EMail
        '
        Me.btn_EMail.BackColor = System.Drawing.Color.Orange
        Me.btn_EMail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_EMail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    End Sub


End Class
