<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Adressen
	Inherits System.Windows.Forms.Form

	'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Wird vom Windows Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer

	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Adressen))
		Me.DaGr_Adressen = New System.Windows.Forms.DataGridView()
		Me.xDS = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xName = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xSparte = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xOrt = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xWeg = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xTelefon = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xHandy = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xWebsite = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xMail = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xKv = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xKm = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xÖffi = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xTaxi = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xKontodaten = New System.Windows.Forms.DataGridViewCheckBoxColumn()
		Me.xBemerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
		Me.grp_Adressen = New System.Windows.Forms.GroupBox()
		Me.grp_letzer_Besuch = New System.Windows.Forms.GroupBox()
		Me.lbl_letzter_Besuch_Patient = New System.Windows.Forms.Label()
		Me.lbl_letzter_Besuch_Datum = New System.Windows.Forms.Label()
		Me.btn_Besuche_anzeigen = New System.Windows.Forms.Button()
		Me.Label21 = New System.Windows.Forms.Label()
		Me.tb_Adresse_BIC = New System.Windows.Forms.TextBox()
		Me.lbl_BelegNr = New System.Windows.Forms.Label()
		Me.cbo_Patient = New System.Windows.Forms.ComboBox()
		Me.Label19 = New System.Windows.Forms.Label()
		Me.dtp_Datum = New System.Windows.Forms.DateTimePicker()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.btn_Fahrtkosten_Taxi_in_KV = New System.Windows.Forms.Button()
		Me.btn_Fahrtkosten_ÖPNV_in_KV = New System.Windows.Forms.Button()
		Me.btn_Fahrtkosten_PKW_in_KV = New System.Windows.Forms.Button()
		Me.tb_Adresse_Mail = New System.Windows.Forms.TextBox()
		Me.Label17 = New System.Windows.Forms.Label()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.tb_Adresse_Kontoinhaber = New System.Windows.Forms.TextBox()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.tb_Adresse_IBAN = New System.Windows.Forms.TextBox()
		Me.lbl_website_aufrufen = New System.Windows.Forms.Label()
		Me.tb_Adresse_WebSite = New System.Windows.Forms.TextBox()
		Me.tb_Öffnungszeiten = New System.Windows.Forms.TextBox()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.tb_Taxikosten = New System.Windows.Forms.TextBox()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.tb_Öffi = New System.Windows.Forms.TextBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.tb_KM = New System.Windows.Forms.TextBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.tb_Adresse_Bemerkung = New System.Windows.Forms.TextBox()
		Me.tb_Adresse_Fachrichtung = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.tb_Adresse_Fax = New System.Windows.Forms.TextBox()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.tb_Adresse_Telefon = New System.Windows.Forms.TextBox()
		Me.tb_Adresse_Weg = New System.Windows.Forms.TextBox()
		Me.tb_Adresse_Ort = New System.Windows.Forms.TextBox()
		Me.tb_Adresse_Handy = New System.Windows.Forms.TextBox()
		Me.tb_Adresse_Name = New System.Windows.Forms.TextBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.btn_Löschen = New System.Windows.Forms.Button()
		Me.btn_Adresse_speichern = New System.Windows.Forms.Button()
		Me.btn_Adresse_schließen = New System.Windows.Forms.Button()
		Me.btn_Drucke = New System.Windows.Forms.Button()
		Me.btn_NeuerDatensatz = New System.Windows.Forms.Button()
		Me.btn_schließen = New System.Windows.Forms.Button()
		Me.cmd_Hilfe = New System.Windows.Forms.Button()
		Me.btn_Reset_Grid = New System.Windows.Forms.Button()
		Me.btn_Hilfe_tabelle = New System.Windows.Forms.Button()
		CType(Me.DaGr_Adressen, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grp_Adressen.SuspendLayout()
		Me.grp_letzer_Besuch.SuspendLayout()
		Me.SuspendLayout()
		'
		'DaGr_Adressen
		'
		Me.DaGr_Adressen.AllowUserToAddRows = False
		Me.DaGr_Adressen.AllowUserToDeleteRows = False
		DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.DaGr_Adressen.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
		Me.DaGr_Adressen.ColumnHeadersHeight = 41
		Me.DaGr_Adressen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.DaGr_Adressen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xDS, Me.xName, Me.xSparte, Me.xOrt, Me.xWeg, Me.xTelefon, Me.xHandy, Me.xWebsite, Me.xMail, Me.xKv, Me.xKm, Me.xÖffi, Me.xTaxi, Me.xKontodaten, Me.xBemerkung})
		Me.DaGr_Adressen.Location = New System.Drawing.Point(84, 37)
		Me.DaGr_Adressen.MultiSelect = False
		Me.DaGr_Adressen.Name = "DaGr_Adressen"
		Me.DaGr_Adressen.ReadOnly = True
		Me.DaGr_Adressen.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		Me.DaGr_Adressen.Size = New System.Drawing.Size(116, 375)
		Me.DaGr_Adressen.TabIndex = 43
		Me.DaGr_Adressen.TabStop = False
		'
		'xDS
		'
		Me.xDS.HeaderText = "DS"
		Me.xDS.Name = "xDS"
		Me.xDS.ReadOnly = True
		Me.xDS.Width = 25
		'
		'xName
		'
		Me.xName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
		Me.xName.HeaderText = "Name"
		Me.xName.Name = "xName"
		Me.xName.ReadOnly = True
		Me.xName.Width = 59
		'
		'xSparte
		'
		Me.xSparte.HeaderText = "Fachrichtung"
		Me.xSparte.Name = "xSparte"
		Me.xSparte.ReadOnly = True
		'
		'xOrt
		'
		Me.xOrt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.xOrt.DefaultCellStyle = DataGridViewCellStyle1
		Me.xOrt.HeaderText = "Ort"
		Me.xOrt.Name = "xOrt"
		Me.xOrt.ReadOnly = True
		Me.xOrt.Width = 47
		'
		'xWeg
		'
		Me.xWeg.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.xWeg.DefaultCellStyle = DataGridViewCellStyle2
		Me.xWeg.HeaderText = "Straße"
		Me.xWeg.Name = "xWeg"
		Me.xWeg.ReadOnly = True
		Me.xWeg.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
		Me.xWeg.Width = 65
		'
		'xTelefon
		'
		Me.xTelefon.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.xTelefon.DefaultCellStyle = DataGridViewCellStyle3
		Me.xTelefon.HeaderText = "Telefon"
		Me.xTelefon.Name = "xTelefon"
		Me.xTelefon.ReadOnly = True
		Me.xTelefon.Width = 67
		'
		'xHandy
		'
		Me.xHandy.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.xHandy.DefaultCellStyle = DataGridViewCellStyle4
		Me.xHandy.HeaderText = "Mobil"
		Me.xHandy.Name = "xHandy"
		Me.xHandy.ReadOnly = True
		'
		'xWebsite
		'
		Me.xWebsite.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.xWebsite.DefaultCellStyle = DataGridViewCellStyle5
		Me.xWebsite.HeaderText = "Web Site"
		Me.xWebsite.Name = "xWebsite"
		Me.xWebsite.ReadOnly = True
		Me.xWebsite.Width = 150
		'
		'xMail
		'
		Me.xMail.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.xMail.HeaderText = "EMail"
		Me.xMail.Name = "xMail"
		Me.xMail.ReadOnly = True
		Me.xMail.Width = 120
		'
		'xKv
		'
		Me.xKv.HeaderText = "in KV"
		Me.xKv.Name = "xKv"
		Me.xKv.ReadOnly = True
		Me.xKv.Width = 25
		'
		'xKm
		'
		Me.xKm.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.xKm.HeaderText = "km"
		Me.xKm.Name = "xKm"
		Me.xKm.ReadOnly = True
		Me.xKm.Width = 35
		'
		'xÖffi
		'
		Me.xÖffi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.xÖffi.HeaderText = "Bus / Bahn"
		Me.xÖffi.Name = "xÖffi"
		Me.xÖffi.ReadOnly = True
		Me.xÖffi.Width = 45
		'
		'xTaxi
		'
		Me.xTaxi.HeaderText = "Taxi"
		Me.xTaxi.Name = "xTaxi"
		Me.xTaxi.ReadOnly = True
		Me.xTaxi.Width = 45
		'
		'xKontodaten
		'
		Me.xKontodaten.HeaderText = "Konto- daten"
		Me.xKontodaten.Name = "xKontodaten"
		Me.xKontodaten.ReadOnly = True
		Me.xKontodaten.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
		Me.xKontodaten.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
		Me.xKontodaten.Width = 40
		'
		'xBemerkung
		'
		Me.xBemerkung.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
		Me.xBemerkung.HeaderText = "Bemerkung"
		Me.xBemerkung.Name = "xBemerkung"
		Me.xBemerkung.ReadOnly = True
		Me.xBemerkung.Width = 86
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
		'grp_Adressen
		'
		Me.grp_Adressen.BackColor = System.Drawing.Color.Bisque
		Me.grp_Adressen.Controls.Add(Me.grp_letzer_Besuch)
		Me.grp_Adressen.Controls.Add(Me.btn_Besuche_anzeigen)
		Me.grp_Adressen.Controls.Add(Me.Label21)
		Me.grp_Adressen.Controls.Add(Me.tb_Adresse_BIC)
		Me.grp_Adressen.Controls.Add(Me.lbl_BelegNr)
		Me.grp_Adressen.Controls.Add(Me.cbo_Patient)
		Me.grp_Adressen.Controls.Add(Me.Label19)
		Me.grp_Adressen.Controls.Add(Me.dtp_Datum)
		Me.grp_Adressen.Controls.Add(Me.Label18)
		Me.grp_Adressen.Controls.Add(Me.btn_Fahrtkosten_Taxi_in_KV)
		Me.grp_Adressen.Controls.Add(Me.btn_Fahrtkosten_ÖPNV_in_KV)
		Me.grp_Adressen.Controls.Add(Me.btn_Fahrtkosten_PKW_in_KV)
		Me.grp_Adressen.Controls.Add(Me.tb_Adresse_Mail)
		Me.grp_Adressen.Controls.Add(Me.Label17)
		Me.grp_Adressen.Controls.Add(Me.Label16)
		Me.grp_Adressen.Controls.Add(Me.tb_Adresse_Kontoinhaber)
		Me.grp_Adressen.Controls.Add(Me.Label15)
		Me.grp_Adressen.Controls.Add(Me.Label14)
		Me.grp_Adressen.Controls.Add(Me.tb_Adresse_IBAN)
		Me.grp_Adressen.Controls.Add(Me.lbl_website_aufrufen)
		Me.grp_Adressen.Controls.Add(Me.tb_Adresse_WebSite)
		Me.grp_Adressen.Controls.Add(Me.tb_Öffnungszeiten)
		Me.grp_Adressen.Controls.Add(Me.Label13)
		Me.grp_Adressen.Controls.Add(Me.tb_Taxikosten)
		Me.grp_Adressen.Controls.Add(Me.Label12)
		Me.grp_Adressen.Controls.Add(Me.tb_Öffi)
		Me.grp_Adressen.Controls.Add(Me.Label6)
		Me.grp_Adressen.Controls.Add(Me.tb_KM)
		Me.grp_Adressen.Controls.Add(Me.Label4)
		Me.grp_Adressen.Controls.Add(Me.Label5)
		Me.grp_Adressen.Controls.Add(Me.tb_Adresse_Bemerkung)
		Me.grp_Adressen.Controls.Add(Me.tb_Adresse_Fachrichtung)
		Me.grp_Adressen.Controls.Add(Me.Label2)
		Me.grp_Adressen.Controls.Add(Me.Label1)
		Me.grp_Adressen.Controls.Add(Me.tb_Adresse_Fax)
		Me.grp_Adressen.Controls.Add(Me.Label11)
		Me.grp_Adressen.Controls.Add(Me.Label10)
		Me.grp_Adressen.Controls.Add(Me.Label9)
		Me.grp_Adressen.Controls.Add(Me.Label8)
		Me.grp_Adressen.Controls.Add(Me.Label7)
		Me.grp_Adressen.Controls.Add(Me.tb_Adresse_Telefon)
		Me.grp_Adressen.Controls.Add(Me.tb_Adresse_Weg)
		Me.grp_Adressen.Controls.Add(Me.tb_Adresse_Ort)
		Me.grp_Adressen.Controls.Add(Me.tb_Adresse_Handy)
		Me.grp_Adressen.Controls.Add(Me.tb_Adresse_Name)
		Me.grp_Adressen.Controls.Add(Me.Label3)
		Me.grp_Adressen.Controls.Add(Me.btn_Löschen)
		Me.grp_Adressen.Controls.Add(Me.btn_Adresse_speichern)
		Me.grp_Adressen.Controls.Add(Me.btn_Adresse_schließen)
		Me.grp_Adressen.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_Adressen.Location = New System.Drawing.Point(293, 22)
		Me.grp_Adressen.Name = "grp_Adressen"
		Me.grp_Adressen.Size = New System.Drawing.Size(1084, 485)
		Me.grp_Adressen.TabIndex = 47
		Me.grp_Adressen.TabStop = False
		Me.grp_Adressen.Text = "Adressen"
		Me.grp_Adressen.Visible = False
		'
		'grp_letzer_Besuch
		'
		Me.grp_letzer_Besuch.Controls.Add(Me.lbl_letzter_Besuch_Patient)
		Me.grp_letzer_Besuch.Controls.Add(Me.lbl_letzter_Besuch_Datum)
		Me.grp_letzer_Besuch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grp_letzer_Besuch.Location = New System.Drawing.Point(458, 186)
		Me.grp_letzer_Besuch.Name = "grp_letzer_Besuch"
		Me.grp_letzer_Besuch.Size = New System.Drawing.Size(278, 70)
		Me.grp_letzer_Besuch.TabIndex = 158
		Me.grp_letzer_Besuch.TabStop = False
		Me.grp_letzer_Besuch.Text = "letzter Besuch: am / von"
		'
		'lbl_letzter_Besuch_Patient
		'
		Me.lbl_letzter_Besuch_Patient.Location = New System.Drawing.Point(10, 46)
		Me.lbl_letzter_Besuch_Patient.Name = "lbl_letzter_Besuch_Patient"
		Me.lbl_letzter_Besuch_Patient.Size = New System.Drawing.Size(258, 20)
		Me.lbl_letzter_Besuch_Patient.TabIndex = 1
		Me.lbl_letzter_Besuch_Patient.Text = "letzter Besuch"
		'
		'lbl_letzter_Besuch_Datum
		'
		Me.lbl_letzter_Besuch_Datum.Location = New System.Drawing.Point(10, 26)
		Me.lbl_letzter_Besuch_Datum.Name = "lbl_letzter_Besuch_Datum"
		Me.lbl_letzter_Besuch_Datum.Size = New System.Drawing.Size(258, 20)
		Me.lbl_letzter_Besuch_Datum.TabIndex = 0
		Me.lbl_letzter_Besuch_Datum.Text = "letzter Besuch"
		'
		'btn_Besuche_anzeigen
		'
		Me.btn_Besuche_anzeigen.BackColor = System.Drawing.Color.PeachPuff
		Me.btn_Besuche_anzeigen.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btn_Besuche_anzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btn_Besuche_anzeigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_Besuche_anzeigen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btn_Besuche_anzeigen.Location = New System.Drawing.Point(8, 220)
		Me.btn_Besuche_anzeigen.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.btn_Besuche_anzeigen.Name = "btn_Besuche_anzeigen"
		Me.btn_Besuche_anzeigen.Size = New System.Drawing.Size(91, 60)
		Me.btn_Besuche_anzeigen.TabIndex = 157
		Me.btn_Besuche_anzeigen.Text = "alle Besuche anzeigen"
		Me.btn_Besuche_anzeigen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.btn_Besuche_anzeigen.UseVisualStyleBackColor = False
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.Location = New System.Drawing.Point(153, 406)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(30, 16)
		Me.Label21.TabIndex = 156
		Me.Label21.Text = "BIC"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'tb_Adresse_BIC
		'
		Me.tb_Adresse_BIC.Location = New System.Drawing.Point(198, 401)
		Me.tb_Adresse_BIC.Name = "tb_Adresse_BIC"
		Me.tb_Adresse_BIC.Size = New System.Drawing.Size(132, 26)
		Me.tb_Adresse_BIC.TabIndex = 68
		'
		'lbl_BelegNr
		'
		Me.lbl_BelegNr.AutoSize = True
		Me.lbl_BelegNr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_BelegNr.Location = New System.Drawing.Point(776, 101)
		Me.lbl_BelegNr.Name = "lbl_BelegNr"
		Me.lbl_BelegNr.Size = New System.Drawing.Size(0, 16)
		Me.lbl_BelegNr.TabIndex = 154
		'
		'cbo_Patient
		'
		Me.cbo_Patient.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbo_Patient.FormattingEnabled = True
		Me.cbo_Patient.Location = New System.Drawing.Point(743, 68)
		Me.cbo_Patient.MaxDropDownItems = 10
		Me.cbo_Patient.Name = "cbo_Patient"
		Me.cbo_Patient.Size = New System.Drawing.Size(246, 24)
		Me.cbo_Patient.Sorted = True
		Me.cbo_Patient.TabIndex = 151
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.Location = New System.Drawing.Point(834, 49)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(53, 16)
		Me.Label19.TabIndex = 152
		Me.Label19.Text = "Patient"
		'
		'dtp_Datum
		'
		Me.dtp_Datum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.dtp_Datum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.dtp_Datum.Location = New System.Drawing.Point(863, 16)
		Me.dtp_Datum.Name = "dtp_Datum"
		Me.dtp_Datum.Size = New System.Drawing.Size(105, 21)
		Me.dtp_Datum.TabIndex = 150
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.Location = New System.Drawing.Point(788, 20)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(69, 16)
		Me.Label18.TabIndex = 149
		Me.Label18.Text = "Fahrt am:"
		'
		'btn_Fahrtkosten_Taxi_in_KV
		'
		Me.btn_Fahrtkosten_Taxi_in_KV.BackColor = System.Drawing.Color.LightSalmon
		Me.btn_Fahrtkosten_Taxi_in_KV.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btn_Fahrtkosten_Taxi_in_KV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_Fahrtkosten_Taxi_in_KV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btn_Fahrtkosten_Taxi_in_KV.Location = New System.Drawing.Point(761, 355)
		Me.btn_Fahrtkosten_Taxi_in_KV.Name = "btn_Fahrtkosten_Taxi_in_KV"
		Me.btn_Fahrtkosten_Taxi_in_KV.Size = New System.Drawing.Size(228, 44)
		Me.btn_Fahrtkosten_Taxi_in_KV.TabIndex = 143
		Me.btn_Fahrtkosten_Taxi_in_KV.Text = "Fahrtkosten mit Taxi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in die Kostenverwaltung setzen"
		Me.btn_Fahrtkosten_Taxi_in_KV.UseVisualStyleBackColor = False
		'
		'btn_Fahrtkosten_ÖPNV_in_KV
		'
		Me.btn_Fahrtkosten_ÖPNV_in_KV.BackColor = System.Drawing.Color.LightSalmon
		Me.btn_Fahrtkosten_ÖPNV_in_KV.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btn_Fahrtkosten_ÖPNV_in_KV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_Fahrtkosten_ÖPNV_in_KV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btn_Fahrtkosten_ÖPNV_in_KV.Location = New System.Drawing.Point(761, 255)
		Me.btn_Fahrtkosten_ÖPNV_in_KV.Name = "btn_Fahrtkosten_ÖPNV_in_KV"
		Me.btn_Fahrtkosten_ÖPNV_in_KV.Size = New System.Drawing.Size(228, 44)
		Me.btn_Fahrtkosten_ÖPNV_in_KV.TabIndex = 142
		Me.btn_Fahrtkosten_ÖPNV_in_KV.Text = "Fahrtkosten mit ÖPNV" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in die Kostenverwaltung setzen"
		Me.btn_Fahrtkosten_ÖPNV_in_KV.UseVisualStyleBackColor = False
		'
		'btn_Fahrtkosten_PKW_in_KV
		'
		Me.btn_Fahrtkosten_PKW_in_KV.BackColor = System.Drawing.Color.LightSalmon
		Me.btn_Fahrtkosten_PKW_in_KV.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btn_Fahrtkosten_PKW_in_KV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_Fahrtkosten_PKW_in_KV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btn_Fahrtkosten_PKW_in_KV.Location = New System.Drawing.Point(758, 144)
		Me.btn_Fahrtkosten_PKW_in_KV.Name = "btn_Fahrtkosten_PKW_in_KV"
		Me.btn_Fahrtkosten_PKW_in_KV.Size = New System.Drawing.Size(228, 44)
		Me.btn_Fahrtkosten_PKW_in_KV.TabIndex = 141
		Me.btn_Fahrtkosten_PKW_in_KV.Text = "Fahrtkosten mit eigenem PKW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in die Kostenverwaltung setzen"
		Me.btn_Fahrtkosten_PKW_in_KV.UseVisualStyleBackColor = False
		'
		'tb_Adresse_Mail
		'
		Me.tb_Adresse_Mail.Location = New System.Drawing.Point(198, 262)
		Me.tb_Adresse_Mail.Name = "tb_Adresse_Mail"
		Me.tb_Adresse_Mail.Size = New System.Drawing.Size(307, 26)
		Me.tb_Adresse_Mail.TabIndex = 64
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.Location = New System.Drawing.Point(455, 414)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(239, 42)
		Me.Label17.TabIndex = 102
		Me.Label17.Text = "wird genutzt in der Rechnungsverwaltung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " für Liste ""offene Rec" & _
	"hnungen""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " und zur Erstellung einer SEPA-Datei"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.Location = New System.Drawing.Point(60, 378)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(134, 16)
		Me.Label16.TabIndex = 101
		Me.Label16.Text = "Zahlungsempfänger"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'tb_Adresse_Kontoinhaber
		'
		Me.tb_Adresse_Kontoinhaber.Location = New System.Drawing.Point(198, 373)
		Me.tb_Adresse_Kontoinhaber.Name = "tb_Adresse_Kontoinhaber"
		Me.tb_Adresse_Kontoinhaber.Size = New System.Drawing.Size(307, 26)
		Me.tb_Adresse_Kontoinhaber.TabIndex = 67
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.Location = New System.Drawing.Point(231, 459)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(173, 14)
		Me.Label15.TabIndex = 99
		Me.Label15.Text = "(keine Leerzeichen eingeben)"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.Location = New System.Drawing.Point(149, 435)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(39, 16)
		Me.Label14.TabIndex = 86
		Me.Label14.Text = "IBAN"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'tb_Adresse_IBAN
		'
		Me.tb_Adresse_IBAN.Location = New System.Drawing.Point(198, 430)
		Me.tb_Adresse_IBAN.Name = "tb_Adresse_IBAN"
		Me.tb_Adresse_IBAN.Size = New System.Drawing.Size(251, 26)
		Me.tb_Adresse_IBAN.TabIndex = 69
		'
		'lbl_website_aufrufen
		'
		Me.lbl_website_aufrufen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lbl_website_aufrufen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_website_aufrufen.Location = New System.Drawing.Point(59, 288)
		Me.lbl_website_aufrufen.Name = "lbl_website_aufrufen"
		Me.lbl_website_aufrufen.Size = New System.Drawing.Size(135, 41)
		Me.lbl_website_aufrufen.TabIndex = 84
		Me.lbl_website_aufrufen.Text = "Hier klicken um" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Website aufzurufen "
		Me.lbl_website_aufrufen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'tb_Adresse_WebSite
		'
		Me.tb_Adresse_WebSite.Location = New System.Drawing.Point(198, 294)
		Me.tb_Adresse_WebSite.Name = "tb_Adresse_WebSite"
		Me.tb_Adresse_WebSite.Size = New System.Drawing.Size(348, 26)
		Me.tb_Adresse_WebSite.TabIndex = 65
		'
		'tb_Öffnungszeiten
		'
		Me.tb_Öffnungszeiten.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.tb_Öffnungszeiten.Location = New System.Drawing.Point(455, 30)
		Me.tb_Öffnungszeiten.Multiline = True
		Me.tb_Öffnungszeiten.Name = "tb_Öffnungszeiten"
		Me.tb_Öffnungszeiten.Size = New System.Drawing.Size(232, 148)
		Me.tb_Öffnungszeiten.TabIndex = 98
		Me.tb_Öffnungszeiten.TabStop = False
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.Location = New System.Drawing.Point(844, 322)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(64, 16)
		Me.Label13.TabIndex = 81
		Me.Label13.Text = "Taxifahrt"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'tb_Taxikosten
		'
		Me.tb_Taxikosten.Location = New System.Drawing.Point(914, 317)
		Me.tb_Taxikosten.MaxLength = 6
		Me.tb_Taxikosten.Name = "tb_Taxikosten"
		Me.tb_Taxikosten.Size = New System.Drawing.Size(75, 26)
		Me.tb_Taxikosten.TabIndex = 71
		Me.tb_Taxikosten.Text = "00,00"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.Location = New System.Drawing.Point(761, 208)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(147, 32)
		Me.Label12.TabIndex = 79
		Me.Label12.Text = "öffentl. Verkehrsmittel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Hin- und Rückfahrt)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'tb_Öffi
		'
		Me.tb_Öffi.Location = New System.Drawing.Point(914, 211)
		Me.tb_Öffi.MaxLength = 6
		Me.tb_Öffi.Name = "tb_Öffi"
		Me.tb_Öffi.Size = New System.Drawing.Size(75, 26)
		Me.tb_Öffi.TabIndex = 70
		Me.tb_Öffi.Text = "00,00"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(799, 103)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(133, 32)
		Me.Label6.TabIndex = 77
		Me.Label6.Text = "Entfernung in km" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Hin- und Rückfahrt)"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'tb_KM
		'
		Me.tb_KM.Location = New System.Drawing.Point(938, 103)
		Me.tb_KM.MaxLength = 4
		Me.tb_KM.Name = "tb_KM"
		Me.tb_KM.Size = New System.Drawing.Size(48, 26)
		Me.tb_KM.TabIndex = 69
		Me.tb_KM.Text = "0000"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(452, 11)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(101, 16)
		Me.Label4.TabIndex = 75
		Me.Label4.Text = "Öffnungszeiten"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(113, 340)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(81, 16)
		Me.Label5.TabIndex = 73
		Me.Label5.Text = "Bemerkung"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'tb_Adresse_Bemerkung
		'
		Me.tb_Adresse_Bemerkung.Location = New System.Drawing.Point(198, 335)
		Me.tb_Adresse_Bemerkung.Name = "tb_Adresse_Bemerkung"
		Me.tb_Adresse_Bemerkung.Size = New System.Drawing.Size(489, 26)
		Me.tb_Adresse_Bemerkung.TabIndex = 66
		'
		'tb_Adresse_Fachrichtung
		'
		Me.tb_Adresse_Fachrichtung.AcceptsReturn = True
		Me.tb_Adresse_Fachrichtung.Location = New System.Drawing.Point(198, 64)
		Me.tb_Adresse_Fachrichtung.Name = "tb_Adresse_Fachrichtung"
		Me.tb_Adresse_Fachrichtung.Size = New System.Drawing.Size(251, 26)
		Me.tb_Adresse_Fachrichtung.TabIndex = 58
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(102, 74)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(90, 16)
		Me.Label2.TabIndex = 72
		Me.Label2.Text = "Fachrichtung"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(162, 231)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(32, 16)
		Me.Label1.TabIndex = 71
		Me.Label1.Text = "Fax"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'tb_Adresse_Fax
		'
		Me.tb_Adresse_Fax.Location = New System.Drawing.Point(198, 230)
		Me.tb_Adresse_Fax.Name = "tb_Adresse_Fax"
		Me.tb_Adresse_Fax.Size = New System.Drawing.Size(251, 26)
		Me.tb_Adresse_Fax.TabIndex = 63
		'
		'Label11
		'
		Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.Image = Global.Beihilfe.My.Resources.Resources.Maus_16x16
		Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label11.Location = New System.Drawing.Point(122, 263)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(72, 25)
		Me.Label11.TabIndex = 70
		Me.Label11.Text = "E-Mail"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.Location = New System.Drawing.Point(137, 164)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(55, 16)
		Me.Label10.TabIndex = 69
		Me.Label10.Text = "Telefon"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.Location = New System.Drawing.Point(144, 133)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(48, 16)
		Me.Label9.TabIndex = 68
		Me.Label9.Text = "Straße"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.Location = New System.Drawing.Point(136, 106)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(56, 16)
		Me.Label8.TabIndex = 65
		Me.Label8.Text = "PLZ Ort"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.Location = New System.Drawing.Point(149, 198)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(43, 16)
		Me.Label7.TabIndex = 63
		Me.Label7.Text = "Mobil"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'tb_Adresse_Telefon
		'
		Me.tb_Adresse_Telefon.Location = New System.Drawing.Point(198, 163)
		Me.tb_Adresse_Telefon.Name = "tb_Adresse_Telefon"
		Me.tb_Adresse_Telefon.Size = New System.Drawing.Size(251, 26)
		Me.tb_Adresse_Telefon.TabIndex = 61
		'
		'tb_Adresse_Weg
		'
		Me.tb_Adresse_Weg.Location = New System.Drawing.Point(198, 133)
		Me.tb_Adresse_Weg.Name = "tb_Adresse_Weg"
		Me.tb_Adresse_Weg.Size = New System.Drawing.Size(251, 26)
		Me.tb_Adresse_Weg.TabIndex = 60
		'
		'tb_Adresse_Ort
		'
		Me.tb_Adresse_Ort.Location = New System.Drawing.Point(198, 96)
		Me.tb_Adresse_Ort.Name = "tb_Adresse_Ort"
		Me.tb_Adresse_Ort.Size = New System.Drawing.Size(251, 26)
		Me.tb_Adresse_Ort.TabIndex = 59
		'
		'tb_Adresse_Handy
		'
		Me.tb_Adresse_Handy.Location = New System.Drawing.Point(198, 198)
		Me.tb_Adresse_Handy.Name = "tb_Adresse_Handy"
		Me.tb_Adresse_Handy.Size = New System.Drawing.Size(251, 26)
		Me.tb_Adresse_Handy.TabIndex = 62
		'
		'tb_Adresse_Name
		'
		Me.tb_Adresse_Name.Location = New System.Drawing.Point(151, 23)
		Me.tb_Adresse_Name.Name = "tb_Adresse_Name"
		Me.tb_Adresse_Name.Size = New System.Drawing.Size(298, 26)
		Me.tb_Adresse_Name.TabIndex = 57
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, CType(((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic) _
						Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(102, 30)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(43, 16)
		Me.Label3.TabIndex = 56
		Me.Label3.Text = "Name"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'btn_Löschen
		'
		Me.btn_Löschen.BackColor = System.Drawing.Color.PeachPuff
		Me.btn_Löschen.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btn_Löschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btn_Löschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_Löschen.Image = Global.Beihilfe.My.Resources.Resources.löschen48
		Me.btn_Löschen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btn_Löschen.Location = New System.Drawing.Point(8, 154)
		Me.btn_Löschen.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.btn_Löschen.Name = "btn_Löschen"
		Me.btn_Löschen.Size = New System.Drawing.Size(91, 60)
		Me.btn_Löschen.TabIndex = 55
		Me.btn_Löschen.Text = "löschen"
		Me.btn_Löschen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.btn_Löschen.UseVisualStyleBackColor = False
		'
		'btn_Adresse_speichern
		'
		Me.btn_Adresse_speichern.BackColor = System.Drawing.Color.PeachPuff
		Me.btn_Adresse_speichern.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btn_Adresse_speichern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btn_Adresse_speichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_Adresse_speichern.Image = Global.Beihilfe.My.Resources.Resources.dateiSpeichern
		Me.btn_Adresse_speichern.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btn_Adresse_speichern.Location = New System.Drawing.Point(8, 92)
		Me.btn_Adresse_speichern.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.btn_Adresse_speichern.Name = "btn_Adresse_speichern"
		Me.btn_Adresse_speichern.Size = New System.Drawing.Size(91, 60)
		Me.btn_Adresse_speichern.TabIndex = 47
		Me.btn_Adresse_speichern.Text = "speichern"
		Me.btn_Adresse_speichern.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.btn_Adresse_speichern.UseVisualStyleBackColor = False
		'
		'btn_Adresse_schließen
		'
		Me.btn_Adresse_schließen.BackColor = System.Drawing.Color.PeachPuff
		Me.btn_Adresse_schließen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.btn_Adresse_schließen.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btn_Adresse_schließen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btn_Adresse_schließen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_Adresse_schließen.Image = Global.Beihilfe.My.Resources.Resources.Pfeil_links_48x48
		Me.btn_Adresse_schließen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btn_Adresse_schließen.Location = New System.Drawing.Point(8, 25)
		Me.btn_Adresse_schließen.Name = "btn_Adresse_schließen"
		Me.btn_Adresse_schließen.Size = New System.Drawing.Size(61, 59)
		Me.btn_Adresse_schließen.TabIndex = 15
		Me.btn_Adresse_schließen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btn_Adresse_schließen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.btn_Adresse_schließen.UseVisualStyleBackColor = False
		'
		'btn_Drucke
		'
		Me.btn_Drucke.BackColor = System.Drawing.Color.PeachPuff
		Me.btn_Drucke.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btn_Drucke.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btn_Drucke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_Drucke.Image = Global.Beihilfe.My.Resources.Resources.Drucker48
		Me.btn_Drucke.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btn_Drucke.Location = New System.Drawing.Point(2, 155)
		Me.btn_Drucke.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.btn_Drucke.Name = "btn_Drucke"
		Me.btn_Drucke.Size = New System.Drawing.Size(74, 65)
		Me.btn_Drucke.TabIndex = 22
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
		Me.btn_NeuerDatensatz.Image = Global.Beihilfe.My.Resources.Resources.neuerDS
		Me.btn_NeuerDatensatz.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btn_NeuerDatensatz.Location = New System.Drawing.Point(2, 84)
		Me.btn_NeuerDatensatz.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
		Me.btn_NeuerDatensatz.Name = "btn_NeuerDatensatz"
		Me.btn_NeuerDatensatz.Size = New System.Drawing.Size(74, 65)
		Me.btn_NeuerDatensatz.TabIndex = 21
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
		Me.btn_schließen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_schließen.Image = Global.Beihilfe.My.Resources.Resources.Pfeil_links_48x48
		Me.btn_schließen.Location = New System.Drawing.Point(2, 13)
		Me.btn_schließen.Name = "btn_schließen"
		Me.btn_schließen.Size = New System.Drawing.Size(74, 65)
		Me.btn_schließen.TabIndex = 15
		Me.btn_schließen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btn_schließen.UseVisualStyleBackColor = False
		'
		'cmd_Hilfe
		'
		Me.cmd_Hilfe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.cmd_Hilfe.Cursor = System.Windows.Forms.Cursors.Help
		Me.cmd_Hilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cmd_Hilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_Hilfe.Image = Global.Beihilfe.My.Resources.Resources.Fragezeichen48
		Me.cmd_Hilfe.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_Hilfe.Location = New System.Drawing.Point(2, 297)
		Me.cmd_Hilfe.Name = "cmd_Hilfe"
		Me.cmd_Hilfe.Size = New System.Drawing.Size(74, 65)
		Me.cmd_Hilfe.TabIndex = 65
		Me.cmd_Hilfe.Text = "Hilfe"
		Me.cmd_Hilfe.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_Hilfe.UseVisualStyleBackColor = False
		'
		'btn_Reset_Grid
		'
		Me.btn_Reset_Grid.BackColor = System.Drawing.Color.Silver
		Me.btn_Reset_Grid.Enabled = False
		Me.btn_Reset_Grid.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_Reset_Grid.Location = New System.Drawing.Point(2, 226)
		Me.btn_Reset_Grid.Name = "btn_Reset_Grid"
		Me.btn_Reset_Grid.Size = New System.Drawing.Size(74, 65)
		Me.btn_Reset_Grid.TabIndex = 66
		Me.btn_Reset_Grid.Text = "Tabelle Reset"
		Me.btn_Reset_Grid.UseVisualStyleBackColor = False
		'
		'btn_Hilfe_tabelle
		'
		Me.btn_Hilfe_tabelle.BackColor = System.Drawing.Color.LightGreen
		Me.btn_Hilfe_tabelle.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btn_Hilfe_tabelle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btn_Hilfe_tabelle.Location = New System.Drawing.Point(2, 368)
		Me.btn_Hilfe_tabelle.Name = "btn_Hilfe_tabelle"
		Me.btn_Hilfe_tabelle.Size = New System.Drawing.Size(74, 65)
		Me.btn_Hilfe_tabelle.TabIndex = 118
		Me.btn_Hilfe_tabelle.Text = "arbeiten mit der Tabelle"
		Me.btn_Hilfe_tabelle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btn_Hilfe_tabelle.UseVisualStyleBackColor = False
		'
		'frm_Adressen
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1353, 718)
		Me.ControlBox = False
		Me.Controls.Add(Me.btn_Hilfe_tabelle)
		Me.Controls.Add(Me.btn_Reset_Grid)
		Me.Controls.Add(Me.grp_Adressen)
		Me.Controls.Add(Me.cmd_Hilfe)
		Me.Controls.Add(Me.DaGr_Adressen)
		Me.Controls.Add(Me.btn_Drucke)
		Me.Controls.Add(Me.btn_NeuerDatensatz)
		Me.Controls.Add(Me.btn_schließen)
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(2, 145)
		Me.Name = "frm_Adressen"
		Me.ShowIcon = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Adressen"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		CType(Me.DaGr_Adressen, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grp_Adressen.ResumeLayout(False)
		Me.grp_Adressen.PerformLayout()
		Me.grp_letzer_Besuch.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents btn_schließen As System.Windows.Forms.Button
	Friend WithEvents btn_Drucke As System.Windows.Forms.Button
	Friend WithEvents btn_NeuerDatensatz As System.Windows.Forms.Button
	Friend WithEvents DaGr_Adressen As System.Windows.Forms.DataGridView
	Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
	Friend WithEvents grp_Adressen As System.Windows.Forms.GroupBox
	Friend WithEvents btn_Löschen As System.Windows.Forms.Button
	Friend WithEvents btn_Adresse_speichern As System.Windows.Forms.Button
	Friend WithEvents btn_Adresse_schließen As System.Windows.Forms.Button
	Friend WithEvents tb_Adresse_Name As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents tb_Adresse_Bemerkung As System.Windows.Forms.TextBox
	Friend WithEvents tb_Adresse_Fachrichtung As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents tb_Adresse_Fax As System.Windows.Forms.TextBox
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents tb_Adresse_Mail As System.Windows.Forms.TextBox
	Friend WithEvents tb_Adresse_Telefon As System.Windows.Forms.TextBox
	Friend WithEvents tb_Adresse_Weg As System.Windows.Forms.TextBox
	Friend WithEvents tb_Adresse_Ort As System.Windows.Forms.TextBox
	Friend WithEvents tb_Adresse_Handy As System.Windows.Forms.TextBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents tb_Öffi As System.Windows.Forms.TextBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents tb_KM As System.Windows.Forms.TextBox
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents tb_Taxikosten As System.Windows.Forms.TextBox
	Friend WithEvents cmd_Hilfe As System.Windows.Forms.Button
	Friend WithEvents tb_Öffnungszeiten As System.Windows.Forms.TextBox
	Friend WithEvents lbl_website_aufrufen As System.Windows.Forms.Label
	Friend WithEvents tb_Adresse_WebSite As System.Windows.Forms.TextBox
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents tb_Adresse_IBAN As System.Windows.Forms.TextBox
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents tb_Adresse_Kontoinhaber As System.Windows.Forms.TextBox
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents btn_Fahrtkosten_PKW_in_KV As System.Windows.Forms.Button
	Friend WithEvents btn_Fahrtkosten_Taxi_in_KV As System.Windows.Forms.Button
	Friend WithEvents btn_Fahrtkosten_ÖPNV_in_KV As System.Windows.Forms.Button
	Friend WithEvents btn_Reset_Grid As System.Windows.Forms.Button
	Friend WithEvents btn_Hilfe_tabelle As System.Windows.Forms.Button
	Friend WithEvents dtp_Datum As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents cbo_Patient As System.Windows.Forms.ComboBox
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents lbl_BelegNr As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents tb_Adresse_BIC As System.Windows.Forms.TextBox
	Friend WithEvents xDS As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xName As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xSparte As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xOrt As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xWeg As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xTelefon As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xHandy As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xWebsite As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xMail As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xKv As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xKm As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xÖffi As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xTaxi As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xKontodaten As System.Windows.Forms.DataGridViewCheckBoxColumn
	Friend WithEvents xBemerkung As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents btn_Besuche_anzeigen As System.Windows.Forms.Button
	Friend WithEvents grp_letzer_Besuch As System.Windows.Forms.GroupBox
	Friend WithEvents lbl_letzter_Besuch_Datum As System.Windows.Forms.Label
	Friend WithEvents lbl_letzter_Besuch_Patient As System.Windows.Forms.Label
End Class
