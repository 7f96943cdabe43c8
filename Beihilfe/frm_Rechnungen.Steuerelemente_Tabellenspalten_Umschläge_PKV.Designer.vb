Partial Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle249 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle250 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle251 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle252 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle253 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle254 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle255 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle256 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle257 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle258 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle259 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle260 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle261 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle262 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle263 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle264 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle265 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle266 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Rechnungen))
        DataGridViewCellStyle249.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle249.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle249.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xArtBeihilfe.DefaultCellStyle = DataGridViewCellStyle249
        Me.xArtBeihilfe.HeaderText = "Art Bei."
        Me.xArtBeihilfe.Name = "xArtBeihilfe"
        Me.xArtBeihilfe.ReadOnly = True
        Me.xArtBeihilfe.Width = 33
        '
        'Beihilfebeantragt
        '
        Me.Beihilfebeantragt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle250.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle250.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle250.NullValue = False
        Me.Beihilfebeantragt.DefaultCellStyle = DataGridViewCellStyle250
        Me.Beihilfebeantragt.HeaderText = ""
        Me.Beihilfebeantragt.Name = "Beihilfebeantragt"
        Me.Beihilfebeantragt.ReadOnly = True
        Me.Beihilfebeantragt.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Beihilfebeantragt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Beihilfebeantragt.Width = 19
        '
        'beihilfebeantragtam
        '
        Me.beihilfebeantragtam.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle251.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle251.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle251.Format = "d"
        DataGridViewCellStyle251.NullValue = Nothing
        Me.beihilfebeantragtam.DefaultCellStyle = DataGridViewCellStyle251
        Me.beihilfebeantragtam.HeaderText = "beantragt"
        Me.beihilfebeantragtam.Name = "beihilfebeantragtam"
        Me.beihilfebeantragtam.ReadOnly = True
        Me.beihilfebeantragtam.Width = 63
        '
        'xID_Beihilfe
        '
        Me.xID_Beihilfe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle252.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle252.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xID_Beihilfe.DefaultCellStyle = DataGridViewCellStyle252
        Me.xID_Beihilfe.HeaderText = "ID Beihilfe"
        Me.xID_Beihilfe.Name = "xID_Beihilfe"
        Me.xID_Beihilfe.ReadOnly = True
        Me.xID_Beihilfe.Width = 60
        '
        'xbeihilfeerstattet
        '
        Me.xbeihilfeerstattet.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle253.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle253.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle253.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle253.Format = "C2"
        DataGridViewCellStyle253.NullValue = Nothing
        Me.xbeihilfeerstattet.DefaultCellStyle = DataGridViewCellStyle253
        Me.xbeihilfeerstattet.HeaderText = "erstattet"
        Me.xbeihilfeerstattet.Name = "xbeihilfeerstattet"
        Me.xbeihilfeerstattet.ReadOnly = True
        Me.xbeihilfeerstattet.Width = 67
        '
        'xprozentbeihilfe
        '
        Me.xprozentbeihilfe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle254.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle254.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle254.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle254.NullValue = Nothing
        Me.xprozentbeihilfe.DefaultCellStyle = DataGridViewCellStyle254
        Me.xprozentbeihilfe.HeaderText = "%"
        Me.xprozentbeihilfe.Name = "xprozentbeihilfe"
        Me.xprozentbeihilfe.ReadOnly = True
        Me.xprozentbeihilfe.Width = 25
        '
        'xBeihilfeSelbstbehalt
        '
        Me.xBeihilfeSelbstbehalt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle255.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle255.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle255.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle255.Format = "N2"
        DataGridViewCellStyle255.NullValue = Nothing
        Me.xBeihilfeSelbstbehalt.DefaultCellStyle = DataGridViewCellStyle255
        Me.xBeihilfeSelbstbehalt.HeaderText = "Beihilfe Selbst- behalt"
        Me.xBeihilfeSelbstbehalt.Name = "xBeihilfeSelbstbehalt"
        Me.xBeihilfeSelbstbehalt.ReadOnly = True
        Me.xBeihilfeSelbstbehalt.Width = 70
        '
        'vonandererSeite
        '
        Me.vonandererSeite.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle256.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle256.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle256.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle256.Format = "C2"
        DataGridViewCellStyle256.NullValue = Nothing
        Me.vonandererSeite.DefaultCellStyle = DataGridViewCellStyle256
        Me.vonandererSeite.HeaderText = "von anderer Seite"
        Me.vonandererSeite.Name = "vonandererSeite"
        Me.vonandererSeite.ReadOnly = True
        '
        'xArtVers
        '
        Me.xArtVers.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle257.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle257.BackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle257.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xArtVers.DefaultCellStyle = DataGridViewCellStyle257
        Me.xArtVers.HeaderText = "Art Vers."
        Me.xArtVers.Name = "xArtVers"
        Me.xArtVers.ReadOnly = True
        Me.xArtVers.Width = 35
        '
        'versbeantragt
        '
        Me.versbeantragt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle258.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle258.BackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle258.NullValue = False
        Me.versbeantragt.DefaultCellStyle = DataGridViewCellStyle258
        Me.versbeantragt.HeaderText = ""
        Me.versbeantragt.Name = "versbeantragt"
        Me.versbeantragt.ReadOnly = True
        Me.versbeantragt.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.versbeantragt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.versbeantragt.Width = 19
        '
        'versbeantragtam
        '
        Me.versbeantragtam.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle259.BackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle259.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle259.Format = "d"
        DataGridViewCellStyle259.NullValue = Nothing
        Me.versbeantragtam.DefaultCellStyle = DataGridViewCellStyle259
        Me.versbeantragtam.HeaderText = "beantragt"
        Me.versbeantragtam.Name = "versbeantragtam"
        Me.versbeantragtam.ReadOnly = True
        Me.versbeantragtam.Width = 63
        '
        'xID_Vers
        '
        Me.xID_Vers.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle260.BackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle260.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xID_Vers.DefaultCellStyle = DataGridViewCellStyle260
        Me.xID_Vers.HeaderText = "ID Vers"
        Me.xID_Vers.Name = "xID_Vers"
        Me.xID_Vers.ReadOnly = True
        Me.xID_Vers.Width = 60
        '
        'xverserstattet
        '
        Me.xverserstattet.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle261.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle261.BackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle261.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle261.Format = "C2"
        DataGridViewCellStyle261.NullValue = Nothing
        Me.xverserstattet.DefaultCellStyle = DataGridViewCellStyle261
        Me.xverserstattet.HeaderText = "erstattet"
        Me.xverserstattet.Name = "xverserstattet"
        Me.xverserstattet.ReadOnly = True
        Me.xverserstattet.Width = 67
        '
        'xprozentvers
        '
        Me.xprozentvers.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle262.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle262.BackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle262.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xprozentvers.DefaultCellStyle = DataGridViewCellStyle262
        Me.xprozentvers.HeaderText = "%"
        Me.xprozentvers.Name = "xprozentvers"
        Me.xprozentvers.ReadOnly = True
        Me.xprozentvers.Width = 25
        '
        'xplusminus
        '
        Me.xplusminus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle263.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle263.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle263.Format = "C2"
        DataGridViewCellStyle263.NullValue = Nothing
        Me.xplusminus.DefaultCellStyle = DataGridViewCellStyle263
        Me.xplusminus.HeaderText = "+/-"
        Me.xplusminus.Name = "xplusminus"
        Me.xplusminus.ReadOnly = True
        Me.xplusminus.Width = 70
        '
        'xMarker
        '
        Me.xMarker.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xMarker.HeaderText = "mar- kiert"
        Me.xMarker.Name = "xMarker"
        Me.xMarker.ReadOnly = True
        Me.xMarker.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xMarker.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.xMarker.Width = 38
        '
        'xinKosten
        '
        Me.xinKosten.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.xinKosten.HeaderText = "in Verw."
        Me.xinKosten.Name = "xinKosten"
        Me.xinKosten.ReadOnly = True
        Me.xinKosten.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xinKosten.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.xinKosten.Width = 45
        '
        'xScan
        '
        Me.xScan.HeaderText = "Scan"
        Me.xScan.Name = "xScan"
        Me.xScan.ReadOnly = True
        Me.xScan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.xScan.Width = 65
        '
        'xBemerkung
        '
        Me.xBemerkung.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle264.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xBemerkung.DefaultCellStyle = DataGridViewCellStyle264
        Me.xBemerkung.HeaderText = "Bemerkung"
        Me.xBemerkung.Name = "xBemerkung"
        Me.xBemerkung.ReadOnly = True
        Me.xBemerkung.Width = 106
        '
        'xJahr
        '
        Me.xJahr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle265.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xJahr.DefaultCellStyle = DataGridViewCellStyle265
        Me.xJahr.HeaderText = "im Jahr"
        Me.xJahr.Name = "xJahr"
        Me.xJahr.ReadOnly = True
        Me.xJahr.Width = 35
        '
        'xPatNr
        '
        Me.xPatNr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle266.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle266.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xPatNr.DefaultCellStyle = DataGridViewCellStyle266
        Me.xPatNr.HeaderText = "Patienten- nummer"
        Me.xPatNr.Name = "xPatNr"
        Me.xPatNr.ReadOnly = True
        Me.xPatNr.Width = 125
        '
        'lbl_Anzahl_Rechnungen
        '
        Me.lbl_Anzahl_Rechnungen.Location = New System.Drawing.Point(651, 4)
        Me.lbl_Anzahl_Rechnungen.Name = "lbl_Anzahl_Rechnungen"
        Me.lbl_Anzahl_Rechnungen.Size = New System.Drawing.Size(150, 18)
        Me.lbl_Anzahl_Rechnungen.TabIndex = 49
        Me.lbl_Anzahl_Rechnungen.Text = "Rechnungen "
        Me.lbl_Anzahl_Rechnungen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Rechnungsdaten
        '
        Me.lbl_Rechnungsdaten.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Rechnungsdaten.Location = New System.Drawing.Point(4, 66)
        Me.lbl_Rechnungsdaten.Name = "lbl_Rechnungsdaten"
        Me.lbl_Rechnungsdaten.Size = New System.Drawing.Size(182, 18)
        Me.lbl_Rechnungsdaten.TabIndex = 47
        Me.lbl_Rechnungsdaten.Text = "Rechnungsdaten"
        Me.lbl_Rechnungsdaten.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Summe_Rechnungen
        '
        Me.lbl_Summe_Rechnungen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Summe_Rechnungen.Location = New System.Drawing.Point(285, 64)
        Me.lbl_Summe_Rechnungen.Name = "lbl_Summe_Rechnungen"
        Me.lbl_Summe_Rechnungen.Size = New System.Drawing.Size(81, 18)
        Me.lbl_Summe_Rechnungen.TabIndex = 48
        Me.lbl_Summe_Rechnungen.Text = "0.000,00"
        Me.lbl_Summe_Rechnungen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Info_Beihilfe
        '
        Me.lbl_Info_Beihilfe.BackColor = System.Drawing.Color.LightBlue
        Me.lbl_Info_Beihilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Info_Beihilfe.Location = New System.Drawing.Point(462, 63)
        Me.lbl_Info_Beihilfe.Name = "lbl_Info_Beihilfe"
        Me.lbl_Info_Beihilfe.Size = New System.Drawing.Size(115, 18)
        Me.lbl_Info_Beihilfe.TabIndex = 50
        Me.lbl_Info_Beihilfe.Text = "Beihilfe"
        Me.lbl_Info_Beihilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Beihilfe_erstattet
        '
        Me.lbl_Beihilfe_erstattet.BackColor = System.Drawing.Color.LightBlue
        Me.lbl_Beihilfe_erstattet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Beihilfe_erstattet.Location = New System.Drawing.Point(599, 63)
        Me.lbl_Beihilfe_erstattet.Name = "lbl_Beihilfe_erstattet"
        Me.lbl_Beihilfe_erstattet.Size = New System.Drawing.Size(68, 18)
        Me.lbl_Beihilfe_erstattet.TabIndex = 51
        Me.lbl_Beihilfe_erstattet.Text = "0.000,00"
        Me.lbl_Beihilfe_erstattet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Beihilfe_Prozent
        '
        Me.lbl_Beihilfe_Prozent.BackColor = System.Drawing.Color.LightBlue
        Me.lbl_Beihilfe_Prozent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Beihilfe_Prozent.Location = New System.Drawing.Point(675, 63)
        Me.lbl_Beihilfe_Prozent.Name = "lbl_Beihilfe_Prozent"
        Me.lbl_Beihilfe_Prozent.Size = New System.Drawing.Size(31, 18)
        Me.lbl_Beihilfe_Prozent.TabIndex = 52
        Me.lbl_Beihilfe_Prozent.Text = "100"
        Me.lbl_Beihilfe_Prozent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Vers_Prozent
        '
        Me.lbl_Vers_Prozent.BackColor = System.Drawing.Color.Khaki
        Me.lbl_Vers_Prozent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_Prozent.Location = New System.Drawing.Point(970, 63)
        Me.lbl_Vers_Prozent.Name = "lbl_Vers_Prozent"
        Me.lbl_Vers_Prozent.Size = New System.Drawing.Size(31, 18)
        Me.lbl_Vers_Prozent.TabIndex = 55
        Me.lbl_Vers_Prozent.Text = "100"
        Me.lbl_Vers_Prozent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Vers_erstattet
        '
        Me.lbl_Vers_erstattet.BackColor = System.Drawing.Color.Khaki
        Me.lbl_Vers_erstattet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_erstattet.Location = New System.Drawing.Point(908, 63)
        Me.lbl_Vers_erstattet.Name = "lbl_Vers_erstattet"
        Me.lbl_Vers_erstattet.Size = New System.Drawing.Size(63, 18)
        Me.lbl_Vers_erstattet.TabIndex = 54
        Me.lbl_Vers_erstattet.Text = "0.000,00"
        Me.lbl_Vers_erstattet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Info_Versicherung
        '
        Me.lbl_Info_Versicherung.BackColor = System.Drawing.Color.Khaki
        Me.lbl_Info_Versicherung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Info_Versicherung.Location = New System.Drawing.Point(794, 63)
        Me.lbl_Info_Versicherung.Name = "lbl_Info_Versicherung"
        Me.lbl_Info_Versicherung.Size = New System.Drawing.Size(114, 18)
        Me.lbl_Info_Versicherung.TabIndex = 53
        Me.lbl_Info_Versicherung.Text = "Versicherung"
        Me.lbl_Info_Versicherung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Summe_Differenz
        '
        Me.lbl_Summe_Differenz.BackColor = System.Drawing.Color.LightSalmon
        Me.lbl_Summe_Differenz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Summe_Differenz.Location = New System.Drawing.Point(1024, 63)
        Me.lbl_Summe_Differenz.Name = "lbl_Summe_Differenz"
        Me.lbl_Summe_Differenz.Size = New System.Drawing.Size(67, 18)
        Me.lbl_Summe_Differenz.TabIndex = 56
        Me.lbl_Summe_Differenz.Text = "0.000,00"
        Me.lbl_Summe_Differenz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp_Einreichungen
        '
        Me.grp_Einreichungen.BackColor = System.Drawing.Color.Bisque
        Me.grp_Einreichungen.Controls.Add(Me.grp_Umschläge_drucken)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Versicherungen)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_VRK)
        Me.grp_Einreichungen.Controls.Add(Me.lbl_Summen_nur_drucken)
        Me.grp_Einreichungen.Controls.Add(Me.lbl_Summen_nicht_ausfüllen)
        Me.grp_Einreichungen.Controls.Add(Me.Grp_Beihilfe_Consal)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_Erlangen)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_BAV)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_Sachsen)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_München)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_Bayerische_BK)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_BadenWürttemberg)
        Me.grp_Einreichungen.Controls.Add(Me.btn_drucken_Umschläge)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_KV_Westfalen)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_NKVK)
        Me.grp_Einreichungen.Controls.Add(Me.dtp_Formular)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_NVK)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_NRW)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_BAA)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_RVK)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Auswahl_Antragsteller_Versicherung)
        Me.grp_Einreichungen.Controls.Add(Me.Label76)
        Me.grp_Einreichungen.Controls.Add(Me.lbl_Summe_erwartet)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Porto)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_Bremen_Performa)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_MäKr)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_SL)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_BP)
        Me.grp_Einreichungen.Controls.Add(Me.grp_beihilfe_DRV_Bund)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_TH)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_KVK)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_Brandenburg)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_PbeaK)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_BadenWü)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_Zoll)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_SH)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_Bw)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_Hessen)
        Me.grp_Einreichungen.Controls.Add(Me.btn_Hilfe_Einreichungen)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_NS)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_Berlin)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_RP_PPA)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_RP)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_Bayern)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_RBK)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_SH_VAK)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_BNA)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_SA)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_MV)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_BADV)
        Me.grp_Einreichungen.Controls.Add(Me.grp_Beihilfe_Hamburg)
        Me.grp_Einreichungen.Controls.Add(Me.Label22)
        Me.grp_Einreichungen.Controls.Add(Me.lbl_Summe)
        Me.grp_Einreichungen.Controls.Add(Me.Label16)
        Me.grp_Einreichungen.Controls.Add(Me.btn_Druck_Vorschau)
        Me.grp_Einreichungen.Controls.Add(Me.rdb_drei_Seiten)
        Me.grp_Einreichungen.Controls.Add(Me.rdb_zwei_Seiten)
        Me.grp_Einreichungen.Controls.Add(Me.rdb_eineSeite)
        Me.grp_Einreichungen.Controls.Add(Me.btn_Einreichung_Beihilfe)
        Me.grp_Einreichungen.Controls.Add(Me.btn_Einreichung_Versicherung)
        Me.grp_Einreichungen.Controls.Add(Me.DaGr_Einreichungen)
        Me.grp_Einreichungen.Controls.Add(Me.btn_Druck_Einreichung)
        Me.grp_Einreichungen.Controls.Add(Me.btn_Einreichungen_Schließen)
        Me.grp_Einreichungen.Controls.Add(Me.btn_perApp_eingereicht)
        Me.grp_Einreichungen.Controls.Add(Me.Label75)
        Me.grp_Einreichungen.Controls.Add(Me.grp_beihilfe_DRV_Nord)
        Me.grp_Einreichungen.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Einreichungen.Location = New System.Drawing.Point(12, 162)
        Me.grp_Einreichungen.Name = "grp_Einreichungen"
        Me.grp_Einreichungen.Size = New System.Drawing.Size(288, 926)
        Me.grp_Einreichungen.TabIndex = 61
        Me.grp_Einreichungen.TabStop = False
        Me.grp_Einreichungen.Text = "Einreichungen"
        Me.grp_Einreichungen.Visible = False
        '
        'grp_Umschläge_drucken
        '
        Me.grp_Umschläge_drucken.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grp_Umschläge_drucken.Controls.Add(Me.lbl_Umschlagdruck_schließen)
        Me.grp_Umschläge_drucken.Controls.Add(Me.Label83)
        Me.grp_Umschläge_drucken.Controls.Add(Me.Label82)
        Me.grp_Umschläge_drucken.Controls.Add(Me.tb_Umschlag_PX)
        Me.grp_Umschläge_drucken.Controls.Add(Me.tb_Umschlag_PY)
        Me.grp_Umschläge_drucken.Controls.Add(Me.Label81)
        Me.grp_Umschläge_drucken.Controls.Add(Me.btn_drucken_C4)
        Me.grp_Umschläge_drucken.Location = New System.Drawing.Point(334, 97)
        Me.grp_Umschläge_drucken.Name = "grp_Umschläge_drucken"
        Me.grp_Umschläge_drucken.Size = New System.Drawing.Size(174, 26)
        Me.grp_Umschläge_drucken.TabIndex = 140
        Me.grp_Umschläge_drucken.TabStop = False
        Me.grp_Umschläge_drucken.Text = "  Adresse drucken"
        Me.grp_Umschläge_drucken.Visible = False
        '
        'lbl_Umschlagdruck_schließen
        '
        Me.lbl_Umschlagdruck_schließen.Image = My.Resources.Resources.X_24x24
        Me.lbl_Umschlagdruck_schließen.Location = New System.Drawing.Point(179, 14)
        Me.lbl_Umschlagdruck_schließen.Name = "lbl_Umschlagdruck_schließen"
        Me.lbl_Umschlagdruck_schließen.Size = New System.Drawing.Size(36, 25)
        Me.lbl_Umschlagdruck_schließen.TabIndex = 147
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(161, 46)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(67, 29)
        Me.Label83.TabIndex = 146
        Me.Label83.Text = "von oben" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ca.   mm"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(0, 44)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(79, 32)
        Me.Label82.TabIndex = 144
        Me.Label82.Text = "von links" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ca.   mm"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tb_Umschlag_PX
        '
        Me.tb_Umschlag_PX.Location = New System.Drawing.Point(25, 80)
        Me.tb_Umschlag_PX.Name = "tb_Umschlag_PX"
        Me.tb_Umschlag_PX.Size = New System.Drawing.Size(39, 26)
        Me.tb_Umschlag_PX.TabIndex = 143
        Me.tb_Umschlag_PX.Text = "30"
        '
        'tb_Umschlag_PY
        '
        Me.tb_Umschlag_PY.Location = New System.Drawing.Point(173, 80)
        Me.tb_Umschlag_PY.Name = "tb_Umschlag_PY"
        Me.tb_Umschlag_PY.Size = New System.Drawing.Size(39, 26)
        Me.tb_Umschlag_PY.TabIndex = 145
        Me.tb_Umschlag_PY.Text = "90"
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label81.Location = New System.Drawing.Point(25, 118)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(187, 99)
        Me.Label81.TabIndex = 142
        Me.Label81.Text = "Bitte die Werte anpassen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "je nach Um" &
    "schlag."
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_drucken_C4
        '
        Me.btn_drucken_C4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_drucken_C4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_drucken_C4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_drucken_C4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_drucken_C4.Image = CType(resources.GetObject("btn_drucken_C4.Image"), System.Drawing.Image)
        Me.btn_drucken_C4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_drucken_C4.Location = New System.Drawing.Point(79, 45)
        Me.btn_drucken_C4.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_drucken_C4.Name = "btn_drucken_C4"
        Me.btn_drucken_C4.Size = New System.Drawing.Size(74, 66)
        Me.btn_drucken_C4.TabIndex = 140
        Me.btn_drucken_C4.Text = "drucken"
        Me.btn_drucken_C4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_drucken_C4.UseVisualStyleBackColor = False
        '
        'grp_Versicherungen
        '
        Me.grp_Versicherungen.BackColor = System.Drawing.Color.LightSalmon
        Me.grp_Versicherungen.Controls.Add(Me.grp_Beihilfe_Bundesbank)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_Inter)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_Continentale)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_Generali)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_HUK)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_Allianz)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_Gothaer)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_OttoNova)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_KVB)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Druckkorrektur)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_Barmenia)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_Signal_Iduna)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_Central)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_DKV)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_BKK)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_Debeka)
        Me.grp_Versicherungen.Controls.Add(Me.Label38)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_PBeak)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formular_DR)
        Me.grp_Versicherungen.Controls.Add(Me.grp_Eintragungen_Formulare)
        Me.grp_Versicherungen.Controls.Add(Me.btn_Formular_Versicherung)
        Me.grp_Versicherungen.Controls.Add(Me.btn_einfache_Liste)
        Me.grp_Versicherungen.Location = New System.Drawing.Point(7, 92)
        Me.grp_Versicherungen.Name = "grp_Versicherungen"
        Me.grp_Versicherungen.Size = New System.Drawing.Size(111, 643)
        Me.grp_Versicherungen.TabIndex = 59
        Me.grp_Versicherungen.TabStop = False
        Me.grp_Versicherungen.Text = "PKV Einreichungen"
        Me.grp_Versicherungen.Visible = False
        '
        'grp_Beihilfe_Bundesbank
        '
        Me.grp_Beihilfe_Bundesbank.Controls.Add(Me.btn_Bundesbank_Antrag)
        Me.grp_Beihilfe_Bundesbank.Location = New System.Drawing.Point(25, 529)
        Me.grp_Beihilfe_Bundesbank.Name = "grp_Beihilfe_Bundesbank"
        Me.grp_Beihilfe_Bundesbank.Size = New System.Drawing.Size(167, 60)
        Me.grp_Beihilfe_Bundesbank.TabIndex = 155
        Me.grp_Beihilfe_Bundesbank.TabStop = False
        Me.grp_Beihilfe_Bundesbank.Text = "Bundesbank"
        '
        'btn_Bundesbank_Antrag
        '
        Me.btn_Bundesbank_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Bundesbank_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Bundesbank_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bundesbank_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bundesbank_Antrag.Image = CType(resources.GetObject("btn_Bundesbank_Antrag.Image"), System.Drawing.Image)
        Me.btn_Bundesbank_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bundesbank_Antrag.Location = New System.Drawing.Point(13, 26)
        Me.btn_Bundesbank_Antrag.Name = "btn_Bundesbank_Antrag"
        Me.btn_Bundesbank_Antrag.Size = New System.Drawing.Size(213, 57)
        Me.btn_Bundesbank_Antrag.TabIndex = 1
        Me.btn_Bundesbank_Antrag.Text = "Antrag Beihilfe .pdf Antrag ausfüllbar"
        Me.btn_Bundesbank_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bundesbank_Antrag.UseVisualStyleBackColor = False
        '
        'grp_Eintragungen_Formular_Inter
        '
        Me.grp_Eintragungen_Formular_Inter.Controls.Add(Me.btn_Inter_Antrag)
        Me.grp_Eintragungen_Formular_Inter.Controls.Add(Me.LinkLabel_PKV_Inter)
        Me.grp_Eintragungen_Formular_Inter.Location = New System.Drawing.Point(581, 199)
        Me.grp_Eintragungen_Formular_Inter.Name = "grp_Eintragungen_Formular_Inter"
        Me.grp_Eintragungen_Formular_Inter.Size = New System.Drawing.Size(216, 21)
        Me.grp_Eintragungen_Formular_Inter.TabIndex = 84
        Me.grp_Eintragungen_Formular_Inter.TabStop = False
        Me.grp_Eintragungen_Formular_Inter.Text = "Einreichungen für Inter KV"
        Me.grp_Eintragungen_Formular_Inter.Visible = False
        '
        'btn_Inter_Antrag
        '
        Me.btn_Inter_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Inter_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Inter_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Inter_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Inter_Antrag.Image = CType(resources.GetObject("btn_Inter_Antrag.Image"), System.Drawing.Image)
        Me.btn_Inter_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Inter_Antrag.Location = New System.Drawing.Point(18, 33)
        Me.btn_Inter_Antrag.Name = "btn_Inter_Antrag"
        Me.btn_Inter_Antrag.Size = New System.Drawing.Size(213, 57)
        Me.btn_Inter_Antrag.TabIndex = 131
        Me.btn_Inter_Antrag.Text = "Anschreiben drucken"
        Me.btn_Inter_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Inter_Antrag.UseVisualStyleBackColor = False
        '
        'LinkLabel_PKV_Inter
        '
        Me.LinkLabel_PKV_Inter.BackColor = System.Drawing.Color.PeachPuff
        Me.LinkLabel_PKV_Inter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel_PKV_Inter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_PKV_Inter.Image = My.Resources.Resources.Fernwartung48x481
        Me.LinkLabel_PKV_Inter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel_PKV_Inter.Location = New System.Drawing.Point(18, 109)
        Me.LinkLabel_PKV_Inter.Name = "LinkLabel_PKV_Inter"
        Me.LinkLabel_PKV_Inter.Size = New System.Drawing.Size(189, 37)
        Me.LinkLabel_PKV_Inter.TabIndex = 130
        Me.LinkLabel_PKV_Inter.TabStop = True
        Me.LinkLabel_PKV_Inter.Text = "Website Inter KV"
        Me.LinkLabel_PKV_Inter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp_Eintragungen_Formular_Continentale
        '
        Me.grp_Eintragungen_Formular_Continentale.Controls.Add(Me.btn_Continentale_Anschreiben)
        Me.grp_Eintragungen_Formular_Continentale.Location = New System.Drawing.Point(322, 497)
        Me.grp_Eintragungen_Formular_Continentale.Name = "grp_Eintragungen_Formular_Continentale"
        Me.grp_Eintragungen_Formular_Continentale.Size = New System.Drawing.Size(213, 42)
        Me.grp_Eintragungen_Formular_Continentale.TabIndex = 83
        Me.grp_Eintragungen_Formular_Continentale.TabStop = False
        Me.grp_Eintragungen_Formular_Continentale.Text = "Einreichungen für Continentale"
        Me.grp_Eintragungen_Formular_Continentale.Visible = False
        '
        'btn_Continentale_Anschreiben
        '
        Me.btn_Continentale_Anschreiben.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Continentale_Anschreiben.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Continentale_Anschreiben.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Continentale_Anschreiben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Continentale_Anschreiben.Image = My.Resources.Resources.Liste
        Me.btn_Continentale_Anschreiben.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Continentale_Anschreiben.Location = New System.Drawing.Point(12, 43)
        Me.btn_Continentale_Anschreiben.Name = "btn_Continentale_Anschreiben"
        Me.btn_Continentale_Anschreiben.Size = New System.Drawing.Size(213, 57)
        Me.btn_Continentale_Anschreiben.TabIndex = 131
        Me.btn_Continentale_Anschreiben.Text = "Adressblatt"
        Me.btn_Continentale_Anschreiben.UseVisualStyleBackColor = False
        '
        'grp_Eintragungen_Formular_Generali
        '
        Me.grp_Eintragungen_Formular_Generali.Controls.Add(Me.btn_Generali_Antrag)
        Me.grp_Eintragungen_Formular_Generali.Controls.Add(Me.LinkLabel_PKV_Generali)
        Me.grp_Eintragungen_Formular_Generali.Location = New System.Drawing.Point(605, 157)
        Me.grp_Eintragungen_Formular_Generali.Name = "grp_Eintragungen_Formular_Generali"
        Me.grp_Eintragungen_Formular_Generali.Size = New System.Drawing.Size(243, 29)
        Me.grp_Eintragungen_Formular_Generali.TabIndex = 82
        Me.grp_Eintragungen_Formular_Generali.TabStop = False
        Me.grp_Eintragungen_Formular_Generali.Text = "Einreichungen für Generali"
        Me.grp_Eintragungen_Formular_Generali.Visible = False
        '
        'btn_Generali_Antrag
        '
        Me.btn_Generali_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Generali_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Generali_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Generali_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Generali_Antrag.Image = My.Resources.Resources.Liste
        Me.btn_Generali_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Generali_Antrag.Location = New System.Drawing.Point(18, 33)
        Me.btn_Generali_Antrag.Name = "btn_Generali_Antrag"
        Me.btn_Generali_Antrag.Size = New System.Drawing.Size(213, 57)
        Me.btn_Generali_Antrag.TabIndex = 131
        Me.btn_Generali_Antrag.Text = "Adressblatt"
        Me.btn_Generali_Antrag.UseVisualStyleBackColor = False
        '
        'LinkLabel_PKV_Generali
        '
        Me.LinkLabel_PKV_Generali.BackColor = System.Drawing.Color.PeachPuff
        Me.LinkLabel_PKV_Generali.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel_PKV_Generali.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_PKV_Generali.Image = My.Resources.Resources.Fernwartung48x481
        Me.LinkLabel_PKV_Generali.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel_PKV_Generali.Location = New System.Drawing.Point(18, 109)
        Me.LinkLabel_PKV_Generali.Name = "LinkLabel_PKV_Generali"
        Me.LinkLabel_PKV_Generali.Size = New System.Drawing.Size(189, 37)
        Me.LinkLabel_PKV_Generali.TabIndex = 130
        Me.LinkLabel_PKV_Generali.TabStop = True
        Me.LinkLabel_PKV_Generali.Text = "Website Generali"
        Me.LinkLabel_PKV_Generali.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp_Eintragungen_Formular_HUK
        '
        Me.grp_Eintragungen_Formular_HUK.Controls.Add(Me.btn_HUK_Anschreiben_drucken)
        Me.grp_Eintragungen_Formular_HUK.Controls.Add(Me.LinkLabel_PKV_HUK)
        Me.grp_Eintragungen_Formular_HUK.Controls.Add(Me.Label106)
        Me.grp_Eintragungen_Formular_HUK.Location = New System.Drawing.Point(598, 103)
        Me.grp_Eintragungen_Formular_HUK.Name = "grp_Eintragungen_Formular_HUK"
        Me.grp_Eintragungen_Formular_HUK.Size = New System.Drawing.Size(247, 29)
        Me.grp_Eintragungen_Formular_HUK.TabIndex = 81
        Me.grp_Eintragungen_Formular_HUK.TabStop = False
        Me.grp_Eintragungen_Formular_HUK.Text = "Einreichungen für HUK"
        Me.grp_Eintragungen_Formular_HUK.Visible = False
        '
        'btn_HUK_Anschreiben_drucken
        '
        Me.btn_HUK_Anschreiben_drucken.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_HUK_Anschreiben_drucken.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_HUK_Anschreiben_drucken.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_HUK_Anschreiben_drucken.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_HUK_Anschreiben_drucken.Image = CType(resources.GetObject("btn_HUK_Anschreiben_drucken.Image"), System.Drawing.Image)
        Me.btn_HUK_Anschreiben_drucken.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_HUK_Anschreiben_drucken.Location = New System.Drawing.Point(21, 251)
        Me.btn_HUK_Anschreiben_drucken.Name = "btn_HUK_Anschreiben_drucken"
        Me.btn_HUK_Anschreiben_drucken.Size = New System.Drawing.Size(213, 57)
        Me.btn_HUK_Anschreiben_drucken.TabIndex = 134
        Me.btn_HUK_Anschreiben_drucken.Text = "Anschreiben drucken"
        Me.btn_HUK_Anschreiben_drucken.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_HUK_Anschreiben_drucken.UseVisualStyleBackColor = False
        '
        'LinkLabel_PKV_HUK
        '
        Me.LinkLabel_PKV_HUK.BackColor = System.Drawing.Color.PeachPuff
        Me.LinkLabel_PKV_HUK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel_PKV_HUK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_PKV_HUK.Image = My.Resources.Resources.Fernwartung48x481
        Me.LinkLabel_PKV_HUK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel_PKV_HUK.Location = New System.Drawing.Point(21, 341)
        Me.LinkLabel_PKV_HUK.Name = "LinkLabel_PKV_HUK"
        Me.LinkLabel_PKV_HUK.Size = New System.Drawing.Size(234, 37)
        Me.LinkLabel_PKV_HUK.TabIndex = 133
        Me.LinkLabel_PKV_HUK.TabStop = True
        Me.LinkLabel_PKV_HUK.Text = "Website HUK"
        Me.LinkLabel_PKV_HUK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label106
        '
        Me.Label106.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(17, 30)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(379, 225)
        Me.Label106.TabIndex = 0
        Me.Label106.Text = resources.GetString("Label106.Text")
        '
        'grp_Eintragungen_Formular_Allianz
        '
        Me.grp_Eintragungen_Formular_Allianz.Controls.Add(Me.Label102)
        Me.grp_Eintragungen_Formular_Allianz.Location = New System.Drawing.Point(850, 32)
        Me.grp_Eintragungen_Formular_Allianz.Name = "grp_Eintragungen_Formular_Allianz"
        Me.grp_Eintragungen_Formular_Allianz.Size = New System.Drawing.Size(272, 69)
        Me.grp_Eintragungen_Formular_Allianz.TabIndex = 80
        Me.grp_Eintragungen_Formular_Allianz.TabStop = False
        Me.grp_Eintragungen_Formular_Allianz.Text = "Einreichungen für Allianz"
        Me.grp_Eintragungen_Formular_Allianz.Visible = False
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(17, 30)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(315, 312)
        Me.Label102.TabIndex = 0
        Me.Label102.Text = resources.GetString("Label102.Text")
        '
        'grp_Eintragungen_Formular_Gothaer
        '
        Me.grp_Eintragungen_Formular_Gothaer.Controls.Add(Me.btn_Gothaer_Antrag)
        Me.grp_Eintragungen_Formular_Gothaer.Controls.Add(Me.LinkLabel_PKV_Gothaer)
        Me.grp_Eintragungen_Formular_Gothaer.Location = New System.Drawing.Point(325, 264)
        Me.grp_Eintragungen_Formular_Gothaer.Name = "grp_Eintragungen_Formular_Gothaer"
        Me.grp_Eintragungen_Formular_Gothaer.Size = New System.Drawing.Size(224, 209)
        Me.grp_Eintragungen_Formular_Gothaer.TabIndex = 79
        Me.grp_Eintragungen_Formular_Gothaer.TabStop = False
        Me.grp_Eintragungen_Formular_Gothaer.Text = "Einreichungen für Gothaer"
        Me.grp_Eintragungen_Formular_Gothaer.Visible = False
        '
        'btn_Gothaer_Antrag
        '
        Me.btn_Gothaer_Antrag.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Gothaer_Antrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Gothaer_Antrag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Gothaer_Antrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Gothaer_Antrag.Image = CType(resources.GetObject("btn_Gothaer_Antrag.Image"), System.Drawing.Image)
        Me.btn_Gothaer_Antrag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Gothaer_Antrag.Location = New System.Drawing.Point(18, 33)
        Me.btn_Gothaer_Antrag.Name = "btn_Gothaer_Antrag"
        Me.btn_Gothaer_Antrag.Size = New System.Drawing.Size(213, 57)
        Me.btn_Gothaer_Antrag.TabIndex = 131
        Me.btn_Gothaer_Antrag.Text = "Erstattungsantrag"
        Me.btn_Gothaer_Antrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Gothaer_Antrag.UseVisualStyleBackColor = False
        '
        'LinkLabel_PKV_Gothaer
        '
        Me.LinkLabel_PKV_Gothaer.BackColor = System.Drawing.Color.PeachPuff
        Me.LinkLabel_PKV_Gothaer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel_PKV_Gothaer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_PKV_Gothaer.Image = My.Resources.Resources.Fernwartung48x481
        Me.LinkLabel_PKV_Gothaer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel_PKV_Gothaer.Location = New System.Drawing.Point(18, 109)
        Me.LinkLabel_PKV_Gothaer.Name = "LinkLabel_PKV_Gothaer"
        Me.LinkLabel_PKV_Gothaer.Size = New System.Drawing.Size(189, 37)
        Me.LinkLabel_PKV_Gothaer.TabIndex = 130
        Me.LinkLabel_PKV_Gothaer.TabStop = True
        Me.LinkLabel_PKV_Gothaer.Text = "Website Gothaer"
        Me.LinkLabel_PKV_Gothaer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp_Eintragungen_Formular_OttoNova
        '
        Me.grp_Eintragungen_Formular_OttoNova.Controls.Add(Me.LinkLabel_PKV_OttoNova)
        Me.grp_Eintragungen_Formular_OttoNova.Location = New System.Drawing.Point(16, 247)
        Me.grp_Eintragungen_Formular_OttoNova.Name = "grp_Eintragungen_Formular_OttoNova"
        Me.grp_Eintragungen_Formular_OttoNova.Size = New System.Drawing.Size(240, 53)
        Me.grp_Eintragungen_Formular_OttoNova.TabIndex = 78
        Me.grp_Eintragungen_Formular_OttoNova.TabStop = False
        Me.grp_Eintragungen_Formular_OttoNova.Text = "Einreichungen für OttoNova"
        Me.grp_Eintragungen_Formular_OttoNova.Visible = False
        '
        'LinkLabel_PKV_OttoNova
        '
        Me.LinkLabel_PKV_OttoNova.BackColor = System.Drawing.Color.PeachPuff
        Me.LinkLabel_PKV_OttoNova.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel_PKV_OttoNova.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_PKV_OttoNova.Image = My.Resources.Resources.Fernwartung48x481
        Me.LinkLabel_PKV_OttoNova.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel_PKV_OttoNova.Location = New System.Drawing.Point(14, 33)
        Me.LinkLabel_PKV_OttoNova.Name = "LinkLabel_PKV_OttoNova"
        Me.LinkLabel_PKV_OttoNova.Size = New System.Drawing.Size(307, 37)
        Me.LinkLabel_PKV_OttoNova.TabIndex = 130
        Me.LinkLabel_PKV_OttoNova.TabStop = True
        Me.LinkLabel_PKV_OttoNova.Text = "Login-Aufruf für OttoNova Mitglieder"
        Me.LinkLabel_PKV_OttoNova.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp_Eintragungen_Formular_KVB
        '
        Me.grp_Eintragungen_Formular_KVB.Controls.Add(Me.LinkLabel_PKV_KVB)
        Me.grp_Eintragungen_Formular_KVB.Controls.Add(Me.Label103)
        Me.grp_Eintragungen_Formular_KVB.Location = New System.Drawing.Point(13, 178)
        Me.grp_Eintragungen_Formular_KVB.Name = "grp_Eintragungen_Formular_KVB"
        Me.grp_Eintragungen_Formular_KVB.Size = New System.Drawing.Size(200, 56)
        Me.grp_Eintragungen_Formular_KVB.TabIndex = 77
        Me.grp_Eintragungen_Formular_KVB.TabStop = False
        Me.grp_Eintragungen_Formular_KVB.Text = "Einreichungen für KVB"
        Me.grp_Eintragungen_Formular_KVB.Visible = False
        '
        'LinkLabel_PKV_KVB
        '
        Me.LinkLabel_PKV_KVB.BackColor = System.Drawing.Color.PeachPuff
        Me.LinkLabel_PKV_KVB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel_PKV_KVB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_PKV_KVB.Image = My.Resources.Resources.Fernwartung48x481
        Me.LinkLabel_PKV_KVB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel_PKV_KVB.Location = New System.Drawing.Point(14, 33)
        Me.LinkLabel_PKV_KVB.Name = "LinkLabel_PKV_KVB"
        Me.LinkLabel_PKV_KVB.Size = New System.Drawing.Size(273, 37)
        Me.LinkLabel_PKV_KVB.TabIndex = 130
        Me.LinkLabel_PKV_KVB.TabStop = True
        Me.LinkLabel_PKV_KVB.Text = "Login-Aufruf für KVB Mitglieder"
        Me.LinkLabel_PKV_KVB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(22, 101)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(293, 64)
        Me.Label103.TabIndex = 129
        Me.Label103.Text = "Hinweis:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bitte die Seite 2 mit den Pkt. 6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Aufwendungen in den Drucker legen," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "damit das Programm diese aufdrucken kann." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'grp_Druckkorrektur
        '
        Me.grp_Druckkorrektur.Controls.Add(Me.Label97)
        Me.grp_Druckkorrektur.Controls.Add(Me.NumericUpDown_PY)
        Me.grp_Druckkorrektur.Controls.Add(Me.NumericUpDown_PX)
        Me.grp_Druckkorrektur.Controls.Add(Me.Label95)
        Me.grp_Druckkorrektur.Location = New System.Drawing.Point(412, 25)
        Me.grp_Druckkorrektur.Name = "grp_Druckkorrektur"
        Me.grp_Druckkorrektur.Size = New System.Drawing.Size(150, 33)
        Me.grp_Druckkorrektur.TabIndex = 76
        Me.grp_Druckkorrektur.TabStop = False
        Me.grp_Druckkorrektur.Text = "Druckkorrektur"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(44, 165)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(128, 19)
        Me.Label97.TabIndex = 3
        Me.Label97.Text = "PX                   PY"
        '
        'NumericUpDown_PY
        '
        Me.NumericUpDown_PY.Location = New System.Drawing.Point(134, 189)
        Me.NumericUpDown_PY.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown_PY.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.NumericUpDown_PY.Name = "NumericUpDown_PY"
        Me.NumericUpDown_PY.Size = New System.Drawing.Size(52, 26)
        Me.NumericUpDown_PY.TabIndex = 2
        '
        'NumericUpDown_PX
        '
        Me.NumericUpDown_PX.Location = New System.Drawing.Point(38, 190)
        Me.NumericUpDown_PX.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown_PX.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.NumericUpDown_PX.Name = "NumericUpDown_PX"
        Me.NumericUpDown_PX.Size = New System.Drawing.Size(52, 26)
        Me.NumericUpDown_PX.TabIndex = 1
        '
        'Label95
        '
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(14, 22)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(190, 135)
        Me.Label95.TabIndex = 0
        Me.Label95.Text = "Bei dieser PKV" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "wird auf dem personal" &
    "isierten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Leistungscheck gedruck" &
    "t." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mit den Einstellungen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "kön" &
    "nen Sie das Druckbild verschieben."
        '
        'grp_Eintragungen_Formular_Barmenia
        '
        Me.grp_Eintragungen_Formular_Barmenia.Controls.Add(Me.Label65)
        Me.grp_Eintragungen_Formular_Barmenia.Controls.Add(Me.Label64)
        Me.grp_Eintragungen_Formular_Barmenia.Controls.Add(Me.tb_Einreichung_Barmenia_Mitteilung)
        Me.grp_Eintragungen_Formular_Barmenia.Location = New System.Drawing.Point(13, 131)
        Me.grp_Eintragungen_Formular_Barmenia.Name = "grp_Eintragungen_Formular_Barmenia"
    End Sub
End Class
