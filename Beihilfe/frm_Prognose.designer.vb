Partial Class frm_Prognose
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Prognose))
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataVisualization_Charting_ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim DataVisualization_Charting_Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim DataVisualization_Charting_Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle97 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle99 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle102 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle103 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn_schließen = New System.Windows.Forms.Button()
        Me.grp_BRE = New System.Windows.Forms.GroupBox()
        Me.lbl_Hilfe_art2 = New System.Windows.Forms.Label()
        Me.DaGr_BRE = New System.Windows.Forms.DataGridView()
        Me.xDS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xdatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xpatient = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xvon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bemerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReSumme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.erstVers = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xversprozent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xbeihilfefähig = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.erstBeihilfe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xprozent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xerstBeiprozent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xgesamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBeihilfedatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Auswertung_Beihilfe = New System.Windows.Forms.Button()
        Me.btn_BRE = New System.Windows.Forms.Button()
        Me.btn_Drucke = New System.Windows.Forms.Button()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.grp_Beihilfe = New System.Windows.Forms.GroupBox()
        Me.lbl_Beihilfe_erwartet = New System.Windows.Forms.Label()
        Me.lbl_Beihilfe_erstattet_Prozent = New System.Windows.Forms.Label()
        Me.lbl_Beihilfe_erstattet = New System.Windows.Forms.Label()
        Me.lbl_Beihilfe_beihilfefähig = New System.Windows.Forms.Label()
        Me.lbl_Beihilfe_Abzug = New System.Windows.Forms.Label()
        Me.lbl_Beihilfe_RE_Summe = New System.Windows.Forms.Label()
        Me.lbl_Art_Hilfe = New System.Windows.Forms.Label()
        Me.DaGr_Beihilfe = New System.Windows.Forms.DataGridView()
        Me.xDSnr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBei_beantragtam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xredatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBeihilfe_ReSumme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBeihilfe_Abzug = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBeihilfe_beihilfefähig = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBeihilfe_erwartet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBeihilfe_erstattet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBeihilfe_Anspruch_prozent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBeihilfe_erst_prozent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xJahr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grp_BRE2 = New System.Windows.Forms.GroupBox()
        Me.chk_mit_SB = New System.Windows.Forms.CheckBox()
        Me.chk_mit_BRE = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lbl_Ergebnis = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_Summe_beihilfefähig = New System.Windows.Forms.Label()
        Me.lbl_Vers_einreichen = New System.Windows.Forms.Label()
        Me.grp_Ergebnis_BRE = New System.Windows.Forms.GroupBox()
        Me.lbl_BRE_Summe_ohne_Vers = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbl_BRE_Erstattung_Beihilfe = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_BRE_Rechnungsumme = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbl_Einreichen = New System.Windows.Forms.Label()
        Me.lbl_Ergebnis_mit_BRE = New System.Windows.Forms.Label()
        Me.lbl_Erstattung_gesamt = New System.Windows.Forms.Label()
        Me.tb_Beihilfe_Selbstbehalt = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tb_Selbstbehalt3 = New System.Windows.Forms.TextBox()
        Me.tb_Selbstbehalt2 = New System.Windows.Forms.TextBox()
        Me.tb_Selbstbehalt1 = New System.Windows.Forms.TextBox()
        Me.tb_BRE3 = New System.Windows.Forms.TextBox()
        Me.tb_BRE2 = New System.Windows.Forms.TextBox()
        Me.tb_BRE1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbl_Erstattung_Vers = New System.Windows.Forms.Label()
        Me.lbl_Prozent_von_Vers = New System.Windows.Forms.Label()
        Me.lbl_Summe_von_Vers = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_Selbstbehalt_Vers = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_Erstattung_Beihilfe = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_Prozent_von_Beihilfe = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Von_Beihilfe = New System.Windows.Forms.Label()
        Me.lbl_Rechnungsumme = New System.Windows.Forms.Label()
        Me.rdb_BRE2 = New System.Windows.Forms.RadioButton()
        Me.rdb_BRE1 = New System.Windows.Forms.RadioButton()
        Me.rdb_BRE0 = New System.Windows.Forms.RadioButton()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lbl_Info_Prognose_Beihilfe = New System.Windows.Forms.Label()
        Me.btn_Grafik = New System.Windows.Forms.Button()
        Me.grp_Grafik = New System.Windows.Forms.GroupBox()
        Me.rdb_Kind6 = New System.Windows.Forms.RadioButton()
        Me.Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.rdb_alle = New System.Windows.Forms.RadioButton()
        Me.rdb_Kind5 = New System.Windows.Forms.RadioButton()
        Me.rdb_Kind4 = New System.Windows.Forms.RadioButton()
        Me.rdb_Kind3 = New System.Windows.Forms.RadioButton()
        Me.rdb_Kind2 = New System.Windows.Forms.RadioButton()
        Me.rdb_Kind1 = New System.Windows.Forms.RadioButton()
        Me.rdb_Ehegatte = New System.Windows.Forms.RadioButton()
        Me.rdb_Antragsteller = New System.Windows.Forms.RadioButton()
        Me.btn_Grafik_drucken = New System.Windows.Forms.Button()
        Me.btn_alle_Jahre = New System.Windows.Forms.Button()
        Me.btn_aktuelles_Jahr = New System.Windows.Forms.Button()
        Me.btn_Grafik_schließen = New System.Windows.Forms.Button()
        Me.grp_BRE_Auswahl_Patienten = New System.Windows.Forms.GroupBox()
        Me.rdb_BRE_Kind6 = New System.Windows.Forms.RadioButton()
        Me.lbl_Hilfe_BRE = New System.Windows.Forms.Label()
        Me.rdb_BRE_Kind5 = New System.Windows.Forms.RadioButton()
        Me.rdb_BRE_Kind4 = New System.Windows.Forms.RadioButton()
        Me.rdb_BRE_Kind3 = New System.Windows.Forms.RadioButton()
        Me.rdb_BRE_Kind2 = New System.Windows.Forms.RadioButton()
        Me.rdb_BRE_Kind1 = New System.Windows.Forms.RadioButton()
        Me.rdb_BRE_Ehegatte = New System.Windows.Forms.RadioButton()
        Me.rdb_BRE_Antragsteller = New System.Windows.Forms.RadioButton()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.cmd_Hilfe = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_Auswertung_Versicherung = New System.Windows.Forms.Button()
        Me.grp_Vers = New System.Windows.Forms.GroupBox()
        Me.lbl_Vers_Diff = New System.Windows.Forms.Label()
        Me.lbl_Vers_erwartet_Summe = New System.Windows.Forms.Label()
        Me.lbl_Vers_Prozent_erstattet = New System.Windows.Forms.Label()
        Me.lbl_Vers_erstattet = New System.Windows.Forms.Label()
        Me.lbl_Vers_RE_Summe = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DaGr_Vers = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xxVers_erwartet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xxAnspruch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xxVers_Erstattet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xxVers_erstattet_Prozent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xxDiff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xxJahr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grp_BRE.SuspendLayout()
        CType(Me.DaGr_BRE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_Beihilfe.SuspendLayout()
        CType(Me.DaGr_Beihilfe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_BRE2.SuspendLayout()
        Me.grp_Ergebnis_BRE.SuspendLayout()
        Me.grp_Grafik.SuspendLayout()
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_BRE_Auswahl_Patienten.SuspendLayout()
        Me.grp_Vers.SuspendLayout()
        CType(Me.DaGr_Vers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_schließen
        '
        Me.btn_schließen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_schließen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_schließen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_schließen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_schließen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_schließen.Image = My.Resources.Resources.Pfeil_links_48x48
        Me.btn_schließen.Location = New System.Drawing.Point(8, 13)
        Me.btn_schließen.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_schließen.Name = "btn_schließen"
        Me.btn_schließen.Size = New System.Drawing.Size(71, 61)
        Me.btn_schließen.TabIndex = 16
        Me.btn_schließen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_schließen.UseVisualStyleBackColor = False
        '
        'grp_BRE
        '
        Me.grp_BRE.BackColor = System.Drawing.Color.PeachPuff
        Me.grp_BRE.Controls.Add(Me.lbl_Hilfe_art2)
        Me.grp_BRE.Controls.Add(Me.DaGr_BRE)
        Me.grp_BRE.Location = New System.Drawing.Point(1206, 307)
        Me.grp_BRE.Name = "grp_BRE"
        Me.grp_BRE.Size = New System.Drawing.Size(118, 31)
        Me.grp_BRE.TabIndex = 46
        Me.grp_BRE.TabStop = False
        Me.grp_BRE.Text = "Pognose BRE"
        '
        'lbl_Hilfe_art2
        '
        Me.lbl_Hilfe_art2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Hilfe_art2.Image = My.Resources.Resources.HLP
        Me.lbl_Hilfe_art2.Location = New System.Drawing.Point(379, -3)
        Me.lbl_Hilfe_art2.Name = "lbl_Hilfe_art2"
        Me.lbl_Hilfe_art2.Size = New System.Drawing.Size(21, 24)
        Me.lbl_Hilfe_art2.TabIndex = 111
        '
        'DaGr_BRE
        '
        Me.DaGr_BRE.AllowUserToAddRows = False
        Me.DaGr_BRE.AllowUserToDeleteRows = False
        DataGridViewCellStyle63.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DaGr_BRE.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle63
        Me.DaGr_BRE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DaGr_BRE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xDS, Me.xdatum, Me.xpatient, Me.xvon, Me.Bemerkung, Me.ReSumme, Me.erstVers, Me.xversprozent, Me.xbeihilfefähig, Me.erstBeihilfe, Me.xprozent, Me.xerstBeiprozent, Me.xgesamt, Me.xBeihilfedatum})
        Me.DaGr_BRE.Location = New System.Drawing.Point(6, 21)
        Me.DaGr_BRE.MultiSelect = False
        Me.DaGr_BRE.Name = "DaGr_BRE"
        Me.DaGr_BRE.ReadOnly = True
        Me.DaGr_BRE.RowHeadersVisible = False
        Me.DaGr_BRE.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DaGr_BRE.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DaGr_BRE.Size = New System.Drawing.Size(1153, 500)
        Me.DaGr_BRE.TabIndex = 46
        Me.DaGr_BRE.TabStop = False
        '
        'xDS
        '
        Me.xDS.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xDS.HeaderText = "DS Nr"
        Me.xDS.Name = "xDS"
        Me.xDS.ReadOnly = True
        Me.xDS.Width = 35
        '
        'xdatum
        '
        Me.xdatum.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle64.Format = "d"
        DataGridViewCellStyle64.NullValue = Nothing
        Me.xdatum.DefaultCellStyle = DataGridViewCellStyle64
        Me.xdatum.HeaderText = "Re-Datum"
        Me.xdatum.Name = "xdatum"
        Me.xdatum.ReadOnly = True
        Me.xdatum.Width = 95
        '
        'xpatient
        '
        Me.xpatient.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.xpatient.DefaultCellStyle = DataGridViewCellStyle67
        Me.xpatient.HeaderText = "Patient"
        Me.xpatient.Name = "xpatient"
        Me.xpatient.ReadOnly = True
        Me.xpatient.Width = 78
        '
        'xvon
        '
        Me.xvon.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.xvon.DefaultCellStyle = DataGridViewCellStyle68
        Me.xvon.HeaderText = "Re-Geber"
        Me.xvon.Name = "xvon"
        Me.xvon.ReadOnly = True
        Me.xvon.Width = 93
        '
        'Bemerkung
        '
        Me.Bemerkung.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Bemerkung.HeaderText = "Typ"
        Me.Bemerkung.Name = "Bemerkung"
        Me.Bemerkung.ReadOnly = True
        Me.Bemerkung.Width = 35
        '
        'ReSumme
        '
        Me.ReSumme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ReSumme.DefaultCellStyle = DataGridViewCellStyle71
        Me.ReSumme.HeaderText = "Re-Summe"
        Me.ReSumme.Name = "ReSumme"
        Me.ReSumme.ReadOnly = True
        Me.ReSumme.Width = 80
        '
        'erstVers
        '
        Me.erstVers.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.erstVers.DefaultCellStyle = DataGridViewCellStyle72
        Me.erstVers.HeaderText = "erst. Vers."
        Me.erstVers.Name = "erstVers"
        Me.erstVers.ReadOnly = True
        Me.erstVers.Width = 80
        '
        'xversprozent
        '
        Me.xversprozent.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.xversprozent.DefaultCellStyle = DataGridViewCellStyle73
        Me.xversprozent.HeaderText = "Vers. %%"
        Me.xversprozent.Name = "xversprozent"
        Me.xversprozent.ReadOnly = True
        Me.xversprozent.Width = 40
        '
        'xbeihilfefähig
        '
        Me.xbeihilfefähig.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.xbeihilfefähig.DefaultCellStyle = DataGridViewCellStyle74
        Me.xbeihilfefähig.HeaderText = "Beihilfe- fähig"
        Me.xbeihilfefähig.Name = "xbeihilfefähig"
        Me.xbeihilfefähig.ReadOnly = True
        Me.xbeihilfefähig.Width = 80
        '
        'erstBeihilfe
        '
        Me.erstBeihilfe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.erstBeihilfe.DefaultCellStyle = DataGridViewCellStyle75
        Me.erstBeihilfe.HeaderText = "erst. Beihilfe"
        Me.erstBeihilfe.Name = "erstBeihilfe"
        Me.erstBeihilfe.ReadOnly = True
        Me.erstBeihilfe.Width = 80
        '
        'xprozent
        '
        Me.xprozent.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.xprozent.DefaultCellStyle = DataGridViewCellStyle76
        Me.xprozent.HeaderText = "Soll %%"
        Me.xprozent.Name = "xprozent"
        Me.xprozent.ReadOnly = True
        Me.xprozent.Width = 40
        '
        'xerstBeiprozent
        '
        Me.xerstBeiprozent.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.xerstBeiprozent.DefaultCellStyle = DataGridViewCellStyle77
        Me.xerstBeiprozent.HeaderText = "erst. %%"
        Me.xerstBeiprozent.Name = "xerstBeiprozent"
        Me.xerstBeiprozent.ReadOnly = True
        Me.xerstBeiprozent.Width = 40
        '
        'xgesamt
        '
        Me.xgesamt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.xgesamt.DefaultCellStyle = DataGridViewCellStyle78
        Me.xgesamt.HeaderText = "Differenz"
        Me.xgesamt.Name = "xgesamt"
        Me.xgesamt.ReadOnly = True
        Me.xgesamt.Width = 80
        '
        'xBeihilfedatum
        '
        Me.xBeihilfedatum.HeaderText = "Datum Beihilfe beantragt"
        Me.xBeihilfedatum.Name = "xBeihilfedatum"
        Me.xBeihilfedatum.ReadOnly = True
        '
        'btn_Auswertung_Beihilfe
        '
        Me.btn_Auswertung_Beihilfe.BackColor = System.Drawing.Color.LightGreen
        Me.btn_Auswertung_Beihilfe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Auswertung_Beihilfe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Auswertung_Beihilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Auswertung_Beihilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Auswertung_Beihilfe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Auswertung_Beihilfe.Location = New System.Drawing.Point(88, 12)
        Me.btn_Auswertung_Beihilfe.Name = "btn_Auswertung_Beihilfe"
        Me.btn_Auswertung_Beihilfe.Size = New System.Drawing.Size(192, 32)
        Me.btn_Auswertung_Beihilfe.TabIndex = 60
        Me.btn_Auswertung_Beihilfe.Text = "Auswertung Beihilfe"
        Me.btn_Auswertung_Beihilfe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Auswertung_Beihilfe.UseVisualStyleBackColor = False
        '
        'btn_BRE
        '
        Me.btn_BRE.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_BRE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_BRE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_BRE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BRE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BRE.Image = CType(resources.GetObject("btn_BRE.Image"), System.Drawing.Image)
        Me.btn_BRE.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_BRE.Location = New System.Drawing.Point(362, 13)
        Me.btn_BRE.Name = "btn_BRE"
        Me.btn_BRE.Size = New System.Drawing.Size(146, 61)
        Me.btn_BRE.TabIndex = 59
        Me.btn_BRE.Text = "BRE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prognose"
        Me.btn_BRE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_BRE.UseVisualStyleBackColor = False
        '
        'btn_Drucke
        '
        Me.btn_Drucke.BackColor = System.Drawing.SystemColors.Control
        Me.btn_Drucke.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Drucke.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Drucke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Drucke.Image = My.Resources.Resources.Drucker48
        Me.btn_Drucke.Location = New System.Drawing.Point(283, 13)
        Me.btn_Drucke.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_Drucke.Name = "btn_Drucke"
        Me.btn_Drucke.Size = New System.Drawing.Size(74, 61)
        Me.btn_Drucke.TabIndex = 61
        Me.btn_Drucke.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Drucke.UseVisualStyleBackColor = False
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
        'grp_Beihilfe
        '
        Me.grp_Beihilfe.BackColor = System.Drawing.Color.PeachPuff
        Me.grp_Beihilfe.Controls.Add(Me.lbl_Beihilfe_erwartet)
        Me.grp_Beihilfe.Controls.Add(Me.lbl_Beihilfe_erstattet_Prozent)
        Me.grp_Beihilfe.Controls.Add(Me.lbl_Beihilfe_erstattet)
        Me.grp_Beihilfe.Controls.Add(Me.lbl_Beihilfe_beihilfefähig)
        Me.grp_Beihilfe.Controls.Add(Me.lbl_Beihilfe_Abzug)
        Me.grp_Beihilfe.Controls.Add(Me.lbl_Beihilfe_RE_Summe)
        Me.grp_Beihilfe.Controls.Add(Me.lbl_Art_Hilfe)
        Me.grp_Beihilfe.Controls.Add(Me.DaGr_Beihilfe)
        Me.grp_Beihilfe.Location = New System.Drawing.Point(25, 271)
        Me.grp_Beihilfe.Name = "grp_Beihilfe"
        Me.grp_Beihilfe.Size = New System.Drawing.Size(1057, 466)
        Me.grp_Beihilfe.TabIndex = 62
        Me.grp_Beihilfe.TabStop = False
        Me.grp_Beihilfe.Text = "Auswertung Beihilfeanträge"
        '
        'lbl_Beihilfe_erwartet
        '
        Me.lbl_Beihilfe_erwartet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Beihilfe_erwartet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Beihilfe_erwartet.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Beihilfe_erwartet.Location = New System.Drawing.Point(813, 13)
        Me.lbl_Beihilfe_erwartet.Name = "lbl_Beihilfe_erwartet"
        Me.lbl_Beihilfe_erwartet.Size = New System.Drawing.Size(78, 18)
        Me.lbl_Beihilfe_erwartet.TabIndex = 116
        Me.lbl_Beihilfe_erwartet.Text = "0,00 €"
        Me.lbl_Beihilfe_erwartet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Beihilfe_erstattet_Prozent
        '
        Me.lbl_Beihilfe_erstattet_Prozent.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Beihilfe_erstattet_Prozent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Beihilfe_erstattet_Prozent.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Beihilfe_erstattet_Prozent.Location = New System.Drawing.Point(1040, 13)
        Me.lbl_Beihilfe_erstattet_Prozent.Name = "lbl_Beihilfe_erstattet_Prozent"
        Me.lbl_Beihilfe_erstattet_Prozent.Size = New System.Drawing.Size(40, 18)
        Me.lbl_Beihilfe_erstattet_Prozent.TabIndex = 115
        Me.lbl_Beihilfe_erstattet_Prozent.Text = "000"
        Me.lbl_Beihilfe_erstattet_Prozent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Beihilfe_erstattet
        '
        Me.lbl_Beihilfe_erstattet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Beihilfe_erstattet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Beihilfe_erstattet.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Beihilfe_erstattet.Location = New System.Drawing.Point(894, 13)
        Me.lbl_Beihilfe_erstattet.Name = "lbl_Beihilfe_erstattet"
        Me.lbl_Beihilfe_erstattet.Size = New System.Drawing.Size(78, 18)
        Me.lbl_Beihilfe_erstattet.TabIndex = 114
        Me.lbl_Beihilfe_erstattet.Text = "0,00 €"
        Me.lbl_Beihilfe_erstattet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Beihilfe_beihilfefähig
        '
        Me.lbl_Beihilfe_beihilfefähig.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Beihilfe_beihilfefähig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Beihilfe_beihilfefähig.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Beihilfe_beihilfefähig.Location = New System.Drawing.Point(733, 13)
        Me.lbl_Beihilfe_beihilfefähig.Name = "lbl_Beihilfe_beihilfefähig"
        Me.lbl_Beihilfe_beihilfefähig.Size = New System.Drawing.Size(78, 18)
        Me.lbl_Beihilfe_beihilfefähig.TabIndex = 113
        Me.lbl_Beihilfe_beihilfefähig.Text = "0,00 €"
        Me.lbl_Beihilfe_beihilfefähig.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Beihilfe_Abzug
        '
        Me.lbl_Beihilfe_Abzug.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Beihilfe_Abzug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Beihilfe_Abzug.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Beihilfe_Abzug.Location = New System.Drawing.Point(652, 13)
        Me.lbl_Beihilfe_Abzug.Name = "lbl_Beihilfe_Abzug"
        Me.lbl_Beihilfe_Abzug.Size = New System.Drawing.Size(78, 18)
        Me.lbl_Beihilfe_Abzug.TabIndex = 112
        Me.lbl_Beihilfe_Abzug.Text = "0,00 €"
        Me.lbl_Beihilfe_Abzug.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Beihilfe_RE_Summe
        '
        Me.lbl_Beihilfe_RE_Summe.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Beihilfe_RE_Summe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Beihilfe_RE_Summe.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Beihilfe_RE_Summe.Location = New System.Drawing.Point(572, 13)
        Me.lbl_Beihilfe_RE_Summe.Name = "lbl_Beihilfe_RE_Summe"
        Me.lbl_Beihilfe_RE_Summe.Size = New System.Drawing.Size(78, 18)
        Me.lbl_Beihilfe_RE_Summe.TabIndex = 111
        Me.lbl_Beihilfe_RE_Summe.Text = "0,00 €"
        Me.lbl_Beihilfe_RE_Summe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Art_Hilfe
        '
        Me.lbl_Art_Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Art_Hilfe.Image = My.Resources.Resources.HLP
        Me.lbl_Art_Hilfe.Location = New System.Drawing.Point(546, 9)
        Me.lbl_Art_Hilfe.Name = "lbl_Art_Hilfe"
        Me.lbl_Art_Hilfe.Size = New System.Drawing.Size(21, 24)
        Me.lbl_Art_Hilfe.TabIndex = 110
        '
        'DaGr_Beihilfe
        '
        Me.DaGr_Beihilfe.AllowUserToAddRows = False
        Me.DaGr_Beihilfe.AllowUserToDeleteRows = False
        DataGridViewCellStyle79.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DaGr_Beihilfe.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle79
        Me.DaGr_Beihilfe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DaGr_Beihilfe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xDSnr, Me.xBei_beantragtam, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn4, Me.xredatum, Me.DataGridViewTextBoxColumn3, Me.xBeihilfe_ReSumme, Me.xBeihilfe_Abzug, Me.xBeihilfe_beihilfefähig, Me.xBeihilfe_erwartet, Me.xBeihilfe_erstattet, Me.xBeihilfe_Anspruch_prozent, Me.xBeihilfe_erst_prozent, Me.xJahr})
        Me.DaGr_Beihilfe.Location = New System.Drawing.Point(6, 36)
        Me.DaGr_Beihilfe.MultiSelect = False
        Me.DaGr_Beihilfe.Name = "DaGr_Beihilfe"
        Me.DaGr_Beihilfe.ReadOnly = True
        Me.DaGr_Beihilfe.RowHeadersVisible = False
        Me.DaGr_Beihilfe.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DaGr_Beihilfe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DaGr_Beihilfe.Size = New System.Drawing.Size(561, 442)
        Me.DaGr_Beihilfe.TabIndex = 46
        Me.DaGr_Beihilfe.TabStop = False
        '
        'xDSnr
        '
        Me.xDSnr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle80.Format = "N0"
        DataGridViewCellStyle80.NullValue = Nothing
        Me.xDSnr.DefaultCellStyle = DataGridViewCellStyle80
        Me.xDSnr.HeaderText = "DS Nr"
        Me.xDSnr.Name = "xDSnr"
        Me.xDSnr.ReadOnly = True
        Me.xDSnr.Width = 35
        '
        'xBei_beantragtam
        '
        Me.xBei_beantragtam.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle81.Format = "d"
        DataGridViewCellStyle81.NullValue = Nothing
        Me.xBei_beantragtam.DefaultCellStyle = DataGridViewCellStyle81
        Me.xBei_beantragtam.HeaderText = "beantragt am"
        Me.xBei_beantragtam.Name = "xBei_beantragtam"
        Me.xBei_beantragtam.ReadOnly = True
        Me.xBei_beantragtam.Width = 75
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle82
        Me.DataGridViewTextBoxColumn2.HeaderText = "Patient"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 170
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle83
        Me.DataGridViewTextBoxColumn4.HeaderText = "Re-Geber"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 170
        '
        'xredatum
        '
        Me.xredatum.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle84.Format = "d"
        DataGridViewCellStyle84.NullValue = Nothing
        Me.xredatum.DefaultCellStyle = DataGridViewCellStyle84
        Me.xredatum.HeaderText = "Re-Datum"
        Me.xredatum.Name = "xredatum"
        Me.xredatum.ReadOnly = True
        Me.xredatum.Width = 75
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.HeaderText = "Typ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 40
        '
        'xBeihilfe_ReSumme
        '
        Me.xBeihilfe_ReSumme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle85.Format = "N2"
        DataGridViewCellStyle85.NullValue = Nothing
        Me.xBeihilfe_ReSumme.DefaultCellStyle = DataGridViewCellStyle85
        Me.xBeihilfe_ReSumme.HeaderText = "Re-Summe"
        Me.xBeihilfe_ReSumme.Name = "xBeihilfe_ReSumme"
        Me.xBeihilfe_ReSumme.ReadOnly = True
        Me.xBeihilfe_ReSumme.Width = 80
        '
        'xBeihilfe_Abzug
        '
        Me.xBeihilfe_Abzug.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle86.Format = "N2"
        DataGridViewCellStyle86.NullValue = Nothing
        Me.xBeihilfe_Abzug.DefaultCellStyle = DataGridViewCellStyle86
        Me.xBeihilfe_Abzug.HeaderText = "Abzug"
        Me.xBeihilfe_Abzug.Name = "xBeihilfe_Abzug"
        Me.xBeihilfe_Abzug.ReadOnly = True
        Me.xBeihilfe_Abzug.Width = 80
        '
        'xBeihilfe_beihilfefähig
        '
        Me.xBeihilfe_beihilfefähig.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle87.Format = "N2"
        DataGridViewCellStyle87.NullValue = Nothing
        Me.xBeihilfe_beihilfefähig.DefaultCellStyle = DataGridViewCellStyle87
        Me.xBeihilfe_beihilfefähig.HeaderText = "Beihilfe- fähig"
        Me.xBeihilfe_beihilfefähig.Name = "xBeihilfe_beihilfefähig"
        Me.xBeihilfe_beihilfefähig.ReadOnly = True
        Me.xBeihilfe_beihilfefähig.Width = 80
        '
        'xBeihilfe_erwartet
        '
        Me.xBeihilfe_erwartet.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle88.Format = "N2"
        DataGridViewCellStyle88.NullValue = Nothing
        Me.xBeihilfe_erwartet.DefaultCellStyle = DataGridViewCellStyle88
        Me.xBeihilfe_erwartet.HeaderText = "Beihilfe erwartet"
        Me.xBeihilfe_erwartet.Name = "xBeihilfe_erwartet"
        Me.xBeihilfe_erwartet.ReadOnly = True
        Me.xBeihilfe_erwartet.Width = 80
        '
        'xBeihilfe_erstattet
        '
        Me.xBeihilfe_erstattet.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle89.Format = "N2"
        DataGridViewCellStyle89.NullValue = Nothing
        Me.xBeihilfe_erstattet.DefaultCellStyle = DataGridViewCellStyle89
        Me.xBeihilfe_erstattet.HeaderText = "erst. Beihilfe"
        Me.xBeihilfe_erstattet.Name = "xBeihilfe_erstattet"
        Me.xBeihilfe_erstattet.ReadOnly = True
        Me.xBeihilfe_erstattet.Width = 80
        '
        'xBeihilfe_Anspruch_prozent
        '
        Me.xBeihilfe_Anspruch_prozent.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle90.Format = "N0"
        DataGridViewCellStyle90.NullValue = Nothing
        Me.xBeihilfe_Anspruch_prozent.DefaultCellStyle = DataGridViewCellStyle90
        Me.xBeihilfe_Anspruch_prozent.HeaderText = "Anspruch %%"
        Me.xBeihilfe_Anspruch_prozent.Name = "xBeihilfe_Anspruch_prozent"
        Me.xBeihilfe_Anspruch_prozent.ReadOnly = True
        Me.xBeihilfe_Anspruch_prozent.Width = 70
        '
        'xBeihilfe_erst_prozent
        '
        Me.xBeihilfe_erst_prozent.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle91.Format = "N0"
        DataGridViewCellStyle91.NullValue = Nothing
        Me.xBeihilfe_erst_prozent.DefaultCellStyle = DataGridViewCellStyle91
        Me.xBeihilfe_erst_prozent.HeaderText = "erst. %%"
        Me.xBeihilfe_erst_prozent.Name = "xBeihilfe_erst_prozent"
        Me.xBeihilfe_erst_prozent.ReadOnly = True
        Me.xBeihilfe_erst_prozent.Width = 40
        '
        'xJahr
        '
        Me.xJahr.HeaderText = "Jahr"
        Me.xJahr.Name = "xJahr"
        Me.xJahr.ReadOnly = True
        Me.xJahr.Width = 50
        '
        'grp_BRE2
        '
        Me.grp_BRE2.BackColor = System.Drawing.Color.PeachPuff
        Me.grp_BRE2.Controls.Add(Me.chk_mit_SB)
        Me.grp_BRE2.Controls.Add(Me.chk_mit_BRE)
        Me.grp_BRE2.Controls.Add(Me.Label20)
        Me.grp_BRE2.Controls.Add(Me.lbl_Ergebnis)
        Me.grp_BRE2.Controls.Add(Me.Label2)
        Me.grp_BRE2.Controls.Add(Me.lbl_Summe_beihilfefähig)
        Me.grp_BRE2.Controls.Add(Me.lbl_Vers_einreichen)
        Me.grp_BRE2.Controls.Add(Me.grp_Ergebnis_BRE)
        Me.grp_BRE2.Controls.Add(Me.lbl_Erstattung_gesamt)
        Me.grp_BRE2.Controls.Add(Me.tb_Beihilfe_Selbstbehalt)
        Me.grp_BRE2.Controls.Add(Me.Label19)
        Me.grp_BRE2.Controls.Add(Me.tb_Selbstbehalt3)
        Me.grp_BRE2.Controls.Add(Me.tb_Selbstbehalt2)
        Me.grp_BRE2.Controls.Add(Me.tb_Selbstbehalt1)
        Me.grp_BRE2.Controls.Add(Me.tb_BRE3)
        Me.grp_BRE2.Controls.Add(Me.tb_BRE2)
        Me.grp_BRE2.Controls.Add(Me.tb_BRE1)
        Me.grp_BRE2.Controls.Add(Me.Label16)
        Me.grp_BRE2.Controls.Add(Me.lbl_Erstattung_Vers)
        Me.grp_BRE2.Controls.Add(Me.lbl_Prozent_von_Vers)
        Me.grp_BRE2.Controls.Add(Me.lbl_Summe_von_Vers)
        Me.grp_BRE2.Controls.Add(Me.Label13)
        Me.grp_BRE2.Controls.Add(Me.Label7)
        Me.grp_BRE2.Controls.Add(Me.lbl_Selbstbehalt_Vers)
        Me.grp_BRE2.Controls.Add(Me.Label10)
        Me.grp_BRE2.Controls.Add(Me.Label9)
        Me.grp_BRE2.Controls.Add(Me.Label12)
        Me.grp_BRE2.Controls.Add(Me.Label6)
        Me.grp_BRE2.Controls.Add(Me.Label5)
        Me.grp_BRE2.Controls.Add(Me.Label4)
        Me.grp_BRE2.Controls.Add(Me.lbl_Erstattung_Beihilfe)
        Me.grp_BRE2.Controls.Add(Me.Label3)
        Me.grp_BRE2.Controls.Add(Me.lbl_Prozent_von_Beihilfe)
        Me.grp_BRE2.Controls.Add(Me.Label1)
        Me.grp_BRE2.Controls.Add(Me.lbl_Von_Beihilfe)
        Me.grp_BRE2.Controls.Add(Me.lbl_Rechnungsumme)
        Me.grp_BRE2.Controls.Add(Me.rdb_BRE2)
        Me.grp_BRE2.Controls.Add(Me.rdb_BRE1)
        Me.grp_BRE2.Controls.Add(Me.rdb_BRE0)
        Me.grp_BRE2.Controls.Add(Me.ShapeContainer1)
        Me.grp_BRE2.Location = New System.Drawing.Point(19, 79)
        Me.grp_BRE2.Name = "grp_BRE2"
        Me.grp_BRE2.Size = New System.Drawing.Size(1302, 181)
        Me.grp_BRE2.TabIndex = 63
        Me.grp_BRE2.TabStop = False
        Me.grp_BRE2.Visible = False
        '
        'chk_mit_SB
        '
        Me.chk_mit_SB.AutoSize = True
        Me.chk_mit_SB.Checked = True
        Me.chk_mit_SB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_mit_SB.Location = New System.Drawing.Point(236, 103)
        Me.chk_mit_SB.Name = "chk_mit_SB"
        Me.chk_mit_SB.Size = New System.Drawing.Size(95, 36)
        Me.chk_mit_SB.TabIndex = 64
        Me.chk_mit_SB.Text = "mit SB" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "berechnen"
        Me.chk_mit_SB.UseVisualStyleBackColor = True
        '
        'chk_mit_BRE
        '
        Me.chk_mit_BRE.AutoSize = True
        Me.chk_mit_BRE.Checked = True
        Me.chk_mit_BRE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_mit_BRE.Location = New System.Drawing.Point(70, 102)
        Me.chk_mit_BRE.Name = "chk_mit_BRE"
        Me.chk_mit_BRE.Size = New System.Drawing.Size(95, 36)
        Me.chk_mit_BRE.TabIndex = 63
        Me.chk_mit_BRE.Text = "mit BRE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "berechnen"
        Me.chk_mit_BRE.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(686, 152)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(124, 18)
        Me.Label20.TabIndex = 62
        Me.Label20.Text = "Gesamtergebnis +/-"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Ergebnis
        '
        Me.lbl_Ergebnis.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_Ergebnis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Ergebnis.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ergebnis.Location = New System.Drawing.Point(816, 152)
        Me.lbl_Ergebnis.Name = "lbl_Ergebnis"
        Me.lbl_Ergebnis.Size = New System.Drawing.Size(113, 22)
        Me.lbl_Ergebnis.TabIndex = 61
        Me.lbl_Ergebnis.Text = "0,00 €"
        Me.lbl_Ergebnis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(592, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 18)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "beihilfefähig"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Summe_beihilfefähig
        '
        Me.lbl_Summe_beihilfefähig.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_Summe_beihilfefähig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Summe_beihilfefähig.Location = New System.Drawing.Point(737, 38)
        Me.lbl_Summe_beihilfefähig.Name = "lbl_Summe_beihilfefähig"
        Me.lbl_Summe_beihilfefähig.Size = New System.Drawing.Size(84, 18)
        Me.lbl_Summe_beihilfefähig.TabIndex = 59
        Me.lbl_Summe_beihilfefähig.Text = "0,00 €"
        Me.lbl_Summe_beihilfefähig.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Vers_einreichen
        '
        Me.lbl_Vers_einreichen.BackColor = System.Drawing.Color.LightCoral
        Me.lbl_Vers_einreichen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_einreichen.Location = New System.Drawing.Point(343, 122)
        Me.lbl_Vers_einreichen.Name = "lbl_Vers_einreichen"
        Me.lbl_Vers_einreichen.Size = New System.Drawing.Size(236, 40)
        Me.lbl_Vers_einreichen.TabIndex = 58
        Me.lbl_Vers_einreichen.Text = "noch nicht einreichen bei Vers." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Selbstbehalt noch höher"
        Me.lbl_Vers_einreichen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp_Ergebnis_BRE
        '
        Me.grp_Ergebnis_BRE.Controls.Add(Me.lbl_BRE_Summe_ohne_Vers)
        Me.grp_Ergebnis_BRE.Controls.Add(Me.Label15)
        Me.grp_Ergebnis_BRE.Controls.Add(Me.lbl_BRE_Erstattung_Beihilfe)
        Me.grp_Ergebnis_BRE.Controls.Add(Me.Label14)
        Me.grp_Ergebnis_BRE.Controls.Add(Me.Label8)
        Me.grp_Ergebnis_BRE.Controls.Add(Me.lbl_BRE_Rechnungsumme)
        Me.grp_Ergebnis_BRE.Controls.Add(Me.Label17)
        Me.grp_Ergebnis_BRE.Controls.Add(Me.lbl_Einreichen)
        Me.grp_Ergebnis_BRE.Controls.Add(Me.lbl_Ergebnis_mit_BRE)
        Me.grp_Ergebnis_BRE.Location = New System.Drawing.Point(943, 21)
        Me.grp_Ergebnis_BRE.Name = "grp_Ergebnis_BRE"
        Me.grp_Ergebnis_BRE.Size = New System.Drawing.Size(346, 153)
        Me.grp_Ergebnis_BRE.TabIndex = 57
        Me.grp_Ergebnis_BRE.TabStop = False
        Me.grp_Ergebnis_BRE.Text = "BRE- Berechnung"
        '
        'lbl_BRE_Summe_ohne_Vers
        '
        Me.lbl_BRE_Summe_ohne_Vers.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_BRE_Summe_ohne_Vers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_BRE_Summe_ohne_Vers.Location = New System.Drawing.Point(158, 67)
        Me.lbl_BRE_Summe_ohne_Vers.Name = "lbl_BRE_Summe_ohne_Vers"
        Me.lbl_BRE_Summe_ohne_Vers.Size = New System.Drawing.Size(84, 18)
        Me.lbl_BRE_Summe_ohne_Vers.TabIndex = 60
        Me.lbl_BRE_Summe_ohne_Vers.Text = "0,00 €"
        Me.lbl_BRE_Summe_ohne_Vers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(15, 67)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(137, 18)
        Me.Label15.TabIndex = 59
        Me.Label15.Text = "Fehlbetrag"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_BRE_Erstattung_Beihilfe
        '
        Me.lbl_BRE_Erstattung_Beihilfe.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_BRE_Erstattung_Beihilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_BRE_Erstattung_Beihilfe.Location = New System.Drawing.Point(158, 42)
        Me.lbl_BRE_Erstattung_Beihilfe.Name = "lbl_BRE_Erstattung_Beihilfe"
        Me.lbl_BRE_Erstattung_Beihilfe.Size = New System.Drawing.Size(84, 18)
        Me.lbl_BRE_Erstattung_Beihilfe.TabIndex = 58
        Me.lbl_BRE_Erstattung_Beihilfe.Text = "0,00 €"
        Me.lbl_BRE_Erstattung_Beihilfe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(15, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(137, 18)
        Me.Label14.TabIndex = 57
        Me.Label14.Text = "Erstattung Beihilfe"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(6, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(146, 18)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "Rechnungssumme"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_BRE_Rechnungsumme
        '
        Me.lbl_BRE_Rechnungsumme.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_BRE_Rechnungsumme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_BRE_Rechnungsumme.Location = New System.Drawing.Point(158, 20)
        Me.lbl_BRE_Rechnungsumme.Name = "lbl_BRE_Rechnungsumme"
        Me.lbl_BRE_Rechnungsumme.Size = New System.Drawing.Size(84, 18)
        Me.lbl_BRE_Rechnungsumme.TabIndex = 55
        Me.lbl_BRE_Rechnungsumme.Text = "0,00 €"
        Me.lbl_BRE_Rechnungsumme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(81, 95)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 16)
        Me.Label17.TabIndex = 54
        Me.Label17.Text = "mit BRE"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Einreichen
        '
        Me.lbl_Einreichen.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_Einreichen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Einreichen.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Einreichen.Location = New System.Drawing.Point(6, 125)
        Me.lbl_Einreichen.Name = "lbl_Einreichen"
        Me.lbl_Einreichen.Size = New System.Drawing.Size(332, 21)
        Me.lbl_Einreichen.TabIndex = 53
        Me.lbl_Einreichen.Text = "Ergebnis"
        Me.lbl_Einreichen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Ergebnis_mit_BRE
        '
        Me.lbl_Ergebnis_mit_BRE.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_Ergebnis_mit_BRE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Ergebnis_mit_BRE.Location = New System.Drawing.Point(157, 94)
        Me.lbl_Ergebnis_mit_BRE.Name = "lbl_Ergebnis_mit_BRE"
        Me.lbl_Ergebnis_mit_BRE.Size = New System.Drawing.Size(84, 18)
        Me.lbl_Ergebnis_mit_BRE.TabIndex = 52
        Me.lbl_Ergebnis_mit_BRE.Text = "0,00 €"
        Me.lbl_Ergebnis_mit_BRE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Erstattung_gesamt
        '
        Me.lbl_Erstattung_gesamt.BackColor = System.Drawing.Color.Khaki
        Me.lbl_Erstattung_gesamt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Erstattung_gesamt.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Erstattung_gesamt.Location = New System.Drawing.Point(835, 111)
        Me.lbl_Erstattung_gesamt.Name = "lbl_Erstattung_gesamt"
        Me.lbl_Erstattung_gesamt.Size = New System.Drawing.Size(93, 27)
        Me.lbl_Erstattung_gesamt.TabIndex = 56
        Me.lbl_Erstattung_gesamt.Text = "0,00 €"
        Me.lbl_Erstattung_gesamt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Beihilfe_Selbstbehalt
        '
        Me.tb_Beihilfe_Selbstbehalt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Beihilfe_Selbstbehalt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb_Beihilfe_Selbstbehalt.Location = New System.Drawing.Point(737, 86)
        Me.tb_Beihilfe_Selbstbehalt.Name = "tb_Beihilfe_Selbstbehalt"
        Me.tb_Beihilfe_Selbstbehalt.Size = New System.Drawing.Size(84, 22)
        Me.tb_Beihilfe_Selbstbehalt.TabIndex = 53
        Me.tb_Beihilfe_Selbstbehalt.TabStop = False
        Me.tb_Beihilfe_Selbstbehalt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tb_Beihilfe_Selbstbehalt, "Selbstbehalt Beihilfe")
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(594, 86)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(137, 18)
        Me.Label19.TabIndex = 52
        Me.Label19.Text = "- Selbstbehalt. Beihilfe"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tb_Selbstbehalt3
        '
        Me.tb_Selbstbehalt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Selbstbehalt3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb_Selbstbehalt3.Location = New System.Drawing.Point(264, 72)
        Me.tb_Selbstbehalt3.Name = "tb_Selbstbehalt3"
        Me.tb_Selbstbehalt3.Size = New System.Drawing.Size(67, 22)
        Me.tb_Selbstbehalt3.TabIndex = 50
        Me.tb_Selbstbehalt3.TabStop = False
        Me.tb_Selbstbehalt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Selbstbehalt2
        '
        Me.tb_Selbstbehalt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Selbstbehalt2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb_Selbstbehalt2.Location = New System.Drawing.Point(264, 42)
        Me.tb_Selbstbehalt2.Name = "tb_Selbstbehalt2"
        Me.tb_Selbstbehalt2.Size = New System.Drawing.Size(67, 22)
        Me.tb_Selbstbehalt2.TabIndex = 48
        Me.tb_Selbstbehalt2.TabStop = False
        Me.tb_Selbstbehalt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Selbstbehalt1
        '
        Me.tb_Selbstbehalt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Selbstbehalt1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb_Selbstbehalt1.Location = New System.Drawing.Point(264, 14)
        Me.tb_Selbstbehalt1.Name = "tb_Selbstbehalt1"
        Me.tb_Selbstbehalt1.Size = New System.Drawing.Size(67, 22)
        Me.tb_Selbstbehalt1.TabIndex = 46
        Me.tb_Selbstbehalt1.TabStop = False
        Me.tb_Selbstbehalt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_BRE3
        '
        Me.tb_BRE3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_BRE3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb_BRE3.Location = New System.Drawing.Point(98, 74)
        Me.tb_BRE3.Name = "tb_BRE3"
        Me.tb_BRE3.Size = New System.Drawing.Size(67, 22)
        Me.tb_BRE3.TabIndex = 49
        Me.tb_BRE3.TabStop = False
        Me.tb_BRE3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_BRE2
        '
        Me.tb_BRE2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_BRE2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb_BRE2.Location = New System.Drawing.Point(98, 42)
        Me.tb_BRE2.Name = "tb_BRE2"
        Me.tb_BRE2.Size = New System.Drawing.Size(67, 22)
        Me.tb_BRE2.TabIndex = 47
        Me.tb_BRE2.TabStop = False
        Me.tb_BRE2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_BRE1
        '
        Me.tb_BRE1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_BRE1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tb_BRE1.Location = New System.Drawing.Point(98, 12)
        Me.tb_BRE1.Name = "tb_BRE1"
        Me.tb_BRE1.Size = New System.Drawing.Size(67, 22)
        Me.tb_BRE1.TabIndex = 45
        Me.tb_BRE1.TabStop = False
        Me.tb_BRE1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(835, 39)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(93, 66)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "Erstattung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beihilfe +" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vers."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Erstattung_Vers
        '
        Me.lbl_Erstattung_Vers.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_Erstattung_Vers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Erstattung_Vers.Location = New System.Drawing.Point(495, 38)
        Me.lbl_Erstattung_Vers.Name = "lbl_Erstattung_Vers"
        Me.lbl_Erstattung_Vers.Size = New System.Drawing.Size(84, 18)
        Me.lbl_Erstattung_Vers.TabIndex = 41
        Me.lbl_Erstattung_Vers.Text = "0,00 €"
        Me.lbl_Erstattung_Vers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Prozent_von_Vers
        '
        Me.lbl_Prozent_von_Vers.BackColor = System.Drawing.Color.White
        Me.lbl_Prozent_von_Vers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Prozent_von_Vers.Location = New System.Drawing.Point(379, 38)
        Me.lbl_Prozent_von_Vers.Name = "lbl_Prozent_von_Vers"
        Me.lbl_Prozent_von_Vers.Size = New System.Drawing.Size(110, 18)
        Me.lbl_Prozent_von_Vers.TabIndex = 40
        Me.lbl_Prozent_von_Vers.Text = " % von Vers."
        Me.lbl_Prozent_von_Vers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Summe_von_Vers
        '
        Me.lbl_Summe_von_Vers.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_Summe_von_Vers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Summe_von_Vers.Location = New System.Drawing.Point(495, 88)
        Me.lbl_Summe_von_Vers.Name = "lbl_Summe_von_Vers"
        Me.lbl_Summe_von_Vers.Size = New System.Drawing.Size(84, 18)
        Me.lbl_Summe_von_Vers.TabIndex = 39
        Me.lbl_Summe_von_Vers.Text = "0,00 €"
        Me.lbl_Summe_von_Vers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(343, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(146, 18)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "Erstattung Vers."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(343, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(146, 18)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "- Selbstbehalt Vers."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Selbstbehalt_Vers
        '
        Me.lbl_Selbstbehalt_Vers.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_Selbstbehalt_Vers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Selbstbehalt_Vers.Location = New System.Drawing.Point(495, 63)
        Me.lbl_Selbstbehalt_Vers.Name = "lbl_Selbstbehalt_Vers"
        Me.lbl_Selbstbehalt_Vers.Size = New System.Drawing.Size(84, 18)
        Me.lbl_Selbstbehalt_Vers.TabIndex = 35
        Me.lbl_Selbstbehalt_Vers.Text = "0,00 €"
        Me.lbl_Selbstbehalt_Vers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(174, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 16)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Selbstbehalt"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(174, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 16)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Selbstbehalt"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(174, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 16)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Selbstbehalt"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(66, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "BRE"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(66, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "BRE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(66, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "BRE"
        '
        'lbl_Erstattung_Beihilfe
        '
        Me.lbl_Erstattung_Beihilfe.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_Erstattung_Beihilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Erstattung_Beihilfe.Location = New System.Drawing.Point(737, 111)
        Me.lbl_Erstattung_Beihilfe.Name = "lbl_Erstattung_Beihilfe"
        Me.lbl_Erstattung_Beihilfe.Size = New System.Drawing.Size(84, 18)
        Me.lbl_Erstattung_Beihilfe.TabIndex = 11
        Me.lbl_Erstattung_Beihilfe.Text = "0,00 €"
        Me.lbl_Erstattung_Beihilfe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(594, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 18)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Erstattung Beihilfe"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Prozent_von_Beihilfe
        '
        Me.lbl_Prozent_von_Beihilfe.BackColor = System.Drawing.Color.White
        Me.lbl_Prozent_von_Beihilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Prozent_von_Beihilfe.Location = New System.Drawing.Point(594, 61)
        Me.lbl_Prozent_von_Beihilfe.Name = "lbl_Prozent_von_Beihilfe"
        Me.lbl_Prozent_von_Beihilfe.Size = New System.Drawing.Size(137, 18)
        Me.lbl_Prozent_von_Beihilfe.TabIndex = 9
        Me.lbl_Prozent_von_Beihilfe.Text = "% Beihilfe"
        Me.lbl_Prozent_von_Beihilfe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(440, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 18)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Rechnungssumme"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Von_Beihilfe
        '
        Me.lbl_Von_Beihilfe.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_Von_Beihilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Von_Beihilfe.Location = New System.Drawing.Point(737, 61)
        Me.lbl_Von_Beihilfe.Name = "lbl_Von_Beihilfe"
        Me.lbl_Von_Beihilfe.Size = New System.Drawing.Size(84, 18)
        Me.lbl_Von_Beihilfe.TabIndex = 7
        Me.lbl_Von_Beihilfe.Text = "0,00 €"
        Me.lbl_Von_Beihilfe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Rechnungsumme
        '
        Me.lbl_Rechnungsumme.BackColor = System.Drawing.Color.PeachPuff
        Me.lbl_Rechnungsumme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Rechnungsumme.Location = New System.Drawing.Point(592, 12)
        Me.lbl_Rechnungsumme.Name = "lbl_Rechnungsumme"
        Me.lbl_Rechnungsumme.Size = New System.Drawing.Size(84, 18)
        Me.lbl_Rechnungsumme.TabIndex = 6
        Me.lbl_Rechnungsumme.Text = "0,00 €"
        Me.lbl_Rechnungsumme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdb_BRE2
        '
        Me.rdb_BRE2.AutoSize = True
        Me.rdb_BRE2.Location = New System.Drawing.Point(6, 71)
        Me.rdb_BRE2.Name = "rdb_BRE2"
        Me.rdb_BRE2.Size = New System.Drawing.Size(54, 20)
        Me.rdb_BRE2.TabIndex = 2
        Me.rdb_BRE2.Text = "2014"
        Me.rdb_BRE2.UseVisualStyleBackColor = True
        '
        'rdb_BRE1
        '
        Me.rdb_BRE1.AutoSize = True
        Me.rdb_BRE1.Location = New System.Drawing.Point(6, 11)
        Me.rdb_BRE1.Name = "rdb_BRE1"
        Me.rdb_BRE1.Size = New System.Drawing.Size(54, 20)
        Me.rdb_BRE1.TabIndex = 1
        Me.rdb_BRE1.Text = "2012"
        Me.rdb_BRE1.UseVisualStyleBackColor = True
        '
        'rdb_BRE0
        '
        Me.rdb_BRE0.AutoSize = True
        Me.rdb_BRE0.Location = New System.Drawing.Point(6, 41)
        Me.rdb_BRE0.Name = "rdb_BRE0"
        Me.rdb_BRE0.Size = New System.Drawing.Size(54, 20)
        Me.rdb_BRE0.TabIndex = 0
        Me.rdb_BRE0.Text = "2013"
        Me.rdb_BRE0.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 18)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1296, 160)
        Me.ShapeContainer1.TabIndex = 29
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.BorderWidth = 2
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 589
        Me.LineShape3.X2 = 787
        Me.LineShape3.Y1 = 122
        Me.LineShape3.Y2 = 122
        '
        'LineShape2
        '
        Me.LineShape2.BorderWidth = 2
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 588
        Me.LineShape2.X2 = 587
        Me.LineShape2.Y1 = -5
        Me.LineShape2.Y2 = 111
        '
        'LineShape1
        '
        Me.LineShape1.BorderWidth = 2
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 335
        Me.LineShape1.X2 = 334
        Me.LineShape1.Y1 = -11
        Me.LineShape1.Y2 = 129
        '
        'lbl_Info_Prognose_Beihilfe
        '
        Me.lbl_Info_Prognose_Beihilfe.Location = New System.Drawing.Point(918, 13)
        Me.lbl_Info_Prognose_Beihilfe.Name = "lbl_Info_Prognose_Beihilfe"
        Me.lbl_Info_Prognose_Beihilfe.Size = New System.Drawing.Size(143, 31)
        Me.lbl_Info_Prognose_Beihilfe.TabIndex = 64
        Me.lbl_Info_Prognose_Beihilfe.Text = "info beihilfe abzug"
        '
        'btn_Grafik
        '
        Me.btn_Grafik.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Grafik.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Grafik.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Grafik.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Grafik.Image = My.Resources.Resources.GRAPH07
        Me.btn_Grafik.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Grafik.Location = New System.Drawing.Point(531, 12)
        Me.btn_Grafik.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_Grafik.Name = "btn_Grafik"
        Me.btn_Grafik.Size = New System.Drawing.Size(74, 61)
        Me.btn_Grafik.TabIndex = 65
        Me.btn_Grafik.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btn_Grafik, "Grafik drucken")
        Me.btn_Grafik.UseVisualStyleBackColor = False
        '
        'grp_Grafik
        '
        Me.grp_Grafik.BackColor = System.Drawing.Color.PeachPuff
        Me.grp_Grafik.Controls.Add(Me.rdb_Kind6)
        Me.grp_Grafik.Controls.Add(Me.Chart)
        Me.grp_Grafik.Controls.Add(Me.rdb_alle)
        Me.grp_Grafik.Controls.Add(Me.rdb_Kind5)
        Me.grp_Grafik.Controls.Add(Me.rdb_Kind4)
        Me.grp_Grafik.Controls.Add(Me.rdb_Kind3)
        Me.grp_Grafik.Controls.Add(Me.rdb_Kind2)
        Me.grp_Grafik.Controls.Add(Me.rdb_Kind1)
        Me.grp_Grafik.Controls.Add(Me.rdb_Ehegatte)
        Me.grp_Grafik.Controls.Add(Me.rdb_Antragsteller)
        Me.grp_Grafik.Controls.Add(Me.btn_Grafik_drucken)
        Me.grp_Grafik.Controls.Add(Me.btn_alle_Jahre)
        Me.grp_Grafik.Controls.Add(Me.btn_aktuelles_Jahr)
        Me.grp_Grafik.Controls.Add(Me.btn_Grafik_schließen)
        Me.grp_Grafik.Location = New System.Drawing.Point(1193, 263)
        Me.grp_Grafik.Name = "grp_Grafik"
        Me.grp_Grafik.Size = New System.Drawing.Size(148, 34)
        Me.grp_Grafik.TabIndex = 66
        Me.grp_Grafik.TabStop = False
        Me.grp_Grafik.Text = "Auswertung Grafik"
        Me.grp_Grafik.Visible = False
        '
        'rdb_Kind6
        '
        Me.rdb_Kind6.AutoSize = True
        Me.rdb_Kind6.Location = New System.Drawing.Point(900, 42)
        Me.rdb_Kind6.Name = "rdb_Kind6"
        Me.rdb_Kind6.Size = New System.Drawing.Size(66, 20)
        Me.rdb_Kind6.TabIndex = 78
        Me.rdb_Kind6.Text = "Kind 6"
        Me.rdb_Kind6.UseVisualStyleBackColor = True
        Me.rdb_Kind6.Visible = False
        '
        'Chart
        '
        DataVisualization_Charting_ChartArea5.Name = "ChartArea1"
        Me.Chart.ChartAreas.Add(DataVisualization_Charting_ChartArea5)
        DataVisualization_Charting_Legend5.Name = "Legend1"
        Me.Chart.Legends.Add(DataVisualization_Charting_Legend5)
        Me.Chart.Location = New System.Drawing.Point(434, 117)
        Me.Chart.Name = "Chart"
        DataVisualization_Charting_Series5.ChartArea = "ChartArea1"
        DataVisualization_Charting_Series5.Legend = "Legend1"
        DataVisualization_Charting_Series5.Name = "Series1"
        Me.Chart.Series.Add(DataVisualization_Charting_Series5)
        Me.Chart.Size = New System.Drawing.Size(300, 104)
        Me.Chart.TabIndex = 77
        Me.Chart.Text = "Chart1"
        '
        'rdb_alle
        '
        Me.rdb_alle.AutoSize = True
        Me.rdb_alle.Location = New System.Drawing.Point(434, 63)
        Me.rdb_alle.Name = "rdb_alle"
        Me.rdb_alle.Size = New System.Drawing.Size(50, 20)
        Me.rdb_alle.TabIndex = 76
        Me.rdb_alle.Text = "alle"
        Me.rdb_alle.UseVisualStyleBackColor = True
        '
        'rdb_Kind5
        '
        Me.rdb_Kind5.AutoSize = True
        Me.rdb_Kind5.Location = New System.Drawing.Point(900, 22)
        Me.rdb_Kind5.Name = "rdb_Kind5"
        Me.rdb_Kind5.Size = New System.Drawing.Size(66, 20)
        Me.rdb_Kind5.TabIndex = 75
        Me.rdb_Kind5.Text = "Kind 5"
        Me.rdb_Kind5.UseVisualStyleBackColor = True
        Me.rdb_Kind5.Visible = False
        '
        'rdb_Kind4
        '
        Me.rdb_Kind4.AutoSize = True
        Me.rdb_Kind4.Location = New System.Drawing.Point(742, 42)
        Me.rdb_Kind4.Name = "rdb_Kind4"
        Me.rdb_Kind4.Size = New System.Drawing.Size(66, 20)
        Me.rdb_Kind4.TabIndex = 74
        Me.rdb_Kind4.Text = "Kind 4"
        Me.rdb_Kind4.UseVisualStyleBackColor = True
        Me.rdb_Kind4.Visible = False
        '
        'rdb_Kind3
        '
        Me.rdb_Kind3.AutoSize = True
        Me.rdb_Kind3.Location = New System.Drawing.Point(742, 22)
        Me.rdb_Kind3.Name = "rdb_Kind3"
        Me.rdb_Kind3.Size = New System.Drawing.Size(66, 20)
        Me.rdb_Kind3.TabIndex = 73
        Me.rdb_Kind3.Text = "Kind 3"
        Me.rdb_Kind3.UseVisualStyleBackColor = True
        Me.rdb_Kind3.Visible = False
        '
        'rdb_Kind2
        '
        Me.rdb_Kind2.AutoSize = True
        Me.rdb_Kind2.Location = New System.Drawing.Point(603, 42)
        Me.rdb_Kind2.Name = "rdb_Kind2"
        Me.rdb_Kind2.Size = New System.Drawing.Size(66, 20)
        Me.rdb_Kind2.TabIndex = 72
        Me.rdb_Kind2.Text = "Kind 2"
        Me.rdb_Kind2.UseVisualStyleBackColor = True
        Me.rdb_Kind2.Visible = False
        '
        'rdb_Kind1
        '
        Me.rdb_Kind1.AutoSize = True
        Me.rdb_Kind1.Location = New System.Drawing.Point(603, 22)
        Me.rdb_Kind1.Name = "rdb_Kind1"
        Me.rdb_Kind1.Size = New System.Drawing.Size(66, 20)
        Me.rdb_Kind1.TabIndex = 71
        Me.rdb_Kind1.Text = "Kind 1"
        Me.rdb_Kind1.UseVisualStyleBackColor = True
        Me.rdb_Kind1.Visible = False
        '
        'rdb_Ehegatte
        '
        Me.rdb_Ehegatte.AutoSize = True
        Me.rdb_Ehegatte.Location = New System.Drawing.Point(434, 42)
        Me.rdb_Ehegatte.Name = "rdb_Ehegatte"
        Me.rdb_Ehegatte.Size = New System.Drawing.Size(82, 20)
        Me.rdb_Ehegatte.TabIndex = 70
        Me.rdb_Ehegatte.Text = "Ehegatte"
        Me.rdb_Ehegatte.UseVisualStyleBackColor = True
        Me.rdb_Ehegatte.Visible = False
        '
        'rdb_Antragsteller
        '
        Me.rdb_Antragsteller.AutoSize = True
        Me.rdb_Antragsteller.Location = New System.Drawing.Point(434, 22)
        Me.rdb_Antragsteller.Name = "rdb_Antragsteller"
        Me.rdb_Antragsteller.Size = New System.Drawing.Size(152, 20)
        Me.rdb_Antragsteller.TabIndex = 69
        Me.rdb_Antragsteller.Text = "Beihilfeberechtigter"
        Me.rdb_Antragsteller.UseVisualStyleBackColor = True
        '
        'btn_Grafik_drucken
        '
        Me.btn_Grafik_drucken.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Grafik_drucken.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Grafik_drucken.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Grafik_drucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Grafik_drucken.Image = My.Resources.Resources.Drucker48
        Me.btn_Grafik_drucken.Location = New System.Drawing.Point(327, 22)
        Me.btn_Grafik_drucken.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_Grafik_drucken.Name = "btn_Grafik_drucken"
        Me.btn_Grafik_drucken.Size = New System.Drawing.Size(74, 61)
        Me.btn_Grafik_drucken.TabIndex = 68
        Me.btn_Grafik_drucken.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Grafik_drucken.UseVisualStyleBackColor = False
        '
        'btn_alle_Jahre
        '
        Me.btn_alle_Jahre.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_alle_Jahre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_alle_Jahre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_alle_Jahre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_alle_Jahre.Image = CType(resources.GetObject("btn_alle_Jahre.Image"), System.Drawing.Image)
        Me.btn_alle_Jahre.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_alle_Jahre.Location = New System.Drawing.Point(215, 22)
        Me.btn_alle_Jahre.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_alle_Jahre.Name = "btn_alle_Jahre"
        Me.btn_alle_Jahre.Size = New System.Drawing.Size(100, 61)
        Me.btn_alle_Jahre.TabIndex = 67
        Me.btn_alle_Jahre.Text = "alle Jahre"
        Me.btn_alle_Jahre.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_alle_Jahre.UseVisualStyleBackColor = False
        '
        'btn_aktuelles_Jahr
        '
        Me.btn_aktuelles_Jahr.BackColor = System.Drawing.Color.LightGreen
        Me.btn_aktuelles_Jahr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_aktuelles_Jahr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_aktuelles_Jahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_aktuelles_Jahr.Image = CType(resources.GetObject("btn_aktuelles_Jahr.Image"), System.Drawing.Image)
        Me.btn_aktuelles_Jahr.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_aktuelles_Jahr.Location = New System.Drawing.Point(105, 22)
        Me.btn_aktuelles_Jahr.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_aktuelles_Jahr.Name = "btn_aktuelles_Jahr"
        Me.btn_aktuelles_Jahr.Size = New System.Drawing.Size(100, 61)
        Me.btn_aktuelles_Jahr.TabIndex = 66
        Me.btn_aktuelles_Jahr.Text = "aktuelles Jahr"
        Me.btn_aktuelles_Jahr.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_aktuelles_Jahr.UseVisualStyleBackColor = False
        '
        'btn_Grafik_schließen
        '
        Me.btn_Grafik_schließen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_Grafik_schließen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Grafik_schließen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Grafik_schließen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Grafik_schließen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Grafik_schließen.Image = My.Resources.Resources.Pfeil_links_48x48
        Me.btn_Grafik_schließen.Location = New System.Drawing.Point(13, 22)
        Me.btn_Grafik_schließen.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Grafik_schließen.Name = "btn_Grafik_schließen"
        Me.btn_Grafik_schließen.Size = New System.Drawing.Size(71, 61)
        Me.btn_Grafik_schließen.TabIndex = 17
        Me.btn_Grafik_schließen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Grafik_schließen.UseVisualStyleBackColor = False
        '
        'grp_BRE_Auswahl_Patienten
        '
        Me.grp_BRE_Auswahl_Patienten.Controls.Add(Me.rdb_BRE_Kind6)
        Me.grp_BRE_Auswahl_Patienten.Controls.Add(Me.lbl_Hilfe_BRE)
        Me.grp_BRE_Auswahl_Patienten.Controls.Add(Me.rdb_BRE_Kind5)
        Me.grp_BRE_Auswahl_Patienten.Controls.Add(Me.rdb_BRE_Kind4)
        Me.grp_BRE_Auswahl_Patienten.Controls.Add(Me.rdb_BRE_Kind3)
        Me.grp_BRE_Auswahl_Patienten.Controls.Add(Me.rdb_BRE_Kind2)
        Me.grp_BRE_Auswahl_Patienten.Controls.Add(Me.rdb_BRE_Kind1)
        Me.grp_BRE_Auswahl_Patienten.Controls.Add(Me.rdb_BRE_Ehegatte)
        Me.grp_BRE_Auswahl_Patienten.Controls.Add(Me.rdb_BRE_Antragsteller)
        Me.grp_BRE_Auswahl_Patienten.Location = New System.Drawing.Point(631, 47)
        Me.grp_BRE_Auswahl_Patienten.Name = "grp_BRE_Auswahl_Patienten"
        Me.grp_BRE_Auswahl_Patienten.Size = New System.Drawing.Size(513, 88)
        Me.grp_BRE_Auswahl_Patienten.TabIndex = 83
        Me.grp_BRE_Auswahl_Patienten.TabStop = False
        Me.grp_BRE_Auswahl_Patienten.Text = "BRE für: "
        Me.grp_BRE_Auswahl_Patienten.Visible = False
        '
        'rdb_BRE_Kind6
        '
        Me.rdb_BRE_Kind6.AutoSize = True
        Me.rdb_BRE_Kind6.Location = New System.Drawing.Point(415, 44)
        Me.rdb_BRE_Kind6.Name = "rdb_BRE_Kind6"
        Me.rdb_BRE_Kind6.Size = New System.Drawing.Size(66, 20)
        Me.rdb_BRE_Kind6.TabIndex = 112
        Me.rdb_BRE_Kind6.Text = "Kind 6"
        Me.rdb_BRE_Kind6.UseVisualStyleBackColor = True
        Me.rdb_BRE_Kind6.Visible = False
        '
        'lbl_Hilfe_BRE
        '
        Me.lbl_Hilfe_BRE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Hilfe_BRE.Image = CType(resources.GetObject("lbl_Hilfe_BRE.Image"), System.Drawing.Image)
        Me.lbl_Hilfe_BRE.Location = New System.Drawing.Point(14, 22)
        Me.lbl_Hilfe_BRE.Name = "lbl_Hilfe_BRE"
        Me.lbl_Hilfe_BRE.Size = New System.Drawing.Size(34, 34)
        Me.lbl_Hilfe_BRE.TabIndex = 111
        '
        'rdb_BRE_Kind5
        '
        Me.rdb_BRE_Kind5.AutoSize = True
        Me.rdb_BRE_Kind5.Location = New System.Drawing.Point(415, 27)
        Me.rdb_BRE_Kind5.Name = "rdb_BRE_Kind5"
        Me.rdb_BRE_Kind5.Size = New System.Drawing.Size(66, 20)
        Me.rdb_BRE_Kind5.TabIndex = 89
        Me.rdb_BRE_Kind5.Text = "Kind 5"
        Me.rdb_BRE_Kind5.UseVisualStyleBackColor = True
        Me.rdb_BRE_Kind5.Visible = False
        '
        'rdb_BRE_Kind4
        '
        Me.rdb_BRE_Kind4.AutoSize = True
        Me.rdb_BRE_Kind4.Location = New System.Drawing.Point(415, 10)
        Me.rdb_BRE_Kind4.Name = "rdb_BRE_Kind4"
        Me.rdb_BRE_Kind4.Size = New System.Drawing.Size(66, 20)
        Me.rdb_BRE_Kind4.TabIndex = 88
        Me.rdb_BRE_Kind4.Text = "Kind 4"
        Me.rdb_BRE_Kind4.UseVisualStyleBackColor = True
        Me.rdb_BRE_Kind4.Visible = False
        '
        'rdb_BRE_Kind3
        '
        Me.rdb_BRE_Kind3.AutoSize = True
        Me.rdb_BRE_Kind3.Location = New System.Drawing.Point(240, 44)
        Me.rdb_BRE_Kind3.Name = "rdb_BRE_Kind3"
        Me.rdb_BRE_Kind3.Size = New System.Drawing.Size(66, 20)
        Me.rdb_BRE_Kind3.TabIndex = 87
        Me.rdb_BRE_Kind3.Text = "Kind 3"
        Me.rdb_BRE_Kind3.UseVisualStyleBackColor = True
        Me.rdb_BRE_Kind3.Visible = False
        '
        'rdb_BRE_Kind2
        '
        Me.rdb_BRE_Kind2.AutoSize = True
        Me.rdb_BRE_Kind2.Location = New System.Drawing.Point(240, 27)
        Me.rdb_BRE_Kind2.Name = "rdb_BRE_Kind2"
        Me.rdb_BRE_Kind2.Size = New System.Drawing.Size(66, 20)
        Me.rdb_BRE_Kind2.TabIndex = 86
        Me.rdb_BRE_Kind2.Text = "Kind 2"
        Me.rdb_BRE_Kind2.UseVisualStyleBackColor = True
        Me.rdb_BRE_Kind2.Visible = False
        '
        'rdb_BRE_Kind1
        '
        Me.rdb_BRE_Kind1.AutoSize = True
        Me.rdb_BRE_Kind1.Location = New System.Drawing.Point(240, 10)
        Me.rdb_BRE_Kind1.Name = "rdb_BRE_Kind1"
        Me.rdb_BRE_Kind1.Size = New System.Drawing.Size(66, 20)
        Me.rdb_BRE_Kind1.TabIndex = 85
        Me.rdb_BRE_Kind1.Text = "Kind 1"
        Me.rdb_BRE_Kind1.UseVisualStyleBackColor = True
        Me.rdb_BRE_Kind1.Visible = False
        '
        'rdb_BRE_Ehegatte
        '
        Me.rdb_BRE_Ehegatte.AutoSize = True
        Me.rdb_BRE_Ehegatte.Location = New System.Drawing.Point(56, 36)
        Me.rdb_BRE_Ehegatte.Name = "rdb_BRE_Ehegatte"
        Me.rdb_BRE_Ehegatte.Size = New System.Drawing.Size(82, 20)
        Me.rdb_BRE_Ehegatte.TabIndex = 84
        Me.rdb_BRE_Ehegatte.Text = "Ehegatte"
        Me.rdb_BRE_Ehegatte.UseVisualStyleBackColor = True
        Me.rdb_BRE_Ehegatte.Visible = False
        '
        'rdb_BRE_Antragsteller
        '
        Me.rdb_BRE_Antragsteller.AutoSize = True
        Me.rdb_BRE_Antragsteller.Checked = True
        Me.rdb_BRE_Antragsteller.Location = New System.Drawing.Point(56, 16)
        Me.rdb_BRE_Antragsteller.Name = "rdb_BRE_Antragsteller"
        Me.rdb_BRE_Antragsteller.Size = New System.Drawing.Size(152, 20)
        Me.rdb_BRE_Antragsteller.TabIndex = 83
        Me.rdb_BRE_Antragsteller.TabStop = True
        Me.rdb_BRE_Antragsteller.Text = "Beihilfeberechtigter"
        Me.rdb_BRE_Antragsteller.UseVisualStyleBackColor = True
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'cmd_Hilfe
        '
        Me.cmd_Hilfe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd_Hilfe.Cursor = System.Windows.Forms.Cursors.Help
        Me.cmd_Hilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Hilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Hilfe.Image = My.Resources.Resources.Fragezeichen48
        Me.cmd_Hilfe.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_Hilfe.Location = New System.Drawing.Point(1150, 5)
        Me.cmd_Hilfe.Name = "cmd_Hilfe"
        Me.cmd_Hilfe.Size = New System.Drawing.Size(74, 65)
        Me.cmd_Hilfe.TabIndex = 84
        Me.cmd_Hilfe.Text = "Hilfe"
        Me.cmd_Hilfe.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_Hilfe.UseVisualStyleBackColor = False
        '
        'btn_Auswertung_Versicherung
        '
        Me.btn_Auswertung_Versicherung.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Auswertung_Versicherung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Auswertung_Versicherung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Auswertung_Versicherung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Auswertung_Versicherung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Auswertung_Versicherung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Auswertung_Versicherung.Location = New System.Drawing.Point(88, 45)
        Me.btn_Auswertung_Versicherung.Name = "btn_Auswertung_Versicherung"
        Me.btn_Auswertung_Versicherung.Size = New System.Drawing.Size(192, 29)
        Me.btn_Auswertung_Versicherung.TabIndex = 85
        Me.btn_Auswertung_Versicherung.Text = "Auswertung Versicherung"
        Me.btn_Auswertung_Versicherung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Auswertung_Versicherung.UseVisualStyleBackColor = False
        '
        'grp_Vers
        '
        Me.grp_Vers.BackColor = System.Drawing.Color.PeachPuff
        Me.grp_Vers.Controls.Add(Me.lbl_Vers_Diff)
        Me.grp_Vers.Controls.Add(Me.lbl_Vers_erwartet_Summe)
        Me.grp_Vers.Controls.Add(Me.lbl_Vers_Prozent_erstattet)
        Me.grp_Vers.Controls.Add(Me.lbl_Vers_erstattet)
        Me.grp_Vers.Controls.Add(Me.lbl_Vers_RE_Summe)
        Me.grp_Vers.Controls.Add(Me.Label24)
        Me.grp_Vers.Controls.Add(Me.DaGr_Vers)
        Me.grp_Vers.Location = New System.Drawing.Point(1099, 335)
        Me.grp_Vers.Name = "grp_Vers"
        Me.grp_Vers.Size = New System.Drawing.Size(104, 222)
        Me.grp_Vers.TabIndex = 86
        Me.grp_Vers.TabStop = False
        Me.grp_Vers.Text = "Auswertung Versicherung"
        '
        'lbl_Vers_Diff
        '
        Me.lbl_Vers_Diff.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Vers_Diff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_Diff.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vers_Diff.Location = New System.Drawing.Point(994, 13)
        Me.lbl_Vers_Diff.Name = "lbl_Vers_Diff"
        Me.lbl_Vers_Diff.Size = New System.Drawing.Size(93, 18)
        Me.lbl_Vers_Diff.TabIndex = 117
        Me.lbl_Vers_Diff.Text = "0,00 €"
        Me.lbl_Vers_Diff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Vers_erwartet_Summe
        '
        Me.lbl_Vers_erwartet_Summe.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Vers_erwartet_Summe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_erwartet_Summe.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vers_erwartet_Summe.Location = New System.Drawing.Point(676, 13)
        Me.lbl_Vers_erwartet_Summe.Name = "lbl_Vers_erwartet_Summe"
        Me.lbl_Vers_erwartet_Summe.Size = New System.Drawing.Size(107, 18)
        Me.lbl_Vers_erwartet_Summe.TabIndex = 116
        Me.lbl_Vers_erwartet_Summe.Text = "0,00 €"
        Me.lbl_Vers_erwartet_Summe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Vers_Prozent_erstattet
        '
        Me.lbl_Vers_Prozent_erstattet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Vers_Prozent_erstattet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_Prozent_erstattet.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vers_Prozent_erstattet.Location = New System.Drawing.Point(948, 13)
        Me.lbl_Vers_Prozent_erstattet.Name = "lbl_Vers_Prozent_erstattet"
        Me.lbl_Vers_Prozent_erstattet.Size = New System.Drawing.Size(40, 18)
        Me.lbl_Vers_Prozent_erstattet.TabIndex = 115
        Me.lbl_Vers_Prozent_erstattet.Text = "000"
        Me.lbl_Vers_Prozent_erstattet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Vers_erstattet
        '
        Me.lbl_Vers_erstattet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Vers_erstattet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_erstattet.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vers_erstattet.Location = New System.Drawing.Point(842, 13)
        Me.lbl_Vers_erstattet.Name = "lbl_Vers_erstattet"
        Me.lbl_Vers_erstattet.Size = New System.Drawing.Size(104, 18)
        Me.lbl_Vers_erstattet.TabIndex = 112
        Me.lbl_Vers_erstattet.Text = "0,00 €"
        Me.lbl_Vers_erstattet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Vers_RE_Summe
        '
        Me.lbl_Vers_RE_Summe.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Vers_RE_Summe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_RE_Summe.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vers_RE_Summe.Location = New System.Drawing.Point(573, 13)
        Me.lbl_Vers_RE_Summe.Name = "lbl_Vers_RE_Summe"
        Me.lbl_Vers_RE_Summe.Size = New System.Drawing.Size(100, 18)
        Me.lbl_Vers_RE_Summe.TabIndex = 111
        Me.lbl_Vers_RE_Summe.Text = "0,00 €"
        Me.lbl_Vers_RE_Summe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Image = My.Resources.Resources.HLP
        Me.Label24.Location = New System.Drawing.Point(546, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(21, 24)
        Me.Label24.TabIndex = 110
        '
        'DaGr_Vers
        '
        Me.DaGr_Vers.AllowUserToAddRows = False
        Me.DaGr_Vers.AllowUserToDeleteRows = False
        DataGridViewCellStyle92.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DaGr_Vers.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle92
        Me.DaGr_Vers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DaGr_Vers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.xxVers_erwartet, Me.xxAnspruch, Me.xxVers_Erstattet, Me.xxVers_erstattet_Prozent, Me.xxDiff, Me.xxJahr})
        Me.DaGr_Vers.Location = New System.Drawing.Point(6, 36)
        Me.DaGr_Vers.MultiSelect = False
        Me.DaGr_Vers.Name = "DaGr_Vers"
        Me.DaGr_Vers.ReadOnly = True
        Me.DaGr_Vers.RowHeadersVisible = False
        Me.DaGr_Vers.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DaGr_Vers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DaGr_Vers.Size = New System.Drawing.Size(1151, 151)
        Me.DaGr_Vers.TabIndex = 46
        Me.DaGr_Vers.TabStop = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle93.Format = "N0"
        DataGridViewCellStyle93.NullValue = Nothing
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle93
        Me.DataGridViewTextBoxColumn11.HeaderText = "DS Nr"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 35
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle94.Format = "d"
        DataGridViewCellStyle94.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle94
        Me.DataGridViewTextBoxColumn12.HeaderText = "beantragt am"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 75
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle95
        Me.DataGridViewTextBoxColumn13.HeaderText = "Patient"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 170
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle96.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle96
        Me.DataGridViewTextBoxColumn14.HeaderText = "Re-Geber"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 170
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle97.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle97.Format = "d"
        DataGridViewCellStyle97.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle97
        Me.DataGridViewTextBoxColumn15.HeaderText = "Re-Datum"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 75
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn16.HeaderText = "Typ"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 40
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle98.Format = "C2"
        DataGridViewCellStyle98.NullValue = Nothing
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle98
        Me.DataGridViewTextBoxColumn17.HeaderText = "Re-Summe"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 103
        '
        'xxVers_erwartet
        '
        Me.xxVers_erwartet.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle99.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle99.Format = "C2"
        DataGridViewCellStyle99.NullValue = Nothing
        Me.xxVers_erwartet.DefaultCellStyle = DataGridViewCellStyle99
        Me.xxVers_erwartet.HeaderText = "erwartet Versicherung"
        Me.xxVers_erwartet.Name = "xxVers_erwartet"
        Me.xxVers_erwartet.ReadOnly = True
        Me.xxVers_erwartet.Width = 104
        '
        'xxAnspruch
        '
        Me.xxAnspruch.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle100.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.xxAnspruch.DefaultCellStyle = DataGridViewCellStyle100
        Me.xxAnspruch.HeaderText = "Anspruch %%"
        Me.xxAnspruch.Name = "xxAnspruch"
        Me.xxAnspruch.ReadOnly = True
        Me.xxAnspruch.Width = 70
        '
        'xxVers_Erstattet
        '
        DataGridViewCellStyle101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle101.Format = "C2"
        DataGridViewCellStyle101.NullValue = Nothing
        Me.xxVers_Erstattet.DefaultCellStyle = DataGridViewCellStyle101
        Me.xxVers_Erstattet.HeaderText = "Versicherung erstattet"
        Me.xxVers_Erstattet.Name = "xxVers_Erstattet"
        Me.xxVers_Erstattet.ReadOnly = True
        '
        'xxVers_erstattet_Prozent
        '
        Me.xxVers_erstattet_Prozent.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle102.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.xxVers_erstattet_Prozent.DefaultCellStyle = DataGridViewCellStyle102
        Me.xxVers_erstattet_Prozent.HeaderText = "erst. %%"
        Me.xxVers_erstattet_Prozent.Name = "xxVers_erstattet_Prozent"
        Me.xxVers_erstattet_Prozent.ReadOnly = True
        Me.xxVers_erstattet_Prozent.Width = 40
        '
        'xxDiff
        '
        DataGridViewCellStyle103.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle103.Format = "C2"
        DataGridViewCellStyle103.NullValue = Nothing
        Me.xxDiff.DefaultCellStyle = DataGridViewCellStyle103
        Me.xxDiff.HeaderText = "Differenz +/-"
        Me.xxDiff.Name = "xxDiff"
        Me.xxDiff.ReadOnly = True
        '
        'xxJahr
        '
        Me.xxJahr.HeaderText = "Jahr"
        Me.xxJahr.Name = "xxJahr"
        Me.xxJahr.ReadOnly = True
        Me.xxJahr.Width = 50
        '
        'frm_Prognose
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1350, 749)
        Me.ControlBox = False
        Me.Controls.Add(Me.grp_Vers)
        Me.Controls.Add(Me.grp_Grafik)
        Me.Controls.Add(Me.grp_Beihilfe)
        Me.Controls.Add(Me.grp_BRE2)
        Me.Controls.Add(Me.cmd_Hilfe)
        Me.Controls.Add(Me.grp_BRE_Auswahl_Patienten)
        Me.Controls.Add(Me.btn_Grafik)
        Me.Controls.Add(Me.lbl_Info_Prognose_Beihilfe)
        Me.Controls.Add(Me.btn_Drucke)
        Me.Controls.Add(Me.btn_Auswertung_Beihilfe)
        Me.Controls.Add(Me.btn_BRE)
        Me.Controls.Add(Me.grp_BRE)
        Me.Controls.Add(Me.btn_schließen)
        Me.Controls.Add(Me.btn_Auswertung_Versicherung)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frm_Prognose"
        Me.Text = "Prognose"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grp_BRE.ResumeLayout(False)
        CType(Me.DaGr_BRE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Beihilfe.ResumeLayout(False)
        CType(Me.DaGr_Beihilfe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_BRE2.ResumeLayout(False)
        Me.grp_BRE2.PerformLayout()
        Me.grp_Ergebnis_BRE.ResumeLayout(False)
        Me.grp_Grafik.ResumeLayout(False)
        Me.grp_Grafik.PerformLayout()
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_BRE_Auswahl_Patienten.ResumeLayout(False)
        Me.grp_BRE_Auswahl_Patienten.PerformLayout()
        Me.grp_Vers.ResumeLayout(False)
        CType(Me.DaGr_Vers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
