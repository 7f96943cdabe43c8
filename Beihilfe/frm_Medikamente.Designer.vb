<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Medikamente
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
        Me.btn_schließen = New System.Windows.Forms.Button()
        Me.btn_NeuerDatensatz = New System.Windows.Forms.Button()
        Me.btn_Drucke = New System.Windows.Forms.Button()
        Me.DaGr_Medikamente = New System.Windows.Forms.DataGridView()
        Me.xDS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xWirkstoff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xZweck = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xVon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xFür = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xAblaufdatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xEinnahme = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.xVerschreibungspflichtig = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.xBemerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grp_Medikament = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_Name = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_Wirkstoff = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tb_PZN = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tb_Zweck = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbo_Von = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbo_Für = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tb_Preis = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtp_Aufgenommen = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dtp_Ablaufdatum = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tb_morgens = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tb_mittags = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tb_abends = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tb_sonstiges = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tb_Bemerkung = New System.Windows.Forms.TextBox()
        Me.btn_Arzt_anzeigen = New System.Windows.Forms.Button()
        Me.chk_Verschreibungspflichtig = New System.Windows.Forms.CheckBox()
        Me.chk_Einnahme = New System.Windows.Forms.CheckBox()
        Me.btn_Medikament_speichern = New System.Windows.Forms.Button()
        Me.btn_Medikament_löschen = New System.Windows.Forms.Button()
        Me.btn_Medikament_schließen = New System.Windows.Forms.Button()
        CType(Me.DaGr_Medikamente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_Medikament.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_schließen
        '
        Me.btn_schließen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_schließen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_schließen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_schließen.Image = Global.Beihilfe.My.Resources.Resources.Pfeil_links_48x48
        Me.btn_schließen.Location = New System.Drawing.Point(2, 13)
        Me.btn_schließen.Name = "btn_schließen"
        Me.btn_schließen.Size = New System.Drawing.Size(74, 65)
        Me.btn_schließen.TabIndex = 1
        Me.btn_schließen.UseVisualStyleBackColor = False
        '
        'btn_NeuerDatensatz
        '
        Me.btn_NeuerDatensatz.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_NeuerDatensatz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NeuerDatensatz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NeuerDatensatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NeuerDatensatz.Image = Global.Beihilfe.My.Resources.Resources.neuerDS
        Me.btn_NeuerDatensatz.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_NeuerDatensatz.Location = New System.Drawing.Point(2, 84)
        Me.btn_NeuerDatensatz.Name = "btn_NeuerDatensatz"
        Me.btn_NeuerDatensatz.Size = New System.Drawing.Size(74, 65)
        Me.btn_NeuerDatensatz.TabIndex = 2
        Me.btn_NeuerDatensatz.Text = "neu"
        Me.btn_NeuerDatensatz.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_NeuerDatensatz.UseVisualStyleBackColor = False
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
        Me.btn_Drucke.Name = "btn_Drucke"
        Me.btn_Drucke.Size = New System.Drawing.Size(74, 65)
        Me.btn_Drucke.TabIndex = 3
        Me.btn_Drucke.Text = "Liste"
        Me.btn_Drucke.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Drucke.UseVisualStyleBackColor = False
        '
        'DaGr_Medikamente
        '
        Me.DaGr_Medikamente.AllowUserToAddRows = False
        Me.DaGr_Medikamente.AllowUserToDeleteRows = False
        Me.DaGr_Medikamente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DaGr_Medikamente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xDS, Me.xName, Me.xWirkstoff, Me.xZweck, Me.xVon, Me.xFür, Me.xAblaufdatum, Me.xEinnahme, Me.xVerschreibungspflichtig, Me.xBemerkung})
        Me.DaGr_Medikamente.Location = New System.Drawing.Point(84, 13)
        Me.DaGr_Medikamente.MultiSelect = False
        Me.DaGr_Medikamente.Name = "DaGr_Medikamente"
        Me.DaGr_Medikamente.ReadOnly = True
        Me.DaGr_Medikamente.RowHeadersVisible = False
        Me.DaGr_Medikamente.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DaGr_Medikamente.Size = New System.Drawing.Size(1250, 330)
        Me.DaGr_Medikamente.TabIndex = 4
        '
        'xDS
        '
        Me.xDS.HeaderText = "Nr"
        Me.xDS.Name = "xDS"
        Me.xDS.ReadOnly = True
        Me.xDS.Width = 35
        '
        'xName
        '
        Me.xName.HeaderText = "Medikament"
        Me.xName.Name = "xName"
        Me.xName.ReadOnly = True
        Me.xName.Width = 180
        '
        'xWirkstoff
        '
        Me.xWirkstoff.HeaderText = "Wirkstoff"
        Me.xWirkstoff.Name = "xWirkstoff"
        Me.xWirkstoff.ReadOnly = True
        Me.xWirkstoff.Width = 140
        '
        'xZweck
        '
        Me.xZweck.HeaderText = "wofür / wogegen"
        Me.xZweck.Name = "xZweck"
        Me.xZweck.ReadOnly = True
        Me.xZweck.Width = 170
        '
        'xVon
        '
        Me.xVon.HeaderText = "verschrieben von"
        Me.xVon.Name = "xVon"
        Me.xVon.ReadOnly = True
        Me.xVon.Width = 160
        '
        'xFür
        '
        Me.xFür.HeaderText = "für"
        Me.xFür.Name = "xFür"
        Me.xFür.ReadOnly = True
        Me.xFür.Width = 140
        '
        'xAblaufdatum
        '
        Me.xAblaufdatum.HeaderText = "Ablaufdatum"
        Me.xAblaufdatum.Name = "xAblaufdatum"
        Me.xAblaufdatum.ReadOnly = True
        Me.xAblaufdatum.Width = 80
        '
        'xEinnahme
        '
        Me.xEinnahme.HeaderText = "Einnahme"
        Me.xEinnahme.Name = "xEinnahme"
        Me.xEinnahme.ReadOnly = True
        Me.xEinnahme.Width = 65
        '
        'xVerschreibungspflichtig
        '
        Me.xVerschreibungspflichtig.HeaderText = "verschreibungspflichtig"
        Me.xVerschreibungspflichtig.Name = "xVerschreibungspflichtig"
        Me.xVerschreibungspflichtig.ReadOnly = True
        Me.xVerschreibungspflichtig.Width = 95
        '
        'xBemerkung
        '
        Me.xBemerkung.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.xBemerkung.HeaderText = "Bemerkung"
        Me.xBemerkung.Name = "xBemerkung"
        Me.xBemerkung.ReadOnly = True
        '
        'grp_Medikament
        '
        Me.grp_Medikament.Controls.Add(Me.btn_Medikament_schließen)
        Me.grp_Medikament.Controls.Add(Me.btn_Medikament_löschen)
        Me.grp_Medikament.Controls.Add(Me.btn_Medikament_speichern)
        Me.grp_Medikament.Controls.Add(Me.chk_Einnahme)
        Me.grp_Medikament.Controls.Add(Me.chk_Verschreibungspflichtig)
        Me.grp_Medikament.Controls.Add(Me.btn_Arzt_anzeigen)
        Me.grp_Medikament.Controls.Add(Me.tb_Bemerkung)
        Me.grp_Medikament.Controls.Add(Me.Label14)
        Me.grp_Medikament.Controls.Add(Me.tb_sonstiges)
        Me.grp_Medikament.Controls.Add(Me.Label13)
        Me.grp_Medikament.Controls.Add(Me.tb_abends)
        Me.grp_Medikament.Controls.Add(Me.Label12)
        Me.grp_Medikament.Controls.Add(Me.tb_mittags)
        Me.grp_Medikament.Controls.Add(Me.Label11)
        Me.grp_Medikament.Controls.Add(Me.tb_morgens)
        Me.grp_Medikament.Controls.Add(Me.Label10)
        Me.grp_Medikament.Controls.Add(Me.dtp_Ablaufdatum)
        Me.grp_Medikament.Controls.Add(Me.Label9)
        Me.grp_Medikament.Controls.Add(Me.dtp_Aufgenommen)
        Me.grp_Medikament.Controls.Add(Me.Label8)
        Me.grp_Medikament.Controls.Add(Me.tb_Preis)
        Me.grp_Medikament.Controls.Add(Me.Label7)
        Me.grp_Medikament.Controls.Add(Me.cbo_Für)
        Me.grp_Medikament.Controls.Add(Me.Label6)
        Me.grp_Medikament.Controls.Add(Me.cbo_Von)
        Me.grp_Medikament.Controls.Add(Me.Label5)
        Me.grp_Medikament.Controls.Add(Me.tb_Zweck)
        Me.grp_Medikament.Controls.Add(Me.Label4)
        Me.grp_Medikament.Controls.Add(Me.tb_PZN)
        Me.grp_Medikament.Controls.Add(Me.Label3)
        Me.grp_Medikament.Controls.Add(Me.tb_Wirkstoff)
        Me.grp_Medikament.Controls.Add(Me.Label2)
        Me.grp_Medikament.Controls.Add(Me.tb_Name)
        Me.grp_Medikament.Controls.Add(Me.Label1)
        Me.grp_Medikament.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Medikament.Location = New System.Drawing.Point(84, 355)
        Me.grp_Medikament.Name = "grp_Medikament"
        Me.grp_Medikament.Size = New System.Drawing.Size(990, 270)
        Me.grp_Medikament.TabIndex = 5
        Me.grp_Medikament.TabStop = False
        Me.grp_Medikament.Text = "Medikament"
        Me.grp_Medikament.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Medikament"
        '
        'tb_Name
        '
        Me.tb_Name.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Name.Location = New System.Drawing.Point(130, 25)
        Me.tb_Name.Name = "tb_Name"
        Me.tb_Name.Size = New System.Drawing.Size(250, 20)
        Me.tb_Name.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Wirkstoff"
        '
        'tb_Wirkstoff
        '
        Me.tb_Wirkstoff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Wirkstoff.Location = New System.Drawing.Point(130, 52)
        Me.tb_Wirkstoff.Name = "tb_Wirkstoff"
        Me.tb_Wirkstoff.Size = New System.Drawing.Size(250, 20)
        Me.tb_Wirkstoff.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "PZN"
        '
        'tb_PZN
        '
        Me.tb_PZN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_PZN.Location = New System.Drawing.Point(130, 79)
        Me.tb_PZN.Name = "tb_PZN"
        Me.tb_PZN.Size = New System.Drawing.Size(110, 20)
        Me.tb_PZN.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "wofür / wogegen"
        '
        'tb_Zweck
        '
        Me.tb_Zweck.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Zweck.Location = New System.Drawing.Point(130, 106)
        Me.tb_Zweck.Name = "tb_Zweck"
        Me.tb_Zweck.Size = New System.Drawing.Size(250, 20)
        Me.tb_Zweck.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "verschrieben von"
        '
        'cbo_Von
        '
        Me.cbo_Von.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Von.Location = New System.Drawing.Point(130, 133)
        Me.cbo_Von.Name = "cbo_Von"
        Me.cbo_Von.Size = New System.Drawing.Size(250, 20)
        Me.cbo_Von.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 163)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "für"
        '
        'cbo_Für
        '
        Me.cbo_Für.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Für.Location = New System.Drawing.Point(130, 160)
        Me.cbo_Für.Name = "cbo_Für"
        Me.cbo_Für.Size = New System.Drawing.Size(250, 20)
        Me.cbo_Für.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 190)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Preis"
        '
        'tb_Preis
        '
        Me.tb_Preis.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Preis.Location = New System.Drawing.Point(130, 187)
        Me.tb_Preis.Name = "tb_Preis"
        Me.tb_Preis.Size = New System.Drawing.Size(110, 20)
        Me.tb_Preis.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(500, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "aufgenommen am"
        '
        'dtp_Aufgenommen
        '
        Me.dtp_Aufgenommen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Aufgenommen.Location = New System.Drawing.Point(620, 25)
        Me.dtp_Aufgenommen.Name = "dtp_Aufgenommen"
        Me.dtp_Aufgenommen.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_Aufgenommen.Size = New System.Drawing.Size(110, 20)
        Me.dtp_Aufgenommen.TabIndex = 21
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(500, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Ablaufdatum"
        '
        'dtp_Ablaufdatum
        '
        Me.dtp_Ablaufdatum.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Ablaufdatum.Location = New System.Drawing.Point(620, 52)
        Me.dtp_Ablaufdatum.Name = "dtp_Ablaufdatum"
        Me.dtp_Ablaufdatum.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_Ablaufdatum.Size = New System.Drawing.Size(110, 20)
        Me.dtp_Ablaufdatum.TabIndex = 23
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(500, 82)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 13)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Einnahme morgens"
        '
        'tb_morgens
        '
        Me.tb_morgens.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_morgens.Location = New System.Drawing.Point(620, 79)
        Me.tb_morgens.Name = "tb_morgens"
        Me.tb_morgens.Size = New System.Drawing.Size(230, 20)
        Me.tb_morgens.TabIndex = 25
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(500, 109)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 13)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "mittags"
        '
        'tb_mittags
        '
        Me.tb_mittags.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_mittags.Location = New System.Drawing.Point(620, 106)
        Me.tb_mittags.Name = "tb_mittags"
        Me.tb_mittags.Size = New System.Drawing.Size(230, 20)
        Me.tb_mittags.TabIndex = 27
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(500, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 13)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "abends"
        '
        'tb_abends
        '
        Me.tb_abends.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_abends.Location = New System.Drawing.Point(620, 133)
        Me.tb_abends.Name = "tb_abends"
        Me.tb_abends.Size = New System.Drawing.Size(230, 20)
        Me.tb_abends.TabIndex = 29
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(500, 163)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 13)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "sonstiges"
        '
        'tb_sonstiges
        '
        Me.tb_sonstiges.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_sonstiges.Location = New System.Drawing.Point(620, 160)
        Me.tb_sonstiges.Name = "tb_sonstiges"
        Me.tb_sonstiges.Size = New System.Drawing.Size(230, 20)
        Me.tb_sonstiges.TabIndex = 31
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(500, 190)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 13)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "Bemerkung"
        '
        'tb_Bemerkung
        '
        Me.tb_Bemerkung.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Bemerkung.Location = New System.Drawing.Point(620, 187)
        Me.tb_Bemerkung.Name = "tb_Bemerkung"
        Me.tb_Bemerkung.Multiline = True
        Me.tb_Bemerkung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tb_Bemerkung.Size = New System.Drawing.Size(230, 70)
        Me.tb_Bemerkung.TabIndex = 33
        '
        'btn_Arzt_anzeigen
        '
        Me.btn_Arzt_anzeigen.BackColor = System.Drawing.Color.SeaShell
        Me.btn_Arzt_anzeigen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Arzt_anzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Arzt_anzeigen.Location = New System.Drawing.Point(385, 127)
        Me.btn_Arzt_anzeigen.Name = "btn_Arzt_anzeigen"
        Me.btn_Arzt_anzeigen.Size = New System.Drawing.Size(110, 30)
        Me.btn_Arzt_anzeigen.TabIndex = 34
        Me.btn_Arzt_anzeigen.Text = "Arzt anzeigen"
        Me.btn_Arzt_anzeigen.UseVisualStyleBackColor = False
        '
        'chk_Verschreibungspflichtig
        '
        Me.chk_Verschreibungspflichtig.AutoSize = True
        Me.chk_Verschreibungspflichtig.Location = New System.Drawing.Point(130, 218)
        Me.chk_Verschreibungspflichtig.Name = "chk_Verschreibungspflichtig"
        Me.chk_Verschreibungspflichtig.Size = New System.Drawing.Size(150, 17)
        Me.chk_Verschreibungspflichtig.TabIndex = 35
        Me.chk_Verschreibungspflichtig.Text = "verschreibungspflichtig"
        Me.chk_Verschreibungspflichtig.UseVisualStyleBackColor = True
        '
        'chk_Einnahme
        '
        Me.chk_Einnahme.AutoSize = True
        Me.chk_Einnahme.Location = New System.Drawing.Point(300, 218)
        Me.chk_Einnahme.Name = "chk_Einnahme"
        Me.chk_Einnahme.Size = New System.Drawing.Size(130, 17)
        Me.chk_Einnahme.TabIndex = 36
        Me.chk_Einnahme.Text = "wird eingenommen"
        Me.chk_Einnahme.UseVisualStyleBackColor = True
        '
        'btn_Medikament_speichern
        '
        Me.btn_Medikament_speichern.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Medikament_speichern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Medikament_speichern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Medikament_speichern.Location = New System.Drawing.Point(870, 25)
        Me.btn_Medikament_speichern.Name = "btn_Medikament_speichern"
        Me.btn_Medikament_speichern.Size = New System.Drawing.Size(105, 45)
        Me.btn_Medikament_speichern.TabIndex = 37
        Me.btn_Medikament_speichern.Text = "speichern"
        Me.btn_Medikament_speichern.UseVisualStyleBackColor = False
        '
        'btn_Medikament_löschen
        '
        Me.btn_Medikament_löschen.BackColor = System.Drawing.Color.LightSalmon
        Me.btn_Medikament_löschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Medikament_löschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Medikament_löschen.Location = New System.Drawing.Point(870, 80)
        Me.btn_Medikament_löschen.Name = "btn_Medikament_löschen"
        Me.btn_Medikament_löschen.Size = New System.Drawing.Size(105, 45)
        Me.btn_Medikament_löschen.TabIndex = 38
        Me.btn_Medikament_löschen.Text = "löschen"
        Me.btn_Medikament_löschen.UseVisualStyleBackColor = False
        '
        'btn_Medikament_schließen
        '
        Me.btn_Medikament_schließen.BackColor = System.Drawing.Color.SeaShell
        Me.btn_Medikament_schließen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Medikament_schließen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Medikament_schließen.Location = New System.Drawing.Point(870, 135)
        Me.btn_Medikament_schließen.Name = "btn_Medikament_schließen"
        Me.btn_Medikament_schließen.Size = New System.Drawing.Size(105, 45)
        Me.btn_Medikament_schließen.TabIndex = 39
        Me.btn_Medikament_schließen.Text = "Eingabe schließen"
        Me.btn_Medikament_schließen.UseVisualStyleBackColor = False
        '
        'frm_Medikamente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1353, 718)
        Me.ControlBox = False
        Me.Controls.Add(Me.grp_Medikament)
        Me.Controls.Add(Me.DaGr_Medikamente)
        Me.Controls.Add(Me.btn_Drucke)
        Me.Controls.Add(Me.btn_NeuerDatensatz)
        Me.Controls.Add(Me.btn_schließen)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(2, 145)
        Me.Name = "frm_Medikamente"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Medikamente"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DaGr_Medikamente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Medikament.ResumeLayout(False)
        Me.grp_Medikament.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_schließen As System.Windows.Forms.Button
    Friend WithEvents btn_NeuerDatensatz As System.Windows.Forms.Button
    Friend WithEvents btn_Drucke As System.Windows.Forms.Button
    Friend WithEvents DaGr_Medikamente As System.Windows.Forms.DataGridView
    Friend WithEvents xDS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xWirkstoff As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xZweck As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xVon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xFür As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xAblaufdatum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xEinnahme As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents xVerschreibungspflichtig As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents xBemerkung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grp_Medikament As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tb_Wirkstoff As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tb_PZN As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tb_Zweck As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbo_Von As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbo_Für As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tb_Preis As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtp_Aufgenommen As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dtp_Ablaufdatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tb_morgens As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tb_mittags As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tb_abends As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tb_sonstiges As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tb_Bemerkung As System.Windows.Forms.TextBox
    Friend WithEvents btn_Arzt_anzeigen As System.Windows.Forms.Button
    Friend WithEvents chk_Verschreibungspflichtig As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Einnahme As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Medikament_speichern As System.Windows.Forms.Button
    Friend WithEvents btn_Medikament_löschen As System.Windows.Forms.Button
    Friend WithEvents btn_Medikament_schließen As System.Windows.Forms.Button
End Class
