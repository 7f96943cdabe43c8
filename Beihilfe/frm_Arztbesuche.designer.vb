Partial Class frm_Arztbesuche
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Arztbesuche))
        Me.DaGr_Besuche = New System.Windows.Forms.DataGridView()
        Me.xnr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xJahr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xdatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xtermin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xbesuch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xpatient = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xgrund = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bemerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xmedikamente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xKosten = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xKV = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.xScan = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.xArchiv = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.xabgVers = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.xabgBeihilfe = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.xRechnung_erhalten = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.xBemerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xDS_Adresse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grp_Besuche = New System.Windows.Forms.GroupBox()
        Me.tb_Fachrichtung = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btn_Arzt_anzeigen = New System.Windows.Forms.Button()
        Me.btn_GoogleCalendar = New System.Windows.Forms.Button()
        Me.chk_Rechnung_erhalten = New System.Windows.Forms.CheckBox()
        Me.tb_Bemerkung = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.chk_abgerechnet_Vers = New System.Windows.Forms.CheckBox()
        Me.chk_abgerechnet_Beihilfe = New System.Windows.Forms.CheckBox()
        Me.btn_Termin_löschen = New System.Windows.Forms.Button()
        Me.grp_Termin = New System.Windows.Forms.GroupBox()
        Me.grp_Minute = New System.Windows.Forms.GroupBox()
        Me.tb_Minute = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbl_Minute45 = New System.Windows.Forms.Label()
        Me.lbl_Minute30 = New System.Windows.Forms.Label()
        Me.lbl_Minute15 = New System.Windows.Forms.Label()
        Me.lbl_Minute00 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btn_Outlook = New System.Windows.Forms.Button()
        Me.chk_im_Archiv = New System.Windows.Forms.CheckBox()
        Me.lbl_Dokument_löschen = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btn_Scanverknüpfung = New System.Windows.Forms.Button()
        Me.lbl_Scanverknüpfung = New System.Windows.Forms.Label()
        Me.tb_Medikamente = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.grp_Fahrtkosten = New System.Windows.Forms.GroupBox()
        Me.btn_Beleg_Fahrtkosten_drucken = New System.Windows.Forms.Button()
        Me.chk_Steuerrelevant = New System.Windows.Forms.CheckBox()
        Me.lbl_Entfernung = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tb_Fahrtkosten = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rdb_keineFahrtkosten = New System.Windows.Forms.RadioButton()
        Me.rdb_Taxi = New System.Windows.Forms.RadioButton()
        Me.rdb_PKW = New System.Windows.Forms.RadioButton()
        Me.rdb_Öffi = New System.Windows.Forms.RadioButton()
        Me.btn_DatensatzLöschen = New System.Windows.Forms.Button()
        Me.tb_Tätigkeiten = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tb_Grund = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbo_Patient = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbo_Bei = New System.Windows.Forms.ComboBox()
        Me.btn_Arztbesuch_speichern = New System.Windows.Forms.Button()
        Me.btn_Arztbesuche_schließen = New System.Windows.Forms.Button()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.tb_Besuchs_Datum = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.btn_Reset_Grid = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chk_Archiv_anzeigen = New System.Windows.Forms.CheckBox()
        Me.cmd_Hilfe = New System.Windows.Forms.Button()
        Me.btn_Drucke = New System.Windows.Forms.Button()
        Me.btn_NeuerDatensatz = New System.Windows.Forms.Button()
        Me.btn_schließen = New System.Windows.Forms.Button()
        Me.lbl_Besuche = New System.Windows.Forms.Label()
        Me.btn_Fahrtkosten_neu_berechnen = New System.Windows.Forms.Button()
        Me.lbl_Fahrtkosten = New System.Windows.Forms.Label()
        Me.chk_geplante_Besuche = New System.Windows.Forms.CheckBox()
        Me.lbl_Moment_bitte = New System.Windows.Forms.Label()
        Me.lbl_Spalte_Sortierung = New System.Windows.Forms.Label()
        Me.tb_Suchen = New System.Windows.Forms.TextBox()
        Me.lbl_PK_Hilfe = New System.Windows.Forms.Label()
        Me.btn_Ins_Archiv_verschieben = New System.Windows.Forms.Button()
        CType(Me.DaGr_Besuche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_Besuche.SuspendLayout()
        Me.grp_Termin.SuspendLayout()
        Me.grp_Minute.SuspendLayout()
        Me.grp_Fahrtkosten.SuspendLayout()
        Me.SuspendLayout()
        '
        'DaGr_Besuche
        '
        Me.DaGr_Besuche.AllowUserToAddRows = False
        Me.DaGr_Besuche.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DaGr_Besuche.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DaGr_Besuche.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DaGr_Besuche.ColumnHeadersHeight = 41
        Me.DaGr_Besuche.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DaGr_Besuche.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xnr, Me.xJahr, Me.xdatum, Me.xtermin, Me.xbesuch, Me.xpatient, Me.xgrund, Me.Bemerkung, Me.xmedikamente, Me.xKosten, Me.xKV, Me.xScan, Me.xArchiv, Me.xabgVers, Me.xabgBeihilfe, Me.xRechnung_erhalten, Me.xBemerkung, Me.xDS_Adresse})
        Me.DaGr_Besuche.Location = New System.Drawing.Point(110, 55)
        Me.DaGr_Besuche.MultiSelect = False
        Me.DaGr_Besuche.Name = "DaGr_Besuche"
        Me.DaGr_Besuche.ReadOnly = True
        Me.DaGr_Besuche.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DaGr_Besuche.Size = New System.Drawing.Size(313, 505)
        Me.DaGr_Besuche.TabIndex = 44
        Me.DaGr_Besuche.TabStop = False
        '
        'xnr
        '
        Me.xnr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.xnr.DefaultCellStyle = DataGridViewCellStyle2
        Me.xnr.HeaderText = "DS Nr"
        Me.xnr.Name = "xnr"
        Me.xnr.ReadOnly = True
        Me.xnr.Width = 35
        '
        'xJahr
        '
        Me.xJahr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.xJahr.DefaultCellStyle = DataGridViewCellStyle3
        Me.xJahr.HeaderText = "Jahr"
        Me.xJahr.Name = "xJahr"
        Me.xJahr.ReadOnly = True
        Me.xJahr.Width = 32
        '
        'xdatum
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.xdatum.DefaultCellStyle = DataGridViewCellStyle4
        Me.xdatum.HeaderText = "Datum"
        Me.xdatum.Name = "xdatum"
        Me.xdatum.ReadOnly = True
        Me.xdatum.Width = 62
        '
        'xtermin
        '
        Me.xtermin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.xtermin.DefaultCellStyle = DataGridViewCellStyle5
        Me.xtermin.HeaderText = "Termin"
        Me.xtermin.Name = "xtermin"
        Me.xtermin.ReadOnly = True
        Me.xtermin.Width = 48
        '
        'xbesuch
        '
        Me.xbesuch.HeaderText = "Besuch bei"
        Me.xbesuch.Name = "xbesuch"
        Me.xbesuch.ReadOnly = True
        Me.xbesuch.Width = 79
        '
        'xpatient
        '
        Me.xpatient.HeaderText = "Patient"
        Me.xpatient.Name = "xpatient"
        Me.xpatient.ReadOnly = True
        Me.xpatient.Width = 64
        '
        'xgrund
        '
        Me.xgrund.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xgrund.HeaderText = "Grund"
        Me.xgrund.Name = "xgrund"
        Me.xgrund.ReadOnly = True
        Me.xgrund.Width = 150
        '
        'Bemerkung
        '
        Me.Bemerkung.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Bemerkung.DefaultCellStyle = DataGridViewCellStyle6
        Me.Bemerkung.HeaderText = "Arzttätigkeiten"
        Me.Bemerkung.Name = "Bemerkung"
        Me.Bemerkung.ReadOnly = True
        Me.Bemerkung.Width = 200
        '
        'xmedikamente
        '
        Me.xmedikamente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xmedikamente.HeaderText = "Medikamente"
        Me.xmedikamente.Name = "xmedikamente"
        Me.xmedikamente.ReadOnly = True
        Me.xmedikamente.Width = 120
        '
        'xKosten
        '
        Me.xKosten.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "C2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.xKosten.DefaultCellStyle = DataGridViewCellStyle7
        Me.xKosten.HeaderText = "Fahrt- kosten"
        Me.xKosten.Name = "xKosten"
        Me.xKosten.ReadOnly = True
        Me.xKosten.Width = 60
        '
        'xKV
        '
        Me.xKV.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xKV.HeaderText = "in Verw."
        Me.xKV.Name = "xKV"
        Me.xKV.ReadOnly = True
        Me.xKV.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xKV.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.xKV.Width = 40
        '
        'xScan
        '
        Me.xScan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xScan.HeaderText = "Scan"
        Me.xScan.Name = "xScan"
        Me.xScan.ReadOnly = True
        Me.xScan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.xScan.Width = 40
        '
        'xArchiv
        '
        Me.xArchiv.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xArchiv.HeaderText = "im Archiv"
        Me.xArchiv.Name = "xArchiv"
        Me.xArchiv.ReadOnly = True
        Me.xArchiv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.xArchiv.Width = 40
        '
        'xabgVers
        '
        Me.xabgVers.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xabgVers.HeaderText = "abg. Vers"
        Me.xabgVers.Name = "xabgVers"
        Me.xabgVers.ReadOnly = True
        Me.xabgVers.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xabgVers.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.xabgVers.Width = 40
        '
        'xabgBeihilfe
        '
        Me.xabgBeihilfe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xabgBeihilfe.HeaderText = "abg. Beihilfe"
        Me.xabgBeihilfe.Name = "xabgBeihilfe"
        Me.xabgBeihilfe.ReadOnly = True
        Me.xabgBeihilfe.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xabgBeihilfe.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.xabgBeihilfe.Width = 40
        '
        'xRechnung_erhalten
        '
        Me.xRechnung_erhalten.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xRechnung_erhalten.HeaderText = "Rech. erhalten"
        Me.xRechnung_erhalten.Name = "xRechnung_erhalten"
        Me.xRechnung_erhalten.ReadOnly = True
        Me.xRechnung_erhalten.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xRechnung_erhalten.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.xRechnung_erhalten.Width = 40
        '
        'xBemerkung
        '
        Me.xBemerkung.HeaderText = "Bemerkung"
        Me.xBemerkung.Name = "xBemerkung"
        Me.xBemerkung.ReadOnly = True
        Me.xBemerkung.Width = 86
        '
        'xDS_Adresse
        '
        Me.xDS_Adresse.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xDS_Adresse.HeaderText = "DS-Adresse"
        Me.xDS_Adresse.Name = "xDS_Adresse"
        Me.xDS_Adresse.ReadOnly = True
        Me.xDS_Adresse.Width = 5
        '
        'grp_Besuche
        '
        Me.grp_Besuche.BackColor = System.Drawing.Color.Bisque
        Me.grp_Besuche.Controls.Add(Me.tb_Fachrichtung)
        Me.grp_Besuche.Controls.Add(Me.Label10)
        Me.grp_Besuche.Controls.Add(Me.btn_Arzt_anzeigen)
        Me.grp_Besuche.Controls.Add(Me.btn_GoogleCalendar)
        Me.grp_Besuche.Controls.Add(Me.chk_Rechnung_erhalten)
        Me.grp_Besuche.Controls.Add(Me.tb_Bemerkung)
        Me.grp_Besuche.Controls.Add(Me.Label11)
        Me.grp_Besuche.Controls.Add(Me.chk_abgerechnet_Vers)
        Me.grp_Besuche.Controls.Add(Me.chk_abgerechnet_Beihilfe)
        Me.grp_Besuche.Controls.Add(Me.btn_Termin_löschen)
        Me.grp_Besuche.Controls.Add(Me.grp_Termin)
        Me.grp_Besuche.Controls.Add(Me.btn_Outlook)
        Me.grp_Besuche.Controls.Add(Me.chk_im_Archiv)
        Me.grp_Besuche.Controls.Add(Me.lbl_Dokument_löschen)
        Me.grp_Besuche.Controls.Add(Me.Label34)
        Me.grp_Besuche.Controls.Add(Me.btn_Scanverknüpfung)
        Me.grp_Besuche.Controls.Add(Me.lbl_Scanverknüpfung)
        Me.grp_Besuche.Controls.Add(Me.tb_Medikamente)
        Me.grp_Besuche.Controls.Add(Me.Label8)
        Me.grp_Besuche.Controls.Add(Me.grp_Fahrtkosten)
        Me.grp_Besuche.Controls.Add(Me.btn_DatensatzLöschen)
        Me.grp_Besuche.Controls.Add(Me.tb_Tätigkeiten)
        Me.grp_Besuche.Controls.Add(Me.Label5)
        Me.grp_Besuche.Controls.Add(Me.tb_Grund)
        Me.grp_Besuche.Controls.Add(Me.Label4)
        Me.grp_Besuche.Controls.Add(Me.cbo_Patient)
        Me.grp_Besuche.Controls.Add(Me.Label3)
        Me.grp_Besuche.Controls.Add(Me.Label2)
        Me.grp_Besuche.Controls.Add(Me.cbo_Bei)
        Me.grp_Besuche.Controls.Add(Me.btn_Arztbesuch_speichern)
        Me.grp_Besuche.Controls.Add(Me.btn_Arztbesuche_schließen)
        Me.grp_Besuche.Controls.Add(Me.MonthCalendar1)
        Me.grp_Besuche.Controls.Add(Me.tb_Besuchs_Datum)
        Me.grp_Besuche.Controls.Add(Me.Label1)
        Me.grp_Besuche.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Besuche.Location = New System.Drawing.Point(503, 92)
        Me.grp_Besuche.Name = "grp_Besuche"
        Me.grp_Besuche.Size = New System.Drawing.Size(886, 603)
        Me.grp_Besuche.TabIndex = 5
        Me.grp_Besuche.TabStop = False
        Me.grp_Besuche.Text = "Arztbesuche"
        Me.grp_Besuche.Visible = False
        '
        'tb_Fachrichtung
        '
        Me.tb_Fachrichtung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Fachrichtung.Location = New System.Drawing.Point(322, 143)
        Me.tb_Fachrichtung.Name = "tb_Fachrichtung"
        Me.tb_Fachrichtung.Size = New System.Drawing.Size(352, 22)
        Me.tb_Fachrichtung.TabIndex = 147
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(226, 143)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 16)
        Me.Label10.TabIndex = 148
        Me.Label10.Text = "Fachrichtung"
        '
        'btn_Arzt_anzeigen
        '
        Me.btn_Arzt_anzeigen.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Arzt_anzeigen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Arzt_anzeigen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Arzt_anzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Arzt_anzeigen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Arzt_anzeigen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Arzt_anzeigen.Location = New System.Drawing.Point(433, 91)
        Me.btn_Arzt_anzeigen.Name = "btn_Arzt_anzeigen"
        Me.btn_Arzt_anzeigen.Size = New System.Drawing.Size(86, 26)
        Me.btn_Arzt_anzeigen.TabIndex = 146
        Me.btn_Arzt_anzeigen.Text = "anzeigen"
        Me.btn_Arzt_anzeigen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Arzt_anzeigen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_Arzt_anzeigen, "springt zum Arzt ")
        Me.btn_Arzt_anzeigen.UseVisualStyleBackColor = False
        '
        'btn_GoogleCalendar
        '
        Me.btn_GoogleCalendar.BackColor = System.Drawing.Color.LightSalmon
        Me.btn_GoogleCalendar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_GoogleCalendar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_GoogleCalendar.Location = New System.Drawing.Point(15, 427)
        Me.btn_GoogleCalendar.Name = "btn_GoogleCalendar"
        Me.btn_GoogleCalendar.Size = New System.Drawing.Size(175, 56)
        Me.btn_GoogleCalendar.TabIndex = 145
        Me.btn_GoogleCalendar.Text = "geplanten Arztermin " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "im Google Kal" &
    "ender eintragen"
        Me.btn_GoogleCalendar.UseVisualStyleBackColor = False
        Me.btn_GoogleCalendar.Visible = False
        '
        'chk_Rechnung_erhalten
        '
        Me.chk_Rechnung_erhalten.AutoSize = True
        Me.chk_Rechnung_erhalten.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Rechnung_erhalten.Location = New System.Drawing.Point(724, 172)
        Me.chk_Rechnung_erhalten.Name = "chk_Rechnung_erhalten"
        Me.chk_Rechnung_erhalten.Size = New System.Drawing.Size(163, 22)
        Me.chk_Rechnung_erhalten.TabIndex = 144
        Me.chk_Rechnung_erhalten.Text = "Rechnung erhalten"
        Me.chk_Rechnung_erhalten.UseVisualStyleBackColor = True
        '
        'tb_Bemerkung
        '
        Me.tb_Bemerkung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Bemerkung.Location = New System.Drawing.Point(226, 323)
        Me.tb_Bemerkung.Name = "tb_Bemerkung"
        Me.tb_Bemerkung.Size = New System.Drawing.Size(451, 22)
        Me.tb_Bemerkung.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(223, 304)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 16)
        Me.Label11.TabIndex = 143
        Me.Label11.Text = "Bemerkung"
        '
        'chk_abgerechnet_Vers
        '
        Me.chk_abgerechnet_Vers.AutoSize = True
        Me.chk_abgerechnet_Vers.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_abgerechnet_Vers.Location = New System.Drawing.Point(724, 264)
        Me.chk_abgerechnet_Vers.Name = "chk_abgerechnet_Vers"
        Me.chk_abgerechnet_Vers.Size = New System.Drawing.Size(117, 40)
        Me.chk_abgerechnet_Vers.TabIndex = 141
        Me.chk_abgerechnet_Vers.Text = "abgerechnet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "von PKV"
        Me.chk_abgerechnet_Vers.UseVisualStyleBackColor = True
        '
        'chk_abgerechnet_Beihilfe
        '
        Me.chk_abgerechnet_Beihilfe.AutoSize = True
        Me.chk_abgerechnet_Beihilfe.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_abgerechnet_Beihilfe.Location = New System.Drawing.Point(724, 210)
        Me.chk_abgerechnet_Beihilfe.Name = "chk_abgerechnet_Beihilfe"
        Me.chk_abgerechnet_Beihilfe.Size = New System.Drawing.Size(117, 40)
        Me.chk_abgerechnet_Beihilfe.TabIndex = 140
        Me.chk_abgerechnet_Beihilfe.Text = "abgerechnet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "von Beihilfe"
        Me.chk_abgerechnet_Beihilfe.UseVisualStyleBackColor = True
        '
        'btn_Termin_löschen
        '
        Me.btn_Termin_löschen.BackColor = System.Drawing.Color.LightSalmon
        Me.btn_Termin_löschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Termin_löschen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Termin_löschen.Location = New System.Drawing.Point(15, 352)
        Me.btn_Termin_löschen.Name = "btn_Termin_löschen"
        Me.btn_Termin_löschen.Size = New System.Drawing.Size(185, 32)
        Me.btn_Termin_löschen.TabIndex = 139
        Me.btn_Termin_löschen.Text = "Arztermin löschen"
        Me.btn_Termin_löschen.UseVisualStyleBackColor = False
        Me.btn_Termin_löschen.Visible = False
        '
        'grp_Termin
        '
        Me.grp_Termin.Controls.Add(Me.grp_Minute)
        Me.grp_Termin.Controls.Add(Me.Label9)
        Me.grp_Termin.Location = New System.Drawing.Point(12, 489)
        Me.grp_Termin.Name = "grp_Termin"
        Me.grp_Termin.Size = New System.Drawing.Size(805, 87)
        Me.grp_Termin.TabIndex = 138
        Me.grp_Termin.TabStop = False
        Me.grp_Termin.Text = "Uhrzeit wählen"
        Me.grp_Termin.Visible = False
        '
        'grp_Minute
        '
        Me.grp_Minute.Controls.Add(Me.tb_Minute)
        Me.grp_Minute.Controls.Add(Me.Label12)
        Me.grp_Minute.Controls.Add(Me.lbl_Minute45)
        Me.grp_Minute.Controls.Add(Me.lbl_Minute30)
        Me.grp_Minute.Controls.Add(Me.lbl_Minute15)
        Me.grp_Minute.Controls.Add(Me.lbl_Minute00)
        Me.grp_Minute.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Minute.Location = New System.Drawing.Point(616, 11)
        Me.grp_Minute.Name = "grp_Minute"
        Me.grp_Minute.Size = New System.Drawing.Size(183, 71)
        Me.grp_Minute.TabIndex = 62
        Me.grp_Minute.TabStop = False
        Me.grp_Minute.Text = "Minute wählen"
        Me.grp_Minute.Visible = False
        '
        'tb_Minute
        '
        Me.tb_Minute.Location = New System.Drawing.Point(106, 40)
        Me.tb_Minute.MaxLength = 2
        Me.tb_Minute.Name = "tb_Minute"
        Me.tb_Minute.Size = New System.Drawing.Size(29, 22)
        Me.tb_Minute.TabIndex = 66
        Me.tb_Minute.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(83, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 16)
        Me.Label12.TabIndex = 67
        Me.Label12.Text = "genaue Min."
        '
        'lbl_Minute45
        '
        Me.lbl_Minute45.AutoSize = True
        Me.lbl_Minute45.BackColor = System.Drawing.Color.Coral
        Me.lbl_Minute45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Minute45.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Minute45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Minute45.Location = New System.Drawing.Point(42, 46)
        Me.lbl_Minute45.Name = "lbl_Minute45"
        Me.lbl_Minute45.Size = New System.Drawing.Size(24, 18)
        Me.lbl_Minute45.TabIndex = 65
        Me.lbl_Minute45.Text = "45"
        '
        'lbl_Minute30
        '
        Me.lbl_Minute30.AutoSize = True
        Me.lbl_Minute30.BackColor = System.Drawing.Color.Coral
        Me.lbl_Minute30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Minute30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Minute30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Minute30.Location = New System.Drawing.Point(12, 46)
        Me.lbl_Minute30.Name = "lbl_Minute30"
        Me.lbl_Minute30.Size = New System.Drawing.Size(24, 18)
        Me.lbl_Minute30.TabIndex = 64
        Me.lbl_Minute30.Text = "30"
        '
        'lbl_Minute15
        '
        Me.lbl_Minute15.AutoSize = True
        Me.lbl_Minute15.BackColor = System.Drawing.Color.Coral
        Me.lbl_Minute15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Minute15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Minute15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Minute15.Location = New System.Drawing.Point(42, 21)
        Me.lbl_Minute15.Name = "lbl_Minute15"
        Me.lbl_Minute15.Size = New System.Drawing.Size(24, 18)
        Me.lbl_Minute15.TabIndex = 63
        Me.lbl_Minute15.Text = "15"
        '
        'lbl_Minute00
        '
        Me.lbl_Minute00.AutoSize = True
        Me.lbl_Minute00.BackColor = System.Drawing.Color.Coral
        Me.lbl_Minute00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Minute00.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Minute00.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Minute00.Location = New System.Drawing.Point(12, 21)
        Me.lbl_Minute00.Name = "lbl_Minute00"
        Me.lbl_Minute00.Size = New System.Drawing.Size(24, 18)
        Me.lbl_Minute00.TabIndex = 62
        Me.lbl_Minute00.Text = "00"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(256, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(114, 16)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "Stunde setzen...."
        '
        'btn_Outlook
        '
        Me.btn_Outlook.BackColor = System.Drawing.Color.LightSalmon
        Me.btn_Outlook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Outlook.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Outlook.Location = New System.Drawing.Point(15, 382)
        Me.btn_Outlook.Name = "btn_Outlook"
        Me.btn_Outlook.Size = New System.Drawing.Size(175, 46)
        Me.btn_Outlook.TabIndex = 137
        Me.btn_Outlook.Text = "geplanter Arztermin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Outlook eint" &
    "ragen"
        Me.btn_Outlook.UseVisualStyleBackColor = False
        Me.btn_Outlook.Visible = False
        '
        'chk_im_Archiv
        '
        Me.chk_im_Archiv.AutoSize = True
        Me.chk_im_Archiv.Location = New System.Drawing.Point(18, 94)
        Me.chk_im_Archiv.Name = "chk_im_Archiv"
        Me.chk_im_Archiv.Size = New System.Drawing.Size(103, 23)
        Me.chk_im_Archiv.TabIndex = 129
        Me.chk_im_Archiv.Text = "ins Archiv"
        Me.chk_im_Archiv.UseVisualStyleBackColor = True
        '
        'lbl_Dokument_löschen
        '
        Me.lbl_Dokument_löschen.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_Dokument_löschen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Dokument_löschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_Dokument_löschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Dokument_löschen.Image = CType(resources.GetObject("lbl_Dokument_löschen.Image"), System.Drawing.Image)
        Me.lbl_Dokument_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Dokument_löschen.Location = New System.Drawing.Point(518, 22)
        Me.lbl_Dokument_löschen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Dokument_löschen.Name = "lbl_Dokument_löschen"
        Me.lbl_Dokument_löschen.Size = New System.Drawing.Size(28, 23)
        Me.lbl_Dokument_löschen.TabIndex = 128
        Me.lbl_Dokument_löschen.Text = "-"
        Me.lbl_Dokument_löschen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.lbl_Dokument_löschen, "Verknüpfung löschen")
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(351, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(147, 16)
        Me.Label34.TabIndex = 127
        Me.Label34.Text = "gescanntes Dokument"
        '
        'btn_Scanverknüpfung
        '
        Me.btn_Scanverknüpfung.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Scanverknüpfung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Scanverknüpfung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Scanverknüpfung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Scanverknüpfung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Scanverknüpfung.Image = My.Resources.Resources.Scanner
        Me.btn_Scanverknüpfung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Scanverknüpfung.Location = New System.Drawing.Point(300, 47)
        Me.btn_Scanverknüpfung.Name = "btn_Scanverknüpfung"
        Me.btn_Scanverknüpfung.Size = New System.Drawing.Size(45, 38)
        Me.btn_Scanverknüpfung.TabIndex = 126
        Me.btn_Scanverknüpfung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Scanverknüpfung.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_Scanverknüpfung, "Öffnet das Scanverzeichnis zum Auswählen des Dokuments")
        Me.btn_Scanverknüpfung.UseVisualStyleBackColor = False
        '
        'lbl_Scanverknüpfung
        '
        Me.lbl_Scanverknüpfung.BackColor = System.Drawing.Color.White
        Me.lbl_Scanverknüpfung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Scanverknüpfung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Scanverknüpfung.Location = New System.Drawing.Point(347, 48)
        Me.lbl_Scanverknüpfung.Name = "lbl_Scanverknüpfung"
        Me.lbl_Scanverknüpfung.Size = New System.Drawing.Size(533, 37)
        Me.lbl_Scanverknüpfung.TabIndex = 125
        Me.ToolTip1.SetToolTip(Me.lbl_Scanverknüpfung, "Mausklick öffnet das Dokument")
        '
        'tb_Medikamente
        '
        Me.tb_Medikamente.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Medikamente.Location = New System.Drawing.Point(225, 275)
        Me.tb_Medikamente.Name = "tb_Medikamente"
        Me.tb_Medikamente.Size = New System.Drawing.Size(451, 22)
        Me.tb_Medikamente.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(222, 256)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(180, 16)
        Me.Label8.TabIndex = 58
        Me.Label8.Text = "Medikamente verschrieben"
        '
        'grp_Fahrtkosten
        '
        Me.grp_Fahrtkosten.Controls.Add(Me.btn_Beleg_Fahrtkosten_drucken)
        Me.grp_Fahrtkosten.Controls.Add(Me.chk_Steuerrelevant)
        Me.grp_Fahrtkosten.Controls.Add(Me.lbl_Entfernung)
        Me.grp_Fahrtkosten.Controls.Add(Me.Label7)
        Me.grp_Fahrtkosten.Controls.Add(Me.tb_Fahrtkosten)
        Me.grp_Fahrtkosten.Controls.Add(Me.Label6)
        Me.grp_Fahrtkosten.Controls.Add(Me.rdb_keineFahrtkosten)
        Me.grp_Fahrtkosten.Controls.Add(Me.rdb_Taxi)
        Me.grp_Fahrtkosten.Controls.Add(Me.rdb_PKW)
        Me.grp_Fahrtkosten.Controls.Add(Me.rdb_Öffi)
        Me.grp_Fahrtkosten.Location = New System.Drawing.Point(229, 363)
        Me.grp_Fahrtkosten.Name = "grp_Fahrtkosten"
        Me.grp_Fahrtkosten.Size = New System.Drawing.Size(600, 131)
        Me.grp_Fahrtkosten.TabIndex = 56
        Me.grp_Fahrtkosten.TabStop = False
        Me.grp_Fahrtkosten.Text = "Fahrtkosten"
        '
        'btn_Beleg_Fahrtkosten_drucken
        '
        Me.btn_Beleg_Fahrtkosten_drucken.BackColor = System.Drawing.Color.LightSalmon
        Me.btn_Beleg_Fahrtkosten_drucken.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Beleg_Fahrtkosten_drucken.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Beleg_Fahrtkosten_drucken.Image = My.Resources.Resources.Drucker48
        Me.btn_Beleg_Fahrtkosten_drucken.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Beleg_Fahrtkosten_drucken.Location = New System.Drawing.Point(362, 82)
        Me.btn_Beleg_Fahrtkosten_drucken.Name = "btn_Beleg_Fahrtkosten_drucken"
        Me.btn_Beleg_Fahrtkosten_drucken.Size = New System.Drawing.Size(232, 44)
        Me.btn_Beleg_Fahrtkosten_drucken.TabIndex = 140
        Me.btn_Beleg_Fahrtkosten_drucken.Text = "Beleg Fahrtkosten drucken"
        Me.btn_Beleg_Fahrtkosten_drucken.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Beleg_Fahrtkosten_drucken.UseVisualStyleBackColor = False
        '
        'chk_Steuerrelevant
        '
        Me.chk_Steuerrelevant.AutoSize = True
        Me.chk_Steuerrelevant.Enabled = False
        Me.chk_Steuerrelevant.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Steuerrelevant.Location = New System.Drawing.Point(362, 18)
        Me.chk_Steuerrelevant.Name = "chk_Steuerrelevant"
        Me.chk_Steuerrelevant.Size = New System.Drawing.Size(205, 58)
        Me.chk_Steuerrelevant.TabIndex = 58
        Me.chk_Steuerrelevant.Text = "Steuerrelevant" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(in die Kostenverwa" &
    "ltung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "übernehmen/löschen)"
        Me.chk_Steuerrelevant.UseVisualStyleBackColor = True
        '
        'lbl_Entfernung
        '
        Me.lbl_Entfernung.BackColor = System.Drawing.Color.White
        Me.lbl_Entfernung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Entfernung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Entfernung.Location = New System.Drawing.Point(266, 50)
        Me.lbl_Entfernung.Name = "lbl_Entfernung"
        Me.lbl_Entfernung.Size = New System.Drawing.Size(57, 21)
        Me.lbl_Entfernung.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(241, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 16)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "gefahrene KM"
        '
        'tb_Fahrtkosten
        '
        Me.tb_Fahrtkosten.Location = New System.Drawing.Point(266, 95)
        Me.tb_Fahrtkosten.Name = "tb_Fahrtkosten"
        Me.tb_Fahrtkosten.Size = New System.Drawing.Size(72, 26)
        Me.tb_Fahrtkosten.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(263, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 16)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Summe"
        '
        'rdb_keineFahrtkosten
        '
        Me.rdb_keineFahrtkosten.AutoSize = True
        Me.rdb_keineFahrtkosten.Checked = True
        Me.rdb_keineFahrtkosten.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_keineFahrtkosten.Location = New System.Drawing.Point(16, 25)
        Me.rdb_keineFahrtkosten.Name = "rdb_keineFahrtkosten"
        Me.rdb_keineFahrtkosten.Size = New System.Drawing.Size(139, 20)
        Me.rdb_keineFahrtkosten.TabIndex = 3
        Me.rdb_keineFahrtkosten.TabStop = True
        Me.rdb_keineFahrtkosten.Text = "keine Fahrtkosten"
        Me.rdb_keineFahrtkosten.UseVisualStyleBackColor = True
        '
        'rdb_Taxi
        '
        Me.rdb_Taxi.AutoSize = True
        Me.rdb_Taxi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Taxi.Location = New System.Drawing.Point(16, 77)
        Me.rdb_Taxi.Name = "rdb_Taxi"
        Me.rdb_Taxi.Size = New System.Drawing.Size(53, 20)
        Me.rdb_Taxi.TabIndex = 2
        Me.rdb_Taxi.Text = "Taxi"
        Me.rdb_Taxi.UseVisualStyleBackColor = True
        '
        'rdb_PKW
        '
        Me.rdb_PKW.AutoSize = True
        Me.rdb_PKW.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_PKW.Location = New System.Drawing.Point(16, 51)
        Me.rdb_PKW.Name = "rdb_PKW"
        Me.rdb_PKW.Size = New System.Drawing.Size(85, 20)
        Me.rdb_PKW.TabIndex = 1
        Me.rdb_PKW.Text = "eig. PKW"
        Me.rdb_PKW.UseVisualStyleBackColor = True
        '
        'rdb_Öffi
        '
        Me.rdb_Öffi.AutoSize = True
        Me.rdb_Öffi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Öffi.Location = New System.Drawing.Point(16, 101)
        Me.rdb_Öffi.Name = "rdb_Öffi"
        Me.rdb_Öffi.Size = New System.Drawing.Size(188, 20)
        Me.rdb_Öffi.TabIndex = 0
        Me.rdb_Öffi.Text = "öffentliche Verkehrsmittel"
        Me.rdb_Öffi.UseVisualStyleBackColor = True
        '
        'btn_DatensatzLöschen
        '
        Me.btn_DatensatzLöschen.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_DatensatzLöschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_DatensatzLöschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_DatensatzLöschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_DatensatzLöschen.Image = My.Resources.Resources.löschen48
        Me.btn_DatensatzLöschen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_DatensatzLöschen.Location = New System.Drawing.Point(200, 27)
        Me.btn_DatensatzLöschen.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_DatensatzLöschen.Name = "btn_DatensatzLöschen"
        Me.btn_DatensatzLöschen.Size = New System.Drawing.Size(91, 60)
        Me.btn_DatensatzLöschen.TabIndex = 55
        Me.btn_DatensatzLöschen.Text = "löschen"
        Me.btn_DatensatzLöschen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_DatensatzLöschen.UseVisualStyleBackColor = False
        '
        'tb_Tätigkeiten
        '
        Me.tb_Tätigkeiten.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Tätigkeiten.Location = New System.Drawing.Point(225, 229)
        Me.tb_Tätigkeiten.Name = "tb_Tätigkeiten"
        Me.tb_Tätigkeiten.Size = New System.Drawing.Size(451, 22)
        Me.tb_Tätigkeiten.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(219, 210)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 16)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Tätigkeiten"
        '
        'tb_Grund
        '
        Me.tb_Grund.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Grund.Location = New System.Drawing.Point(223, 185)
        Me.tb_Grund.Name = "tb_Grund"
        Me.tb_Grund.Size = New System.Drawing.Size(451, 22)
        Me.tb_Grund.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(220, 170)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 16)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Grund"
        '
        'cbo_Patient
        '
        Me.cbo_Patient.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Patient.FormattingEnabled = True
        Me.cbo_Patient.Location = New System.Drawing.Point(528, 116)
        Me.cbo_Patient.MaxDropDownItems = 10
        Me.cbo_Patient.Name = "cbo_Patient"
        Me.cbo_Patient.Size = New System.Drawing.Size(295, 24)
        Me.cbo_Patient.Sorted = True
        Me.cbo_Patient.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(525, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 16)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Patient"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(230, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 16)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "bei"
        '
        'cbo_Bei
        '
        Me.cbo_Bei.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Bei.FormattingEnabled = True
        Me.cbo_Bei.Location = New System.Drawing.Point(226, 116)
        Me.cbo_Bei.MaxDropDownItems = 29
        Me.cbo_Bei.Name = "cbo_Bei"
        Me.cbo_Bei.Size = New System.Drawing.Size(293, 24)
        Me.cbo_Bei.Sorted = True
        Me.cbo_Bei.TabIndex = 2
        '
        'btn_Arztbesuch_speichern
        '
        Me.btn_Arztbesuch_speichern.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Arztbesuch_speichern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Arztbesuch_speichern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Arztbesuch_speichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Arztbesuch_speichern.Image = My.Resources.Resources.dateiSpeichern
        Me.btn_Arztbesuch_speichern.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Arztbesuch_speichern.Location = New System.Drawing.Point(99, 27)
        Me.btn_Arztbesuch_speichern.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_Arztbesuch_speichern.Name = "btn_Arztbesuch_speichern"
        Me.btn_Arztbesuch_speichern.Size = New System.Drawing.Size(91, 60)
        Me.btn_Arztbesuch_speichern.TabIndex = 47
        Me.btn_Arztbesuch_speichern.Text = "speichern"
        Me.btn_Arztbesuch_speichern.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Arztbesuch_speichern.UseVisualStyleBackColor = False
        '
        'btn_Arztbesuche_schließen
        '
        Me.btn_Arztbesuche_schließen.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Arztbesuche_schließen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Arztbesuche_schließen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Arztbesuche_schließen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Arztbesuche_schließen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Arztbesuche_schließen.Image = My.Resources.Resources.Pfeil_links_48x48
        Me.btn_Arztbesuche_schließen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Arztbesuche_schließen.Location = New System.Drawing.Point(18, 28)
        Me.btn_Arztbesuche_schließen.Name = "btn_Arztbesuche_schließen"
        Me.btn_Arztbesuche_schließen.Size = New System.Drawing.Size(68, 59)
        Me.btn_Arztbesuche_schließen.TabIndex = 15
        Me.btn_Arztbesuche_schließen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Arztbesuche_schließen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Arztbesuche_schließen.UseVisualStyleBackColor = False
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.CausesValidation = False
        Me.MonthCalendar1.Location = New System.Drawing.Point(12, 166)
        Me.MonthCalendar1.MaxSelectionCount = 1
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 2
        '
        'tb_Besuchs_Datum
        '
        Me.tb_Besuchs_Datum.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Besuchs_Datum.Location = New System.Drawing.Point(18, 143)
        Me.tb_Besuchs_Datum.Name = "tb_Besuchs_Datum"
        Me.tb_Besuchs_Datum.Size = New System.Drawing.Size(80, 22)
        Me.tb_Besuchs_Datum.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 124)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Datum"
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
        'btn_Reset_Grid
        '
        Me.btn_Reset_Grid.BackColor = System.Drawing.Color.Silver
        Me.btn_Reset_Grid.Enabled = False
        Me.btn_Reset_Grid.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Reset_Grid.Location = New System.Drawing.Point(3, 247)
        Me.btn_Reset_Grid.Name = "btn_Reset_Grid"
        Me.btn_Reset_Grid.Size = New System.Drawing.Size(70, 59)
        Me.btn_Reset_Grid.TabIndex = 63
        Me.btn_Reset_Grid.Text = "Tabelle Reset"
        Me.btn_Reset_Grid.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'chk_Archiv_anzeigen
        '
        Me.chk_Archiv_anzeigen.AutoSize = True
        Me.chk_Archiv_anzeigen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Archiv_anzeigen.Location = New System.Drawing.Point(266, 29)
        Me.chk_Archiv_anzeigen.Name = "chk_Archiv_anzeigen"
        Me.chk_Archiv_anzeigen.Size = New System.Drawing.Size(153, 19)
        Me.chk_Archiv_anzeigen.TabIndex = 113
        Me.chk_Archiv_anzeigen.Text = "alle Besuche anzeigen"
        Me.chk_Archiv_anzeigen.UseVisualStyleBackColor = True
        '
        'cmd_Hilfe
        '
        Me.cmd_Hilfe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd_Hilfe.Cursor = System.Windows.Forms.Cursors.Help
        Me.cmd_Hilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Hilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Hilfe.Image = My.Resources.Resources.Fragezeichen48
        Me.cmd_Hilfe.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_Hilfe.Location = New System.Drawing.Point(3, 323)
        Me.cmd_Hilfe.Name = "cmd_Hilfe"
        Me.cmd_Hilfe.Size = New System.Drawing.Size(70, 59)
        Me.cmd_Hilfe.TabIndex = 64
        Me.cmd_Hilfe.Text = "Hilfe"
        Me.cmd_Hilfe.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_Hilfe.UseVisualStyleBackColor = False
        '
        'btn_Drucke
        '
        Me.btn_Drucke.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Drucke.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Drucke.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Drucke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Drucke.Image = My.Resources.Resources.Drucker48
        Me.btn_Drucke.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Drucke.Location = New System.Drawing.Point(3, 168)
        Me.btn_Drucke.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_Drucke.Name = "btn_Drucke"
        Me.btn_Drucke.Size = New System.Drawing.Size(70, 59)
        Me.btn_Drucke.TabIndex = 47
        Me.btn_Drucke.Text = "Liste"
        Me.btn_Drucke.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Drucke.UseVisualStyleBackColor = False
        '
        'btn_NeuerDatensatz
        '
        Me.btn_NeuerDatensatz.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_NeuerDatensatz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NeuerDatensatz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NeuerDatensatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NeuerDatensatz.Image = My.Resources.Resources.neuerDS
        Me.btn_NeuerDatensatz.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_NeuerDatensatz.Location = New System.Drawing.Point(3, 92)
        Me.btn_NeuerDatensatz.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_NeuerDatensatz.Name = "btn_NeuerDatensatz"
        Me.btn_NeuerDatensatz.Size = New System.Drawing.Size(70, 59)
        Me.btn_NeuerDatensatz.TabIndex = 46
        Me.btn_NeuerDatensatz.Text = "neu"
        Me.btn_NeuerDatensatz.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_NeuerDatensatz.UseVisualStyleBackColor = False
        '
        'btn_schließen
        '
        Me.btn_schließen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_schließen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_schließen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_schließen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_schließen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_schließen.Image = My.Resources.Resources.Pfeil_links_48x48
        Me.btn_schließen.Location = New System.Drawing.Point(3, 18)
        Me.btn_schließen.Name = "btn_schließen"
        Me.btn_schließen.Size = New System.Drawing.Size(70, 59)
        Me.btn_schließen.TabIndex = 14
        Me.btn_schließen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_schließen.UseVisualStyleBackColor = False
        '
        'lbl_Besuche
        '
        Me.lbl_Besuche.AutoSize = True
        Me.lbl_Besuche.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Besuche.Location = New System.Drawing.Point(79, 6)
        Me.lbl_Besuche.Name = "lbl_Besuche"
        Me.lbl_Besuche.Size = New System.Drawing.Size(108, 16)
        Me.lbl_Besuche.TabIndex = 114
        Me.lbl_Besuche.Text = "anzahl besuche"
        '
        'btn_Fahrtkosten_neu_berechnen
        '
        Me.btn_Fahrtkosten_neu_berechnen.BackColor = System.Drawing.Color.LightSalmon
        Me.btn_Fahrtkosten_neu_berechnen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Fahrtkosten_neu_berechnen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Fahrtkosten_neu_berechnen.Location = New System.Drawing.Point(454, 2)
        Me.btn_Fahrtkosten_neu_berechnen.Name = "btn_Fahrtkosten_neu_berechnen"
        Me.btn_Fahrtkosten_neu_berechnen.Size = New System.Drawing.Size(322, 26)
        Me.btn_Fahrtkosten_neu_berechnen.TabIndex = 140
        Me.btn_Fahrtkosten_neu_berechnen.Text = "Fahrtkosten mit km-Pauschale neu berechnen"
        Me.btn_Fahrtkosten_neu_berechnen.UseVisualStyleBackColor = False
        '
        'lbl_Fahrtkosten
        '
        Me.lbl_Fahrtkosten.AutoSize = True
        Me.lbl_Fahrtkosten.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Fahrtkosten.Location = New System.Drawing.Point(575, 29)
        Me.lbl_Fahrtkosten.Name = "lbl_Fahrtkosten"
        Me.lbl_Fahrtkosten.Size = New System.Drawing.Size(49, 16)
        Me.lbl_Fahrtkosten.TabIndex = 141
        Me.lbl_Fahrtkosten.Text = "Datum"
        Me.lbl_Fahrtkosten.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chk_geplante_Besuche
        '
        Me.chk_geplante_Besuche.AutoSize = True
        Me.chk_geplante_Besuche.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_geplante_Besuche.Location = New System.Drawing.Point(266, 7)
        Me.chk_geplante_Besuche.Name = "chk_geplante_Besuche"
        Me.chk_geplante_Besuche.Size = New System.Drawing.Size(182, 19)
        Me.chk_geplante_Besuche.TabIndex = 142
        Me.chk_geplante_Besuche.Text = "geplante Besuche anzeigen"
        Me.chk_geplante_Besuche.UseVisualStyleBackColor = True
        '
        'lbl_Moment_bitte
        '
        Me.lbl_Moment_bitte.AutoSize = True
        Me.lbl_Moment_bitte.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Moment_bitte.Location = New System.Drawing.Point(339, 117)
        Me.lbl_Moment_bitte.Name = "lbl_Moment_bitte"
        Me.lbl_Moment_bitte.Size = New System.Drawing.Size(270, 34)
        Me.lbl_Moment_bitte.TabIndex = 167
        Me.lbl_Moment_bitte.Text = "Moment bitte ........"
        Me.lbl_Moment_bitte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Moment_bitte.Visible = False
        '
        'lbl_Spalte_Sortierung
        '
        Me.lbl_Spalte_Sortierung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_Spalte_Sortierung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Spalte_Sortierung.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Spalte_Sortierung.Location = New System.Drawing.Point(989, 1)
        Me.lbl_Spalte_Sortierung.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Spalte_Sortierung.Name = "lbl_Spalte_Sortierung"
        Me.lbl_Spalte_Sortierung.Size = New System.Drawing.Size(335, 20)
        Me.lbl_Spalte_Sortierung.TabIndex = 169
        Me.lbl_Spalte_Sortierung.Text = "suchen in Spalte"
        Me.lbl_Spalte_Sortierung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Suchen
        '
        Me.tb_Suchen.Enabled = False
        Me.tb_Suchen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Suchen.Location = New System.Drawing.Point(1143, 28)
        Me.tb_Suchen.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_Suchen.MaxLength = 50
        Me.tb_Suchen.Name = "tb_Suchen"
        Me.tb_Suchen.Size = New System.Drawing.Size(181, 22)
        Me.tb_Suchen.TabIndex = 168
        Me.tb_Suchen.TabStop = False
        '
        'lbl_PK_Hilfe
        '
        Me.lbl_PK_Hilfe.Image = My.Resources.Resources.Info48
        Me.lbl_PK_Hilfe.Location = New System.Drawing.Point(1331, 6)
        Me.lbl_PK_Hilfe.Name = "lbl_PK_Hilfe"
        Me.lbl_PK_Hilfe.Size = New System.Drawing.Size(34, 34)
        Me.lbl_PK_Hilfe.TabIndex = 170
        '
        'btn_Ins_Archiv_verschieben
        '
        Me.btn_Ins_Archiv_verschieben.BackColor = System.Drawing.Color.Coral
        Me.btn_Ins_Archiv_verschieben.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Ins_Archiv_verschieben.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Ins_Archiv_verschieben.Location = New System.Drawing.Point(787, 2)
        Me.btn_Ins_Archiv_verschieben.Name = "btn_Ins_Archiv_verschieben"
        Me.btn_Ins_Archiv_verschieben.Size = New System.Drawing.Size(164, 42)
        Me.btn_Ins_Archiv_verschieben.TabIndex = 171
        Me.btn_Ins_Archiv_verschieben.Text = "Auswahl ins Archiv" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "verschieben oder löschen"
        Me.btn_Ins_Archiv_verschieben.UseVisualStyleBackColor = False
        Me.btn_Ins_Archiv_verschieben.Visible = False
        '
        'frm_Arztbesuche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1632, 621)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_Ins_Archiv_verschieben)
        Me.Controls.Add(Me.lbl_Spalte_Sortierung)
        Me.Controls.Add(Me.tb_Suchen)
        Me.Controls.Add(Me.lbl_PK_Hilfe)
        Me.Controls.Add(Me.chk_geplante_Besuche)
        Me.Controls.Add(Me.lbl_Fahrtkosten)
        Me.Controls.Add(Me.btn_Fahrtkosten_neu_berechnen)
        Me.Controls.Add(Me.lbl_Besuche)
        Me.Controls.Add(Me.chk_Archiv_anzeigen)
        Me.Controls.Add(Me.cmd_Hilfe)
        Me.Controls.Add(Me.btn_Reset_Grid)
        Me.Controls.Add(Me.btn_Drucke)
        Me.Controls.Add(Me.grp_Besuche)
        Me.Controls.Add(Me.btn_NeuerDatensatz)
        Me.Controls.Add(Me.DaGr_Besuche)
        Me.Controls.Add(Me.btn_schließen)
        Me.Controls.Add(Me.lbl_Moment_bitte)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_Arztbesuche"
        Me.Text = "   Arztbesuche"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DaGr_Besuche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Besuche.ResumeLayout(False)
        Me.grp_Besuche.PerformLayout()
        Me.grp_Termin.ResumeLayout(False)
        Me.grp_Termin.PerformLayout()
        Me.grp_Minute.ResumeLayout(False)
        Me.grp_Minute.PerformLayout()
        Me.grp_Fahrtkosten.ResumeLayout(False)
        Me.grp_Fahrtkosten.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
