Partial Class frm_Kosten
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Kosten))
        Me.DaGr_Kosten = New System.Windows.Forms.DataGridView()
        Me.datennr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xJahr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBeihilfeberechtigter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xDatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBeleg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBelegart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xSumme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xoffen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xsteuerrelevant = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.xZuzahlungrelevant = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.xKosten = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xGrund = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xPatient = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xRechnungsgeber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBemerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xQuelle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xDSQuelle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xArchiv = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.xScans = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.grp_Kosten = New System.Windows.Forms.GroupBox()
        Me.btn_zum_Rechnungsgeber = New System.Windows.Forms.Button()
        Me.tb_Summe_nicht_erstattet = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.chk_Archiv = New System.Windows.Forms.CheckBox()
        Me.btn_Fahrtkosten = New System.Windows.Forms.Button()
        Me.grp_Fahrtkosten = New System.Windows.Forms.GroupBox()
        Me.tb_Entfernung = New System.Windows.Forms.TextBox()
        Me.rdb_keine_Fahrtkosten = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.rdb_Taxi = New System.Windows.Forms.RadioButton()
        Me.rdb_PKW = New System.Windows.Forms.RadioButton()
        Me.rdb_ÖPNV = New System.Windows.Forms.RadioButton()
        Me.tb_Jahr = New System.Windows.Forms.TextBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.dtp_Datum = New System.Windows.Forms.DateTimePicker()
        Me.btn_zur_Quelle = New System.Windows.Forms.Button()
        Me.chk_Zuzahlungsrelevant = New System.Windows.Forms.CheckBox()
        Me.btn_Eigenbeleg = New System.Windows.Forms.Button()
        Me.lbl_Belegart = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbo_Rechnungsgeber = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tb_BelegNr = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_Kostenart_löschen = New System.Windows.Forms.Label()
        Me.tb_Kostenart = New System.Windows.Forms.TextBox()
        Me.lst_Kostenart = New System.Windows.Forms.ListBox()
        Me.lbl_Kostengrund_löschen = New System.Windows.Forms.Label()
        Me.tb_Kostengrund = New System.Windows.Forms.TextBox()
        Me.lst_Kostengrund = New System.Windows.Forms.ListBox()
        Me.lbl_Dokument_löschen = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btn_Scanverknüpfung = New System.Windows.Forms.Button()
        Me.lbl_Scanverknüpfung = New System.Windows.Forms.Label()
        Me.cbo_Patient = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chk_Steuerrelevant = New System.Windows.Forms.CheckBox()
        Me.tb_Summe = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn_DatensatzLöschen = New System.Windows.Forms.Button()
        Me.tb_Bemerkung = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_Kosten_speichern = New System.Windows.Forms.Button()
        Me.btn_Kosten_schließen = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Gesamtsumme = New System.Windows.Forms.Label()
        Me.lbl_Summe_steuerrelevant = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btn_Reset_Grid = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.lbl_Summe_zuzahlungsrelevant = New System.Windows.Forms.Label()
        Me.cmd_Hilfe = New System.Windows.Forms.Button()
        Me.btn_Drucke = New System.Windows.Forms.Button()
        Me.btn_NeuerDatensatz = New System.Windows.Forms.Button()
        Me.btn_schließen = New System.Windows.Forms.Button()
        Me.chk_alle_anzeigen = New System.Windows.Forms.CheckBox()
        Me.lbl_Video = New System.Windows.Forms.Label()
        Me.lbl_Summe_nichterstattet = New System.Windows.Forms.Label()
        Me.grp_Selbstbehalt = New System.Windows.Forms.GroupBox()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbl_Summe_zumutbare_Belastung = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.grp_Stufe3 = New System.Windows.Forms.GroupBox()
        Me.lbl_zumutbar_Stufe3 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbl_Prozent_Stufe3 = New System.Windows.Forms.Label()
        Me.lbl_Einkommen_Stufe3 = New System.Windows.Forms.Label()
        Me.grp_Stufe2 = New System.Windows.Forms.GroupBox()
        Me.lbl_zumutbar_Stufe2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbl_Prozent_Stufe2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbl_Einkommen_Stufe2 = New System.Windows.Forms.Label()
        Me.grp_Stufe1 = New System.Windows.Forms.GroupBox()
        Me.lbl_zumutbar_Stufe1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl_Prozent_Stufe1 = New System.Windows.Forms.Label()
        Me.lbl_Einkommen_Stufe1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdb_Splittingtabelle = New System.Windows.Forms.RadioButton()
        Me.rdb_Grundtabelle = New System.Windows.Forms.RadioButton()
        Me.rdb_Kinder3 = New System.Windows.Forms.RadioButton()
        Me.rdb_Kinder1 = New System.Windows.Forms.RadioButton()
        Me.rdb_Kinder0 = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tb_Einkünfte = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btn_Berechnung_zumutbare_Belastung_schließen = New System.Windows.Forms.Button()
        Me.lbl_zumutbare_Belastung_berechnen = New System.Windows.Forms.Label()
        Me.lbl_Summe_Selbstbehalt = New System.Windows.Forms.Label()
        Me.btn_Hilfe_steuer = New System.Windows.Forms.Button()
        Me.btn_Druck_Steuerliste = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.chk_Archiv_anzeigen = New System.Windows.Forms.CheckBox()
        Me.btn_für_Archiv_auswählen = New System.Windows.Forms.Button()
        Me.btn_Ins_Archiv_verschieben = New System.Windows.Forms.Button()
        Me.btn_spezial = New System.Windows.Forms.Button()
        Me.lbl_Moment_bitte = New System.Windows.Forms.Label()
        CType(Me.DaGr_Kosten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_Kosten.SuspendLayout()
        Me.grp_Fahrtkosten.SuspendLayout()
        Me.grp_Selbstbehalt.SuspendLayout()
        Me.grp_Stufe3.SuspendLayout()
        Me.grp_Stufe2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grp_Stufe1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DaGr_Kosten
        '
        Me.DaGr_Kosten.AllowUserToAddRows = False
        Me.DaGr_Kosten.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DaGr_Kosten.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DaGr_Kosten.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DaGr_Kosten.ColumnHeadersHeight = 41
        Me.DaGr_Kosten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DaGr_Kosten.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.datennr, Me.xJahr, Me.xBeihilfeberechtigter, Me.xDatum, Me.xBeleg, Me.xBelegart, Me.xSumme, Me.xoffen, Me.xsteuerrelevant, Me.xZuzahlungrelevant, Me.xKosten, Me.xGrund, Me.xPatient, Me.xRechnungsgeber, Me.xBemerkung, Me.xQuelle, Me.xDSQuelle, Me.xArchiv, Me.xScans})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DaGr_Kosten.DefaultCellStyle = DataGridViewCellStyle8
        Me.DaGr_Kosten.Location = New System.Drawing.Point(90, 64)
        Me.DaGr_Kosten.MultiSelect = False
        Me.DaGr_Kosten.Name = "DaGr_Kosten"
        Me.DaGr_Kosten.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DaGr_Kosten.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DaGr_Kosten.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DaGr_Kosten.Size = New System.Drawing.Size(244, 63)
        Me.DaGr_Kosten.TabIndex = 67
        Me.DaGr_Kosten.TabStop = False
        '
        'datennr
        '
        Me.datennr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.datennr.DefaultCellStyle = DataGridViewCellStyle3
        Me.datennr.HeaderText = "DS"
        Me.datennr.Name = "datennr"
        Me.datennr.ReadOnly = True
        Me.datennr.Width = 35
        '
        'xJahr
        '
        Me.xJahr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xJahr.HeaderText = "Jahr"
        Me.xJahr.Name = "xJahr"
        Me.xJahr.ReadOnly = True
        Me.xJahr.Width = 35
        '
        'xBeihilfeberechtigter
        '
        Me.xBeihilfeberechtigter.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xBeihilfeberechtigter.HeaderText = "Beihilfe- berechtigter"
        Me.xBeihilfeberechtigter.Name = "xBeihilfeberechtigter"
        Me.xBeihilfeberechtigter.ReadOnly = True
        Me.xBeihilfeberechtigter.Width = 80
        '
        'xDatum
        '
        Me.xDatum.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.xDatum.DefaultCellStyle = DataGridViewCellStyle4
        Me.xDatum.HeaderText = "Datum"
        Me.xDatum.Name = "xDatum"
        Me.xDatum.ReadOnly = True
        Me.xDatum.Width = 65
        '
        'xBeleg
        '
        Me.xBeleg.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.xBeleg.DefaultCellStyle = DataGridViewCellStyle5
        Me.xBeleg.HeaderText = "Beleg Nr."
        Me.xBeleg.Name = "xBeleg"
        Me.xBeleg.ReadOnly = True
        Me.xBeleg.Width = 55
        '
        'xBelegart
        '
        Me.xBelegart.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xBelegart.HeaderText = "Beleg Art"
        Me.xBelegart.Name = "xBelegart"
        Me.xBelegart.ReadOnly = True
        Me.xBelegart.Width = 45
        '
        'xSumme
        '
        Me.xSumme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.xSumme.DefaultCellStyle = DataGridViewCellStyle6
        Me.xSumme.HeaderText = "Summe"
        Me.xSumme.Name = "xSumme"
        Me.xSumme.ReadOnly = True
        Me.xSumme.Width = 67
        '
        'xoffen
        '
        Me.xoffen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Format = "N2"
        Me.xoffen.DefaultCellStyle = DataGridViewCellStyle7
        Me.xoffen.HeaderText = "nicht erstattet"
        Me.xoffen.Name = "xoffen"
        Me.xoffen.ReadOnly = True
        Me.xoffen.Width = 67
        '
        'xsteuerrelevant
        '
        Me.xsteuerrelevant.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xsteuerrelevant.HeaderText = "Steuer relevant"
        Me.xsteuerrelevant.Name = "xsteuerrelevant"
        Me.xsteuerrelevant.ReadOnly = True
        Me.xsteuerrelevant.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xsteuerrelevant.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.xsteuerrelevant.Width = 65
        '
        'xZuzahlungrelevant
        '
        Me.xZuzahlungrelevant.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xZuzahlungrelevant.HeaderText = "zuzahlung- relevant"
        Me.xZuzahlungrelevant.Name = "xZuzahlungrelevant"
        Me.xZuzahlungrelevant.ReadOnly = True
        Me.xZuzahlungrelevant.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xZuzahlungrelevant.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.xZuzahlungrelevant.Width = 65
        '
        'xKosten
        '
        Me.xKosten.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.xKosten.HeaderText = "Kostenart"
        Me.xKosten.Name = "xKosten"
        Me.xKosten.ReadOnly = True
        Me.xKosten.Width = 77
        '
        'xGrund
        '
        Me.xGrund.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.xGrund.HeaderText = "Grund"
        Me.xGrund.Name = "xGrund"
        Me.xGrund.ReadOnly = True
        Me.xGrund.Width = 61
        '
        'xPatient
        '
        Me.xPatient.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.xPatient.HeaderText = "Patient"
        Me.xPatient.Name = "xPatient"
        Me.xPatient.ReadOnly = True
        Me.xPatient.Width = 65
        '
        'xRechnungsgeber
        '
        Me.xRechnungsgeber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.xRechnungsgeber.HeaderText = "Rechnungsgeber"
        Me.xRechnungsgeber.Name = "xRechnungsgeber"
        Me.xRechnungsgeber.ReadOnly = True
        Me.xRechnungsgeber.Width = 114
        '
        'xBemerkung
        '
        Me.xBemerkung.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xBemerkung.HeaderText = "Bemerkung"
        Me.xBemerkung.Name = "xBemerkung"
        Me.xBemerkung.ReadOnly = True
        Me.xBemerkung.Width = 86
        '
        'xQuelle
        '
        Me.xQuelle.HeaderText = "Quelle"
        Me.xQuelle.Name = "xQuelle"
        Me.xQuelle.ReadOnly = True
        Me.xQuelle.Width = 60
        '
        'xDSQuelle
        '
        Me.xDSQuelle.HeaderText = "DS Quelle"
        Me.xDSQuelle.Name = "xDSQuelle"
        Me.xDSQuelle.ReadOnly = True
        Me.xDSQuelle.Width = 30
        '
        'xArchiv
        '
        Me.xArchiv.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xArchiv.HeaderText = "Archiv"
        Me.xArchiv.Name = "xArchiv"
        Me.xArchiv.ReadOnly = True
        Me.xArchiv.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xArchiv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.xArchiv.Width = 40
        '
        'xScans
        '
        Me.xScans.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xScans.HeaderText = "Scans"
        Me.xScans.Name = "xScans"
        Me.xScans.ReadOnly = True
        Me.xScans.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xScans.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.xScans.Width = 38
        '
        'grp_Kosten
        '
        Me.grp_Kosten.BackColor = System.Drawing.Color.Bisque
        Me.grp_Kosten.Controls.Add(Me.btn_zum_Rechnungsgeber)
        Me.grp_Kosten.Controls.Add(Me.tb_Summe_nicht_erstattet)
        Me.grp_Kosten.Controls.Add(Me.Label19)
        Me.grp_Kosten.Controls.Add(Me.chk_Archiv)
        Me.grp_Kosten.Controls.Add(Me.btn_Fahrtkosten)
        Me.grp_Kosten.Controls.Add(Me.grp_Fahrtkosten)
        Me.grp_Kosten.Controls.Add(Me.tb_Jahr)
        Me.grp_Kosten.Controls.Add(Me.Label108)
        Me.grp_Kosten.Controls.Add(Me.dtp_Datum)
        Me.grp_Kosten.Controls.Add(Me.btn_zur_Quelle)
        Me.grp_Kosten.Controls.Add(Me.chk_Zuzahlungsrelevant)
        Me.grp_Kosten.Controls.Add(Me.btn_Eigenbeleg)
        Me.grp_Kosten.Controls.Add(Me.lbl_Belegart)
        Me.grp_Kosten.Controls.Add(Me.Label11)
        Me.grp_Kosten.Controls.Add(Me.cbo_Rechnungsgeber)
        Me.grp_Kosten.Controls.Add(Me.Label10)
        Me.grp_Kosten.Controls.Add(Me.tb_BelegNr)
        Me.grp_Kosten.Controls.Add(Me.Label9)
        Me.grp_Kosten.Controls.Add(Me.lbl_Kostenart_löschen)
        Me.grp_Kosten.Controls.Add(Me.tb_Kostenart)
        Me.grp_Kosten.Controls.Add(Me.lst_Kostenart)
        Me.grp_Kosten.Controls.Add(Me.lbl_Kostengrund_löschen)
        Me.grp_Kosten.Controls.Add(Me.tb_Kostengrund)
        Me.grp_Kosten.Controls.Add(Me.lst_Kostengrund)
        Me.grp_Kosten.Controls.Add(Me.lbl_Dokument_löschen)
        Me.grp_Kosten.Controls.Add(Me.Label34)
        Me.grp_Kosten.Controls.Add(Me.btn_Scanverknüpfung)
        Me.grp_Kosten.Controls.Add(Me.lbl_Scanverknüpfung)
        Me.grp_Kosten.Controls.Add(Me.cbo_Patient)
        Me.grp_Kosten.Controls.Add(Me.Label5)
        Me.grp_Kosten.Controls.Add(Me.chk_Steuerrelevant)
        Me.grp_Kosten.Controls.Add(Me.tb_Summe)
        Me.grp_Kosten.Controls.Add(Me.Label6)
        Me.grp_Kosten.Controls.Add(Me.btn_DatensatzLöschen)
        Me.grp_Kosten.Controls.Add(Me.tb_Bemerkung)
        Me.grp_Kosten.Controls.Add(Me.Label4)
        Me.grp_Kosten.Controls.Add(Me.Label3)
        Me.grp_Kosten.Controls.Add(Me.Label2)
        Me.grp_Kosten.Controls.Add(Me.btn_Kosten_speichern)
        Me.grp_Kosten.Controls.Add(Me.btn_Kosten_schließen)
        Me.grp_Kosten.Controls.Add(Me.Label1)
        Me.grp_Kosten.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Kosten.Location = New System.Drawing.Point(352, 64)
        Me.grp_Kosten.Name = "grp_Kosten"
        Me.grp_Kosten.Size = New System.Drawing.Size(910, 589)
        Me.grp_Kosten.TabIndex = 69
        Me.grp_Kosten.TabStop = False
        Me.grp_Kosten.Visible = False
        '
        'btn_zum_Rechnungsgeber
        '
        Me.btn_zum_Rechnungsgeber.BackColor = System.Drawing.Color.Aquamarine
        Me.btn_zum_Rechnungsgeber.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_zum_Rechnungsgeber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_zum_Rechnungsgeber.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_zum_Rechnungsgeber.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_zum_Rechnungsgeber.Location = New System.Drawing.Point(848, 122)
        Me.btn_zum_Rechnungsgeber.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_zum_Rechnungsgeber.Name = "btn_zum_Rechnungsgeber"
        Me.btn_zum_Rechnungsgeber.Size = New System.Drawing.Size(117, 41)
        Me.btn_zum_Rechnungsgeber.TabIndex = 162
        Me.btn_zum_Rechnungsgeber.Text = "Rechnungsgeber" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "anzeigen"
        Me.btn_zum_Rechnungsgeber.UseVisualStyleBackColor = False
        '
        'tb_Summe_nicht_erstattet
        '
        Me.tb_Summe_nicht_erstattet.Location = New System.Drawing.Point(365, 49)
        Me.tb_Summe_nicht_erstattet.Name = "tb_Summe_nicht_erstattet"
        Me.tb_Summe_nicht_erstattet.Size = New System.Drawing.Size(105, 26)
        Me.tb_Summe_nicht_erstattet.TabIndex = 160
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(298, 43)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 32)
        Me.Label19.TabIndex = 161
        Me.Label19.Text = "nicht" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "erstattet"
        '
        'chk_Archiv
        '
        Me.chk_Archiv.AutoSize = True
        Me.chk_Archiv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Archiv.Location = New System.Drawing.Point(18, 296)
        Me.chk_Archiv.Name = "chk_Archiv"
        Me.chk_Archiv.Size = New System.Drawing.Size(87, 20)
        Me.chk_Archiv.TabIndex = 159
        Me.chk_Archiv.Text = "im Archiv"
        Me.chk_Archiv.UseVisualStyleBackColor = True
        '
        'btn_Fahrtkosten
        '
        Me.btn_Fahrtkosten.BackColor = System.Drawing.Color.SeaShell
        Me.btn_Fahrtkosten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Fahrtkosten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Fahrtkosten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Fahrtkosten.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Fahrtkosten.Location = New System.Drawing.Point(144, 270)
        Me.btn_Fahrtkosten.Name = "btn_Fahrtkosten"
        Me.btn_Fahrtkosten.Size = New System.Drawing.Size(266, 38)
        Me.btn_Fahrtkosten.TabIndex = 158
        Me.btn_Fahrtkosten.Text = "Fahrtkosten erstellen"
        Me.btn_Fahrtkosten.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Fahrtkosten.UseVisualStyleBackColor = False
        '
        'grp_Fahrtkosten
        '
        Me.grp_Fahrtkosten.Controls.Add(Me.tb_Entfernung)
        Me.grp_Fahrtkosten.Controls.Add(Me.rdb_keine_Fahrtkosten)
        Me.grp_Fahrtkosten.Controls.Add(Me.Label18)
        Me.grp_Fahrtkosten.Controls.Add(Me.rdb_Taxi)
        Me.grp_Fahrtkosten.Controls.Add(Me.rdb_PKW)
        Me.grp_Fahrtkosten.Controls.Add(Me.rdb_ÖPNV)
        Me.grp_Fahrtkosten.Enabled = False
        Me.grp_Fahrtkosten.Location = New System.Drawing.Point(144, 130)
        Me.grp_Fahrtkosten.Name = "grp_Fahrtkosten"
        Me.grp_Fahrtkosten.Size = New System.Drawing.Size(305, 132)
        Me.grp_Fahrtkosten.TabIndex = 157
        Me.grp_Fahrtkosten.TabStop = False
        '
        'tb_Entfernung
        '
        Me.tb_Entfernung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Entfernung.Location = New System.Drawing.Point(221, 46)
        Me.tb_Entfernung.Name = "tb_Entfernung"
        Me.tb_Entfernung.Size = New System.Drawing.Size(60, 22)
        Me.tb_Entfernung.TabIndex = 156
        Me.tb_Entfernung.TabStop = False
        '
        'rdb_keine_Fahrtkosten
        '
        Me.rdb_keine_Fahrtkosten.AutoSize = True
        Me.rdb_keine_Fahrtkosten.Checked = True
        Me.rdb_keine_Fahrtkosten.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_keine_Fahrtkosten.Location = New System.Drawing.Point(16, 18)
        Me.rdb_keine_Fahrtkosten.Name = "rdb_keine_Fahrtkosten"
        Me.rdb_keine_Fahrtkosten.Size = New System.Drawing.Size(139, 20)
        Me.rdb_keine_Fahrtkosten.TabIndex = 141
        Me.rdb_keine_Fahrtkosten.TabStop = True
        Me.rdb_keine_Fahrtkosten.Text = "keine Fahrtkosten"
        Me.rdb_keine_Fahrtkosten.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(109, 49)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(97, 16)
        Me.Label18.TabIndex = 57
        Me.Label18.Text = "gefahrene KM"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.rdb_PKW.Location = New System.Drawing.Point(18, 48)
        Me.rdb_PKW.Name = "rdb_PKW"
        Me.rdb_PKW.Size = New System.Drawing.Size(85, 20)
        Me.rdb_PKW.TabIndex = 1
        Me.rdb_PKW.Text = "eig. PKW"
        Me.rdb_PKW.UseVisualStyleBackColor = True
        '
        'rdb_ÖPNV
        '
        Me.rdb_ÖPNV.AutoSize = True
        Me.rdb_ÖPNV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_ÖPNV.Location = New System.Drawing.Point(16, 101)
        Me.rdb_ÖPNV.Name = "rdb_ÖPNV"
        Me.rdb_ÖPNV.Size = New System.Drawing.Size(188, 20)
        Me.rdb_ÖPNV.TabIndex = 0
        Me.rdb_ÖPNV.Text = "öffentliche Verkehrsmittel"
        Me.rdb_ÖPNV.UseVisualStyleBackColor = True
        '
        'tb_Jahr
        '
        Me.tb_Jahr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Jahr.Location = New System.Drawing.Point(188, 76)
        Me.tb_Jahr.Name = "tb_Jahr"
        Me.tb_Jahr.Size = New System.Drawing.Size(60, 22)
        Me.tb_Jahr.TabIndex = 155
        Me.tb_Jahr.TabStop = False
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(116, 79)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(57, 16)
        Me.Label108.TabIndex = 156
        Me.Label108.Text = "für Jahr"
        '
        'dtp_Datum
        '
        Me.dtp_Datum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Datum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Datum.Location = New System.Drawing.Point(171, 49)
        Me.dtp_Datum.Name = "dtp_Datum"
        Me.dtp_Datum.Size = New System.Drawing.Size(105, 21)
        Me.dtp_Datum.TabIndex = 148
        '
        'btn_zur_Quelle
        '
        Me.btn_zur_Quelle.BackColor = System.Drawing.Color.Aquamarine
        Me.btn_zur_Quelle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_zur_Quelle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_zur_Quelle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_zur_Quelle.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_zur_Quelle.Location = New System.Drawing.Point(18, 220)
        Me.btn_zur_Quelle.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_zur_Quelle.Name = "btn_zur_Quelle"
        Me.btn_zur_Quelle.Size = New System.Drawing.Size(87, 58)
        Me.btn_zur_Quelle.TabIndex = 147
        Me.btn_zur_Quelle.Text = "zur" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Belegquelle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "springen"
        Me.btn_zur_Quelle.UseVisualStyleBackColor = False
        '
        'chk_Zuzahlungsrelevant
        '
        Me.chk_Zuzahlungsrelevant.AutoSize = True
        Me.chk_Zuzahlungsrelevant.Location = New System.Drawing.Point(526, 41)
        Me.chk_Zuzahlungsrelevant.Name = "chk_Zuzahlungsrelevant"
        Me.chk_Zuzahlungsrelevant.Size = New System.Drawing.Size(179, 23)
        Me.chk_Zuzahlungsrelevant.TabIndex = 146
        Me.chk_Zuzahlungsrelevant.Text = "zuzahlungsrelevant"
        Me.chk_Zuzahlungsrelevant.UseVisualStyleBackColor = True
        '
        'btn_Eigenbeleg
        '
        Me.btn_Eigenbeleg.BackColor = System.Drawing.Color.SeaShell
        Me.btn_Eigenbeleg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Eigenbeleg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Eigenbeleg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Eigenbeleg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Eigenbeleg.Location = New System.Drawing.Point(138, 332)
        Me.btn_Eigenbeleg.Name = "btn_Eigenbeleg"
        Me.btn_Eigenbeleg.Size = New System.Drawing.Size(158, 31)
        Me.btn_Eigenbeleg.TabIndex = 145
        Me.btn_Eigenbeleg.Text = "als Eigenbeleg setzen"
        Me.btn_Eigenbeleg.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Eigenbeleg.UseVisualStyleBackColor = False
        '
        'lbl_Belegart
        '
        Me.lbl_Belegart.BackColor = System.Drawing.Color.White
        Me.lbl_Belegart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Belegart.Location = New System.Drawing.Point(189, 106)
        Me.lbl_Belegart.Name = "lbl_Belegart"
        Me.lbl_Belegart.Size = New System.Drawing.Size(71, 25)
        Me.lbl_Belegart.TabIndex = 144
        Me.lbl_Belegart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(115, 111)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 16)
        Me.Label11.TabIndex = 143
        Me.Label11.Text = "Beleg Art"
        '
        'cbo_Rechnungsgeber
        '
        Me.cbo_Rechnungsgeber.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Rechnungsgeber.FormattingEnabled = True
        Me.cbo_Rechnungsgeber.Location = New System.Drawing.Point(482, 130)
        Me.cbo_Rechnungsgeber.MaxDropDownItems = 25
        Me.cbo_Rechnungsgeber.Name = "cbo_Rechnungsgeber"
        Me.cbo_Rechnungsgeber.Size = New System.Drawing.Size(358, 27)
        Me.cbo_Rechnungsgeber.Sorted = True
        Me.cbo_Rechnungsgeber.TabIndex = 140
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(479, 111)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 16)
        Me.Label10.TabIndex = 141
        Me.Label10.Text = "Rechnungsgeber"
        '
        'tb_BelegNr
        '
        Me.tb_BelegNr.Enabled = False
        Me.tb_BelegNr.Location = New System.Drawing.Point(188, 17)
        Me.tb_BelegNr.Name = "tb_BelegNr"
        Me.tb_BelegNr.Size = New System.Drawing.Size(72, 26)
        Me.tb_BelegNr.TabIndex = 138
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(116, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 16)
        Me.Label9.TabIndex = 139
        Me.Label9.Text = "Beleg Nr."
        '
        'lbl_Kostenart_löschen
        '
        Me.lbl_Kostenart_löschen.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_Kostenart_löschen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Kostenart_löschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_Kostenart_löschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Kostenart_löschen.Image = CType(resources.GetObject("lbl_Kostenart_löschen.Image"), System.Drawing.Image)
        Me.lbl_Kostenart_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Kostenart_löschen.Location = New System.Drawing.Point(90, 343)
        Me.lbl_Kostenart_löschen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Kostenart_löschen.Name = "lbl_Kostenart_löschen"
        Me.lbl_Kostenart_löschen.Size = New System.Drawing.Size(28, 23)
        Me.lbl_Kostenart_löschen.TabIndex = 137
        Me.lbl_Kostenart_löschen.Text = "-"
        Me.lbl_Kostenart_löschen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.lbl_Kostenart_löschen, "Kostenart aus Liste löschen")
        Me.lbl_Kostenart_löschen.Visible = False
        '
        'tb_Kostenart
        '
        Me.tb_Kostenart.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Kostenart.Location = New System.Drawing.Point(18, 369)
        Me.tb_Kostenart.Name = "tb_Kostenart"
        Me.tb_Kostenart.Size = New System.Drawing.Size(391, 26)
        Me.tb_Kostenart.TabIndex = 136
        '
        'lst_Kostenart
        '
        Me.lst_Kostenart.FormattingEnabled = True
        Me.lst_Kostenart.ItemHeight = 19
        Me.lst_Kostenart.Location = New System.Drawing.Point(19, 401)
        Me.lst_Kostenart.Name = "lst_Kostenart"
        Me.lst_Kostenart.Size = New System.Drawing.Size(391, 175)
        Me.lst_Kostenart.Sorted = True
        Me.lst_Kostenart.TabIndex = 135
        '
        'lbl_Kostengrund_löschen
        '
        Me.lbl_Kostengrund_löschen.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_Kostengrund_löschen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Kostengrund_löschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_Kostengrund_löschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Kostengrund_löschen.Image = CType(resources.GetObject("lbl_Kostengrund_löschen.Image"), System.Drawing.Image)
        Me.lbl_Kostengrund_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Kostengrund_löschen.Location = New System.Drawing.Point(525, 343)
        Me.lbl_Kostengrund_löschen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Kostengrund_löschen.Name = "lbl_Kostengrund_löschen"
        Me.lbl_Kostengrund_löschen.Size = New System.Drawing.Size(28, 23)
        Me.lbl_Kostengrund_löschen.TabIndex = 134
        Me.lbl_Kostengrund_löschen.Text = "-"
        Me.lbl_Kostengrund_löschen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.lbl_Kostengrund_löschen, "Kostengrund aus Liste löschen")
        Me.lbl_Kostengrund_löschen.Visible = False
        '
        'tb_Kostengrund
        '
        Me.tb_Kostengrund.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Kostengrund.Location = New System.Drawing.Point(433, 369)
        Me.tb_Kostengrund.Name = "tb_Kostengrund"
        Me.tb_Kostengrund.Size = New System.Drawing.Size(391, 26)
        Me.tb_Kostengrund.TabIndex = 133
        '
        'lst_Kostengrund
        '
        Me.lst_Kostengrund.FormattingEnabled = True
        Me.lst_Kostengrund.ItemHeight = 19
        Me.lst_Kostengrund.Location = New System.Drawing.Point(433, 401)
        Me.lst_Kostengrund.Name = "lst_Kostengrund"
        Me.lst_Kostengrund.Size = New System.Drawing.Size(391, 175)
        Me.lst_Kostengrund.Sorted = True
        Me.lst_Kostengrund.TabIndex = 132
        '
        'lbl_Dokument_löschen
        '
        Me.lbl_Dokument_löschen.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_Dokument_löschen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Dokument_löschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_Dokument_löschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Dokument_löschen.Image = CType(resources.GetObject("lbl_Dokument_löschen.Image"), System.Drawing.Image)
        Me.lbl_Dokument_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Dokument_löschen.Location = New System.Drawing.Point(685, 164)
        Me.lbl_Dokument_löschen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Dokument_löschen.Name = "lbl_Dokument_löschen"
        Me.lbl_Dokument_löschen.Size = New System.Drawing.Size(28, 23)
        Me.lbl_Dokument_löschen.TabIndex = 131
        Me.lbl_Dokument_löschen.Text = "-"
        Me.lbl_Dokument_löschen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(530, 167)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(147, 16)
        Me.Label34.TabIndex = 130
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
        Me.btn_Scanverknüpfung.Location = New System.Drawing.Point(476, 179)
        Me.btn_Scanverknüpfung.Name = "btn_Scanverknüpfung"
        Me.btn_Scanverknüpfung.Size = New System.Drawing.Size(45, 38)
        Me.btn_Scanverknüpfung.TabIndex = 129
        Me.btn_Scanverknüpfung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Scanverknüpfung.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_Scanverknüpfung, "Scanverzeichnis öffnen")
        Me.btn_Scanverknüpfung.UseVisualStyleBackColor = False
        '
        'lbl_Scanverknüpfung
        '
        Me.lbl_Scanverknüpfung.BackColor = System.Drawing.Color.White
        Me.lbl_Scanverknüpfung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Scanverknüpfung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Scanverknüpfung.Location = New System.Drawing.Point(527, 187)
        Me.lbl_Scanverknüpfung.Name = "lbl_Scanverknüpfung"
        Me.lbl_Scanverknüpfung.Size = New System.Drawing.Size(493, 40)
        Me.lbl_Scanverknüpfung.TabIndex = 128
        '
        'cbo_Patient
        '
        Me.cbo_Patient.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Patient.FormattingEnabled = True
        Me.cbo_Patient.Location = New System.Drawing.Point(482, 81)
        Me.cbo_Patient.MaxDropDownItems = 7
        Me.cbo_Patient.Name = "cbo_Patient"
        Me.cbo_Patient.Size = New System.Drawing.Size(358, 27)
        Me.cbo_Patient.Sorted = True
        Me.cbo_Patient.TabIndex = 64
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(479, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 16)
        Me.Label5.TabIndex = 65
        Me.Label5.Text = "Patient"
        '
        'chk_Steuerrelevant
        '
        Me.chk_Steuerrelevant.AutoSize = True
        Me.chk_Steuerrelevant.Location = New System.Drawing.Point(526, 12)
        Me.chk_Steuerrelevant.Name = "chk_Steuerrelevant"
        Me.chk_Steuerrelevant.Size = New System.Drawing.Size(137, 23)
        Me.chk_Steuerrelevant.TabIndex = 63
        Me.chk_Steuerrelevant.Text = "steuerrelevant"
        Me.chk_Steuerrelevant.UseVisualStyleBackColor = True
        '
        'tb_Summe
        '
        Me.tb_Summe.Location = New System.Drawing.Point(365, 17)
        Me.tb_Summe.Name = "tb_Summe"
        Me.tb_Summe.Size = New System.Drawing.Size(105, 26)
        Me.tb_Summe.TabIndex = 60
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(298, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 16)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "Summe"
        '
        'btn_DatensatzLöschen
        '
        Me.btn_DatensatzLöschen.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_DatensatzLöschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_DatensatzLöschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_DatensatzLöschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_DatensatzLöschen.Image = My.Resources.Resources.löschen48
        Me.btn_DatensatzLöschen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_DatensatzLöschen.Location = New System.Drawing.Point(19, 161)
        Me.btn_DatensatzLöschen.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_DatensatzLöschen.Name = "btn_DatensatzLöschen"
        Me.btn_DatensatzLöschen.Size = New System.Drawing.Size(87, 58)
        Me.btn_DatensatzLöschen.TabIndex = 55
        Me.btn_DatensatzLöschen.Text = "löschen"
        Me.btn_DatensatzLöschen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_DatensatzLöschen.UseVisualStyleBackColor = False
        '
        'tb_Bemerkung
        '
        Me.tb_Bemerkung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Bemerkung.Location = New System.Drawing.Point(527, 248)
        Me.tb_Bemerkung.Name = "tb_Bemerkung"
        Me.tb_Bemerkung.Size = New System.Drawing.Size(493, 22)
        Me.tb_Bemerkung.TabIndex = 61
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(524, 229)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 16)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Bemerkung"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(430, 350)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Kostengrund"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 347)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 16)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Kostenart"
        '
        'btn_Kosten_speichern
        '
        Me.btn_Kosten_speichern.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Kosten_speichern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Kosten_speichern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Kosten_speichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Kosten_speichern.Image = My.Resources.Resources.dateiSpeichern
        Me.btn_Kosten_speichern.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Kosten_speichern.Location = New System.Drawing.Point(19, 89)
        Me.btn_Kosten_speichern.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_Kosten_speichern.Name = "btn_Kosten_speichern"
        Me.btn_Kosten_speichern.Size = New System.Drawing.Size(87, 66)
        Me.btn_Kosten_speichern.TabIndex = 47
        Me.btn_Kosten_speichern.Text = "speichern"
        Me.btn_Kosten_speichern.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Kosten_speichern.UseVisualStyleBackColor = False
        '
        'btn_Kosten_schließen
        '
        Me.btn_Kosten_schließen.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Kosten_schließen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Kosten_schließen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Kosten_schließen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Kosten_schließen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Kosten_schließen.Image = My.Resources.Resources.Pfeil_links_48x48
        Me.btn_Kosten_schließen.Location = New System.Drawing.Point(19, 24)
        Me.btn_Kosten_schließen.Name = "btn_Kosten_schließen"
        Me.btn_Kosten_schließen.Size = New System.Drawing.Size(87, 59)
        Me.btn_Kosten_schließen.TabIndex = 15
        Me.btn_Kosten_schließen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Kosten_schließen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Kosten_schließen.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(116, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Datum"
        '
        'lbl_Gesamtsumme
        '
        Me.lbl_Gesamtsumme.BackColor = System.Drawing.Color.White
        Me.lbl_Gesamtsumme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Gesamtsumme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Gesamtsumme.Location = New System.Drawing.Point(409, 41)
        Me.lbl_Gesamtsumme.Name = "lbl_Gesamtsumme"
        Me.lbl_Gesamtsumme.Size = New System.Drawing.Size(59, 19)
        Me.lbl_Gesamtsumme.TabIndex = 72
        Me.lbl_Gesamtsumme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Summe_steuerrelevant
        '
        Me.lbl_Summe_steuerrelevant.BackColor = System.Drawing.Color.White
        Me.lbl_Summe_steuerrelevant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Summe_steuerrelevant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Summe_steuerrelevant.Location = New System.Drawing.Point(542, 41)
        Me.lbl_Summe_steuerrelevant.Name = "lbl_Summe_steuerrelevant"
        Me.lbl_Summe_steuerrelevant.Size = New System.Drawing.Size(59, 19)
        Me.lbl_Summe_steuerrelevant.TabIndex = 74
        Me.lbl_Summe_steuerrelevant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btn_Reset_Grid
        '
        Me.btn_Reset_Grid.BackColor = System.Drawing.Color.Silver
        Me.btn_Reset_Grid.Enabled = False
        Me.btn_Reset_Grid.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Reset_Grid.Location = New System.Drawing.Point(8, 142)
        Me.btn_Reset_Grid.Name = "btn_Reset_Grid"
        Me.btn_Reset_Grid.Size = New System.Drawing.Size(70, 59)
        Me.btn_Reset_Grid.TabIndex = 75
        Me.btn_Reset_Grid.Text = "Tabelle Reset"
        Me.btn_Reset_Grid.UseVisualStyleBackColor = False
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
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(1098, 7)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(228, 16)
        Me.LinkLabel1.TabIndex = 150
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Zuzahlungsbefreiung berechnen"
        '
        'lbl_Summe_zuzahlungsrelevant
        '
        Me.lbl_Summe_zuzahlungsrelevant.BackColor = System.Drawing.Color.White
        Me.lbl_Summe_zuzahlungsrelevant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Summe_zuzahlungsrelevant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Summe_zuzahlungsrelevant.Location = New System.Drawing.Point(607, 41)
        Me.lbl_Summe_zuzahlungsrelevant.Name = "lbl_Summe_zuzahlungsrelevant"
        Me.lbl_Summe_zuzahlungsrelevant.Size = New System.Drawing.Size(59, 19)
        Me.lbl_Summe_zuzahlungsrelevant.TabIndex = 152
        Me.lbl_Summe_zuzahlungsrelevant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmd_Hilfe
        '
        Me.cmd_Hilfe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd_Hilfe.Cursor = System.Windows.Forms.Cursors.Help
        Me.cmd_Hilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Hilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Hilfe.Image = My.Resources.Resources.Fragezeichen48
        Me.cmd_Hilfe.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_Hilfe.Location = New System.Drawing.Point(8, 441)
        Me.cmd_Hilfe.Name = "cmd_Hilfe"
        Me.cmd_Hilfe.Size = New System.Drawing.Size(70, 59)
        Me.cmd_Hilfe.TabIndex = 68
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
        Me.btn_Drucke.Image = My.Resources.Resources.Liste
        Me.btn_Drucke.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Drucke.Location = New System.Drawing.Point(6, 285)
        Me.btn_Drucke.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_Drucke.Name = "btn_Drucke"
        Me.btn_Drucke.Size = New System.Drawing.Size(76, 67)
        Me.btn_Drucke.TabIndex = 66
        Me.btn_Drucke.Text = "allg. Liste"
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
        Me.btn_NeuerDatensatz.Location = New System.Drawing.Point(8, 77)
        Me.btn_NeuerDatensatz.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_NeuerDatensatz.Name = "btn_NeuerDatensatz"
        Me.btn_NeuerDatensatz.Size = New System.Drawing.Size(70, 59)
        Me.btn_NeuerDatensatz.TabIndex = 59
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
        Me.btn_schließen.Location = New System.Drawing.Point(12, 12)
        Me.btn_schließen.Name = "btn_schließen"
        Me.btn_schließen.Size = New System.Drawing.Size(66, 59)
        Me.btn_schließen.TabIndex = 16
        Me.btn_schließen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_schließen.UseVisualStyleBackColor = False
        '
        'chk_alle_anzeigen
        '
        Me.chk_alle_anzeigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_alle_anzeigen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chk_alle_anzeigen.Location = New System.Drawing.Point(90, 36)
        Me.chk_alle_anzeigen.Name = "chk_alle_anzeigen"
        Me.chk_alle_anzeigen.Size = New System.Drawing.Size(224, 22)
        Me.chk_alle_anzeigen.TabIndex = 149
        Me.chk_alle_anzeigen.TabStop = False
        Me.chk_alle_anzeigen.Text = "alle Beihilfeberechtigte anzeigen"
        Me.chk_alle_anzeigen.UseVisualStyleBackColor = True
        '
        'lbl_Video
        '
        Me.lbl_Video.BackColor = System.Drawing.Color.Moccasin
        Me.lbl_Video.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Video.Cursor = System.Windows.Forms.Cursors.Help
        Me.lbl_Video.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lbl_Video.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Video.Image = My.Resources.Resources.kamera4
        Me.lbl_Video.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Video.Location = New System.Drawing.Point(8, 510)
        Me.lbl_Video.Name = "lbl_Video"
        Me.lbl_Video.Size = New System.Drawing.Size(66, 95)
        Me.lbl_Video.TabIndex = 153
        Me.lbl_Video.Text = "Video-Hilfe"
        Me.lbl_Video.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lbl_Summe_nichterstattet
        '
        Me.lbl_Summe_nichterstattet.BackColor = System.Drawing.Color.White
        Me.lbl_Summe_nichterstattet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Summe_nichterstattet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Summe_nichterstattet.Location = New System.Drawing.Point(477, 41)
        Me.lbl_Summe_nichterstattet.Name = "lbl_Summe_nichterstattet"
        Me.lbl_Summe_nichterstattet.Size = New System.Drawing.Size(59, 19)
        Me.lbl_Summe_nichterstattet.TabIndex = 154
        Me.lbl_Summe_nichterstattet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp_Selbstbehalt
        '
        Me.grp_Selbstbehalt.BackColor = System.Drawing.Color.PeachPuff
        Me.grp_Selbstbehalt.Controls.Add(Me.LinkLabel10)
        Me.grp_Selbstbehalt.Controls.Add(Me.Label17)
        Me.grp_Selbstbehalt.Controls.Add(Me.lbl_Summe_zumutbare_Belastung)
        Me.grp_Selbstbehalt.Controls.Add(Me.Label15)
        Me.grp_Selbstbehalt.Controls.Add(Me.grp_Stufe3)
        Me.grp_Selbstbehalt.Controls.Add(Me.grp_Stufe2)
        Me.grp_Selbstbehalt.Controls.Add(Me.grp_Stufe1)
        Me.grp_Selbstbehalt.Controls.Add(Me.GroupBox1)
        Me.grp_Selbstbehalt.Controls.Add(Me.rdb_Kinder3)
        Me.grp_Selbstbehalt.Controls.Add(Me.rdb_Kinder1)
        Me.grp_Selbstbehalt.Controls.Add(Me.rdb_Kinder0)
        Me.grp_Selbstbehalt.Controls.Add(Me.Label8)
        Me.grp_Selbstbehalt.Controls.Add(Me.Label7)
        Me.grp_Selbstbehalt.Controls.Add(Me.tb_Einkünfte)
        Me.grp_Selbstbehalt.Controls.Add(Me.PictureBox1)
        Me.grp_Selbstbehalt.Controls.Add(Me.btn_Berechnung_zumutbare_Belastung_schließen)
        Me.grp_Selbstbehalt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Selbstbehalt.Location = New System.Drawing.Point(1371, 75)
        Me.grp_Selbstbehalt.Name = "grp_Selbstbehalt"
        Me.grp_Selbstbehalt.Size = New System.Drawing.Size(38, 262)
        Me.grp_Selbstbehalt.TabIndex = 155
        Me.grp_Selbstbehalt.TabStop = False
        Me.grp_Selbstbehalt.Text = "zumutbare Belastung §33 berechnen  (neues Urteil)"
        Me.grp_Selbstbehalt.Visible = False
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel10.Location = New System.Drawing.Point(104, 49)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(242, 16)
        Me.LinkLabel10.TabIndex = 151
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Info: Einkommensteuergesetz § 33"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(368, 33)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(258, 16)
        Me.Label17.TabIndex = 149
        Me.Label17.Text = "Die Eingaben werden nicht gespeichert"
        '
        'lbl_Summe_zumutbare_Belastung
        '
        Me.lbl_Summe_zumutbare_Belastung.BackColor = System.Drawing.Color.White
        Me.lbl_Summe_zumutbare_Belastung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Summe_zumutbare_Belastung.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Summe_zumutbare_Belastung.Location = New System.Drawing.Point(406, 439)
        Me.lbl_Summe_zumutbare_Belastung.Name = "lbl_Summe_zumutbare_Belastung"
        Me.lbl_Summe_zumutbare_Belastung.Size = New System.Drawing.Size(147, 35)
        Me.lbl_Summe_zumutbare_Belastung.TabIndex = 148
        Me.lbl_Summe_zumutbare_Belastung.Text = "0,00 €"
        Me.lbl_Summe_zumutbare_Belastung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(406, 409)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(147, 16)
        Me.Label15.TabIndex = 147
        Me.Label15.Text = "zumutbare Belastung:"
        '
        'grp_Stufe3
        '
        Me.grp_Stufe3.Controls.Add(Me.lbl_zumutbar_Stufe3)
        Me.grp_Stufe3.Controls.Add(Me.Label16)
        Me.grp_Stufe3.Controls.Add(Me.lbl_Prozent_Stufe3)
        Me.grp_Stufe3.Controls.Add(Me.lbl_Einkommen_Stufe3)
        Me.grp_Stufe3.Location = New System.Drawing.Point(15, 466)
        Me.grp_Stufe3.Name = "grp_Stufe3"
        Me.grp_Stufe3.Size = New System.Drawing.Size(359, 41)
        Me.grp_Stufe3.TabIndex = 146
        Me.grp_Stufe3.TabStop = False
        '
        'lbl_zumutbar_Stufe3
        '
        Me.lbl_zumutbar_Stufe3.BackColor = System.Drawing.Color.White
        Me.lbl_zumutbar_Stufe3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_zumutbar_Stufe3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_zumutbar_Stufe3.Location = New System.Drawing.Point(211, 13)
        Me.lbl_zumutbar_Stufe3.Name = "lbl_zumutbar_Stufe3"
        Me.lbl_zumutbar_Stufe3.Size = New System.Drawing.Size(67, 19)
        Me.lbl_zumutbar_Stufe3.TabIndex = 149
        Me.lbl_zumutbar_Stufe3.Text = "0,00 €"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(146, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 16)
        Me.Label16.TabIndex = 143
        Me.Label16.Text = "%"
        '
        'lbl_Prozent_Stufe3
        '
        Me.lbl_Prozent_Stufe3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Prozent_Stufe3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prozent_Stufe3.Location = New System.Drawing.Point(116, 15)
        Me.lbl_Prozent_Stufe3.Name = "lbl_Prozent_Stufe3"
        Me.lbl_Prozent_Stufe3.Size = New System.Drawing.Size(24, 16)
        Me.lbl_Prozent_Stufe3.TabIndex = 142
        Me.lbl_Prozent_Stufe3.Text = "0"
        Me.lbl_Prozent_Stufe3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Einkommen_Stufe3
        '
        Me.lbl_Einkommen_Stufe3.AutoSize = True
        Me.lbl_Einkommen_Stufe3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Einkommen_Stufe3.Location = New System.Drawing.Point(6, 16)
        Me.lbl_Einkommen_Stufe3.Name = "lbl_Einkommen_Stufe3"
        Me.lbl_Einkommen_Stufe3.Size = New System.Drawing.Size(80, 16)
        Me.lbl_Einkommen_Stufe3.TabIndex = 139
        Me.lbl_Einkommen_Stufe3.Text = "über 51.130"
        '
        'grp_Stufe2
        '
        Me.grp_Stufe2.Controls.Add(Me.lbl_zumutbar_Stufe2)
        Me.grp_Stufe2.Controls.Add(Me.Label14)
        Me.grp_Stufe2.Controls.Add(Me.lbl_Prozent_Stufe2)
        Me.grp_Stufe2.Controls.Add(Me.GroupBox2)
        Me.grp_Stufe2.Controls.Add(Me.lbl_Einkommen_Stufe2)
        Me.grp_Stufe2.Location = New System.Drawing.Point(15, 428)
        Me.grp_Stufe2.Name = "grp_Stufe2"
        Me.grp_Stufe2.Size = New System.Drawing.Size(359, 41)
        Me.grp_Stufe2.TabIndex = 145
        Me.grp_Stufe2.TabStop = False
        '
        'lbl_zumutbar_Stufe2
        '
        Me.lbl_zumutbar_Stufe2.BackColor = System.Drawing.Color.White
        Me.lbl_zumutbar_Stufe2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_zumutbar_Stufe2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_zumutbar_Stufe2.Location = New System.Drawing.Point(211, 13)
        Me.lbl_zumutbar_Stufe2.Name = "lbl_zumutbar_Stufe2"
        Me.lbl_zumutbar_Stufe2.Size = New System.Drawing.Size(67, 19)
        Me.lbl_zumutbar_Stufe2.TabIndex = 149
        Me.lbl_zumutbar_Stufe2.Text = "0,00 €"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(146, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(18, 16)
        Me.Label14.TabIndex = 148
        Me.Label14.Text = "%"
        '
        'lbl_Prozent_Stufe2
        '
        Me.lbl_Prozent_Stufe2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Prozent_Stufe2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prozent_Stufe2.Location = New System.Drawing.Point(116, 15)
        Me.lbl_Prozent_Stufe2.Name = "lbl_Prozent_Stufe2"
        Me.lbl_Prozent_Stufe2.Size = New System.Drawing.Size(24, 16)
        Me.lbl_Prozent_Stufe2.TabIndex = 147
        Me.lbl_Prozent_Stufe2.Text = "0"
        Me.lbl_Prozent_Stufe2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Location = New System.Drawing.Point(2, 35)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(670, 41)
        Me.GroupBox2.TabIndex = 146
        Me.GroupBox2.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 16)
        Me.Label12.TabIndex = 139
        Me.Label12.Text = "bis 51.130"
        '
        'lbl_Einkommen_Stufe2
        '
        Me.lbl_Einkommen_Stufe2.AutoSize = True
        Me.lbl_Einkommen_Stufe2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Einkommen_Stufe2.Location = New System.Drawing.Point(5, 16)
        Me.lbl_Einkommen_Stufe2.Name = "lbl_Einkommen_Stufe2"
        Me.lbl_Einkommen_Stufe2.Size = New System.Drawing.Size(69, 16)
        Me.lbl_Einkommen_Stufe2.TabIndex = 139
        Me.lbl_Einkommen_Stufe2.Text = "bis 51.130"
        '
        'grp_Stufe1
        '
        Me.grp_Stufe1.Controls.Add(Me.lbl_zumutbar_Stufe1)
        Me.grp_Stufe1.Controls.Add(Me.Label13)
        Me.grp_Stufe1.Controls.Add(Me.lbl_Prozent_Stufe1)
        Me.grp_Stufe1.Controls.Add(Me.lbl_Einkommen_Stufe1)
        Me.grp_Stufe1.Location = New System.Drawing.Point(14, 384)
        Me.grp_Stufe1.Name = "grp_Stufe1"
        Me.grp_Stufe1.Size = New System.Drawing.Size(359, 41)
        Me.grp_Stufe1.TabIndex = 144
        Me.grp_Stufe1.TabStop = False
        '
        'lbl_zumutbar_Stufe1
        '
        Me.lbl_zumutbar_Stufe1.BackColor = System.Drawing.Color.White
        Me.lbl_zumutbar_Stufe1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_zumutbar_Stufe1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_zumutbar_Stufe1.Location = New System.Drawing.Point(212, 16)
        Me.lbl_zumutbar_Stufe1.Name = "lbl_zumutbar_Stufe1"
        Me.lbl_zumutbar_Stufe1.Size = New System.Drawing.Size(67, 19)
        Me.lbl_zumutbar_Stufe1.TabIndex = 148
        Me.lbl_zumutbar_Stufe1.Text = "0,00 €"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(147, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 16)
        Me.Label13.TabIndex = 141
        Me.Label13.Text = "%"
        '
        'lbl_Prozent_Stufe1
        '
        Me.lbl_Prozent_Stufe1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Prozent_Stufe1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prozent_Stufe1.Location = New System.Drawing.Point(117, 16)
        Me.lbl_Prozent_Stufe1.Name = "lbl_Prozent_Stufe1"
        Me.lbl_Prozent_Stufe1.Size = New System.Drawing.Size(24, 16)
        Me.lbl_Prozent_Stufe1.TabIndex = 140
        Me.lbl_Prozent_Stufe1.Text = "0"
        Me.lbl_Prozent_Stufe1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Einkommen_Stufe1
        '
        Me.lbl_Einkommen_Stufe1.AutoSize = True
        Me.lbl_Einkommen_Stufe1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Einkommen_Stufe1.Location = New System.Drawing.Point(6, 16)
        Me.lbl_Einkommen_Stufe1.Name = "lbl_Einkommen_Stufe1"
        Me.lbl_Einkommen_Stufe1.Size = New System.Drawing.Size(69, 16)
        Me.lbl_Einkommen_Stufe1.TabIndex = 139
        Me.lbl_Einkommen_Stufe1.Text = "bis 15.340"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdb_Splittingtabelle)
        Me.GroupBox1.Controls.Add(Me.rdb_Grundtabelle)
        Me.GroupBox1.Location = New System.Drawing.Point(426, 279)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(293, 51)
        Me.GroupBox1.TabIndex = 143
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ohne Kinder Anwendung der "
        '
        'rdb_Splittingtabelle
        '
        Me.rdb_Splittingtabelle.AutoSize = True
        Me.rdb_Splittingtabelle.Checked = True
        Me.rdb_Splittingtabelle.Location = New System.Drawing.Point(152, 21)
        Me.rdb_Splittingtabelle.Name = "rdb_Splittingtabelle"
        Me.rdb_Splittingtabelle.Size = New System.Drawing.Size(123, 20)
        Me.rdb_Splittingtabelle.TabIndex = 142
        Me.rdb_Splittingtabelle.TabStop = True
        Me.rdb_Splittingtabelle.Text = "Splittingtabelle"
        Me.rdb_Splittingtabelle.UseVisualStyleBackColor = True
        '
        'rdb_Grundtabelle
        '
        Me.rdb_Grundtabelle.AutoSize = True
        Me.rdb_Grundtabelle.Location = New System.Drawing.Point(6, 21)
        Me.rdb_Grundtabelle.Name = "rdb_Grundtabelle"
        Me.rdb_Grundtabelle.Size = New System.Drawing.Size(109, 20)
        Me.rdb_Grundtabelle.TabIndex = 141
        Me.rdb_Grundtabelle.Text = "Grundtabelle"
        Me.rdb_Grundtabelle.UseVisualStyleBackColor = True
        '
        'rdb_Kinder3
        '
        Me.rdb_Kinder3.AutoSize = True
        Me.rdb_Kinder3.Location = New System.Drawing.Point(309, 352)
        Me.rdb_Kinder3.Name = "rdb_Kinder3"
        Me.rdb_Kinder3.Size = New System.Drawing.Size(167, 20)
        Me.rdb_Kinder3.TabIndex = 142
        Me.rdb_Kinder3.Text = "drei oder mehr Kinder"
        Me.rdb_Kinder3.UseVisualStyleBackColor = True
        '
        'rdb_Kinder1
        '
        Me.rdb_Kinder1.AutoSize = True
        Me.rdb_Kinder1.Location = New System.Drawing.Point(309, 326)
        Me.rdb_Kinder1.Name = "rdb_Kinder1"
        Me.rdb_Kinder1.Size = New System.Drawing.Size(112, 20)
        Me.rdb_Kinder1.TabIndex = 141
        Me.rdb_Kinder1.Text = "1 bis 2 Kinder"
        Me.rdb_Kinder1.UseVisualStyleBackColor = True
        '
        'rdb_Kinder0
        '
        Me.rdb_Kinder0.AutoSize = True
        Me.rdb_Kinder0.Checked = True
        Me.rdb_Kinder0.Location = New System.Drawing.Point(309, 300)
        Me.rdb_Kinder0.Name = "rdb_Kinder0"
        Me.rdb_Kinder0.Size = New System.Drawing.Size(107, 20)
        Me.rdb_Kinder0.TabIndex = 140
        Me.rdb_Kinder0.TabStop = True
        Me.rdb_Kinder0.Text = "keine Kinder"
        Me.rdb_Kinder0.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 303)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(279, 64)
        Me.Label8.TabIndex = 139
        Me.Label8.Text = "Anzahl der Kinder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Kinder, für die Sie einen Anspruch" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "auf einen Freibetrag nach § 32 " &
    "Abs. 6 EStG" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oder Kindergeld haben)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 258)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(185, 16)
        Me.Label7.TabIndex = 138
        Me.Label7.Text = "Gesamtbetrag der Einkünfte"
        '
        'tb_Einkünfte
        '
        Me.tb_Einkünfte.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Einkünfte.Location = New System.Drawing.Point(206, 253)
        Me.tb_Einkünfte.Name = "tb_Einkünfte"
        Me.tb_Einkünfte.Size = New System.Drawing.Size(106, 26)
        Me.tb_Einkünfte.TabIndex = 137
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(15, 84)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(615, 153)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'btn_Berechnung_zumutbare_Belastung_schließen
        '
        Me.btn_Berechnung_zumutbare_Belastung_schließen.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Berechnung_zumutbare_Belastung_schließen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Berechnung_zumutbare_Belastung_schließen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Berechnung_zumutbare_Belastung_schließen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Berechnung_zumutbare_Belastung_schließen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Berechnung_zumutbare_Belastung_schließen.Image = My.Resources.Resources.Pfeil_links_48x48
        Me.btn_Berechnung_zumutbare_Belastung_schließen.Location = New System.Drawing.Point(6, 21)
        Me.btn_Berechnung_zumutbare_Belastung_schließen.Name = "btn_Berechnung_zumutbare_Belastung_schließen"
        Me.btn_Berechnung_zumutbare_Belastung_schließen.Size = New System.Drawing.Size(87, 59)
        Me.btn_Berechnung_zumutbare_Belastung_schließen.TabIndex = 16
        Me.btn_Berechnung_zumutbare_Belastung_schließen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Berechnung_zumutbare_Belastung_schließen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Berechnung_zumutbare_Belastung_schließen.UseVisualStyleBackColor = False
        '
        'lbl_zumutbare_Belastung_berechnen
        '
        Me.lbl_zumutbare_Belastung_berechnen.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_zumutbare_Belastung_berechnen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_zumutbare_Belastung_berechnen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_zumutbare_Belastung_berechnen.ForeColor = System.Drawing.Color.Blue
        Me.lbl_zumutbare_Belastung_berechnen.Location = New System.Drawing.Point(808, 6)
        Me.lbl_zumutbare_Belastung_berechnen.Name = "lbl_zumutbare_Belastung_berechnen"
        Me.lbl_zumutbare_Belastung_berechnen.Size = New System.Drawing.Size(261, 22)
        Me.lbl_zumutbare_Belastung_berechnen.TabIndex = 156
        Me.lbl_zumutbare_Belastung_berechnen.Text = "zumutbare Belastung $33 berechnen"
        '
        'lbl_Summe_Selbstbehalt
        '
        Me.lbl_Summe_Selbstbehalt.BackColor = System.Drawing.Color.White
        Me.lbl_Summe_Selbstbehalt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Summe_Selbstbehalt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Summe_Selbstbehalt.Location = New System.Drawing.Point(894, 28)
        Me.lbl_Summe_Selbstbehalt.Name = "lbl_Summe_Selbstbehalt"
        Me.lbl_Summe_Selbstbehalt.Size = New System.Drawing.Size(95, 19)
        Me.lbl_Summe_Selbstbehalt.TabIndex = 157
        Me.lbl_Summe_Selbstbehalt.Text = "0,00 €"
        Me.lbl_Summe_Selbstbehalt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Hilfe_steuer
        '
        Me.btn_Hilfe_steuer.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Hilfe_steuer.Cursor = System.Windows.Forms.Cursors.Help
        Me.btn_Hilfe_steuer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hilfe_steuer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Hilfe_steuer.Image = My.Resources.Resources.Info48
        Me.btn_Hilfe_steuer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Hilfe_steuer.Location = New System.Drawing.Point(683, -6)
        Me.btn_Hilfe_steuer.Name = "btn_Hilfe_steuer"
        Me.btn_Hilfe_steuer.Size = New System.Drawing.Size(119, 43)
        Me.btn_Hilfe_steuer.TabIndex = 158
        Me.btn_Hilfe_steuer.Text = "Ausdruck für" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Steuer"
        Me.btn_Hilfe_steuer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Hilfe_steuer.UseVisualStyleBackColor = False
        '
        'btn_Druck_Steuerliste
        '
        Me.btn_Druck_Steuerliste.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Druck_Steuerliste.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Druck_Steuerliste.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Druck_Steuerliste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Druck_Steuerliste.Image = My.Resources.Resources.MANGER2
        Me.btn_Druck_Steuerliste.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Druck_Steuerliste.Location = New System.Drawing.Point(6, 358)
        Me.btn_Druck_Steuerliste.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_Druck_Steuerliste.Name = "btn_Druck_Steuerliste"
        Me.btn_Druck_Steuerliste.Size = New System.Drawing.Size(76, 67)
        Me.btn_Druck_Steuerliste.TabIndex = 159
        Me.btn_Druck_Steuerliste.Text = "Finanzamt"
        Me.btn_Druck_Steuerliste.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Druck_Steuerliste.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Image = My.Resources.Resources.Drucker48
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label20.Location = New System.Drawing.Point(9, 222)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(73, 59)
        Me.Label20.TabIndex = 161
        Me.Label20.Text = "Ausdrucke für:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chk_Archiv_anzeigen
        '
        Me.chk_Archiv_anzeigen.AutoSize = True
        Me.chk_Archiv_anzeigen.Location = New System.Drawing.Point(90, 1)
        Me.chk_Archiv_anzeigen.Name = "chk_Archiv_anzeigen"
        Me.chk_Archiv_anzeigen.Size = New System.Drawing.Size(102, 17)
        Me.chk_Archiv_anzeigen.TabIndex = 162
        Me.chk_Archiv_anzeigen.Text = "Archiv anzeigen"
        Me.chk_Archiv_anzeigen.UseVisualStyleBackColor = True
        '
        'btn_für_Archiv_auswählen
        '
        Me.btn_für_Archiv_auswählen.BackColor = System.Drawing.Color.LightGreen
        Me.btn_für_Archiv_auswählen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_für_Archiv_auswählen.Location = New System.Drawing.Point(198, 1)
        Me.btn_für_Archiv_auswählen.Name = "btn_für_Archiv_auswählen"
        Me.btn_für_Archiv_auswählen.Size = New System.Drawing.Size(232, 29)
        Me.btn_für_Archiv_auswählen.TabIndex = 163
        Me.btn_für_Archiv_auswählen.Text = "Funktion: Verschiebung ins Archiv"
        Me.btn_für_Archiv_auswählen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_für_Archiv_auswählen.UseVisualStyleBackColor = False
        '
        'btn_Ins_Archiv_verschieben
        '
        Me.btn_Ins_Archiv_verschieben.BackColor = System.Drawing.Color.Coral
        Me.btn_Ins_Archiv_verschieben.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Ins_Archiv_verschieben.Location = New System.Drawing.Point(436, -1)
        Me.btn_Ins_Archiv_verschieben.Name = "btn_Ins_Archiv_verschieben"
        Me.btn_Ins_Archiv_verschieben.Size = New System.Drawing.Size(230, 29)
        Me.btn_Ins_Archiv_verschieben.TabIndex = 164
        Me.btn_Ins_Archiv_verschieben.Text = "Auswahl ins Archiv verschieben"
        Me.btn_Ins_Archiv_verschieben.UseVisualStyleBackColor = False
        Me.btn_Ins_Archiv_verschieben.Visible = False
        '
        'btn_spezial
        '
        Me.btn_spezial.Location = New System.Drawing.Point(3, 618)
        Me.btn_spezial.Name = "btn_spezial"
        Me.btn_spezial.Size = New System.Drawing.Size(75, 23)
        Me.btn_spezial.TabIndex = 165
        Me.btn_spezial.Text = "spezial"
        Me.btn_spezial.UseVisualStyleBackColor = True
        Me.btn_spezial.Visible = False
        '
        'lbl_Moment_bitte
        '
        Me.lbl_Moment_bitte.AutoSize = True
        Me.lbl_Moment_bitte.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Moment_bitte.Location = New System.Drawing.Point(468, 90)
        Me.lbl_Moment_bitte.Name = "lbl_Moment_bitte"
        Me.lbl_Moment_bitte.Size = New System.Drawing.Size(270, 34)
        Me.lbl_Moment_bitte.TabIndex = 166
        Me.lbl_Moment_bitte.Text = "Moment bitte ........"
        Me.lbl_Moment_bitte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Moment_bitte.Visible = False
        '
        'frm_Kosten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1487, 739)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_Moment_bitte)
        Me.Controls.Add(Me.btn_spezial)
        Me.Controls.Add(Me.btn_Ins_Archiv_verschieben)
        Me.Controls.Add(Me.btn_für_Archiv_auswählen)
        Me.Controls.Add(Me.chk_Archiv_anzeigen)
        Me.Controls.Add(Me.grp_Selbstbehalt)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.btn_Druck_Steuerliste)
        Me.Controls.Add(Me.grp_Kosten)
        Me.Controls.Add(Me.lbl_Summe_Selbstbehalt)
        Me.Controls.Add(Me.lbl_zumutbare_Belastung_berechnen)
        Me.Controls.Add(Me.lbl_Summe_nichterstattet)
        Me.Controls.Add(Me.lbl_Video)
        Me.Controls.Add(Me.lbl_Summe_zuzahlungsrelevant)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.btn_Reset_Grid)
        Me.Controls.Add(Me.lbl_Summe_steuerrelevant)
        Me.Controls.Add(Me.lbl_Gesamtsumme)
        Me.Controls.Add(Me.cmd_Hilfe)
        Me.Controls.Add(Me.DaGr_Kosten)
        Me.Controls.Add(Me.btn_Drucke)
        Me.Controls.Add(Me.btn_NeuerDatensatz)
        Me.Controls.Add(Me.btn_schließen)
        Me.Controls.Add(Me.chk_alle_anzeigen)
        Me.Controls.Add(Me.btn_Hilfe_steuer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_Kosten"
        Me.Text = " Kosten"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DaGr_Kosten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Kosten.ResumeLayout(False)
        Me.grp_Kosten.PerformLayout()
        Me.grp_Fahrtkosten.ResumeLayout(False)
        Me.grp_Fahrtkosten.PerformLayout()
        Me.grp_Selbstbehalt.ResumeLayout(False)
        Me.grp_Selbstbehalt.PerformLayout()
        Me.grp_Stufe3.ResumeLayout(False)
        Me.grp_Stufe3.PerformLayout()
        Me.grp_Stufe2.ResumeLayout(False)
        Me.grp_Stufe2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grp_Stufe1.ResumeLayout(False)
        Me.grp_Stufe1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
