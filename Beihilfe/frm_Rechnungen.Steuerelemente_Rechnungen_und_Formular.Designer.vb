Partial Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Me.grp_Rechnungen.Controls.Add(Me.Label79)
        Me.grp_Rechnungen.Controls.Add(Me.chk_markieren)
        Me.grp_Rechnungen.Controls.Add(Me.tb_Re_Bemerkung)
        Me.grp_Rechnungen.Controls.Add(Me.Label71)
        Me.grp_Rechnungen.Controls.Add(Me.btn_Rechnungsauswahl_anzeigen)
        Me.grp_Rechnungen.Controls.Add(Me.btn_Neueingabe_abbrechen)
        Me.grp_Rechnungen.Controls.Add(Me.btn_neueRechnung)
        Me.grp_Rechnungen.Controls.Add(Me.lbl_Versicherung_kein_Index)
        Me.grp_Rechnungen.Controls.Add(Me.lbl_Hilfe_Terminüberwachung)
        Me.grp_Rechnungen.Controls.Add(Me.lbl_Beihilfefähig)
        Me.grp_Rechnungen.Controls.Add(Me.btn_Outlook)
        Me.grp_Rechnungen.Controls.Add(Me.chk_im_Archiv)
        Me.grp_Rechnungen.Controls.Add(Me.btn_zur_Verwaltung)
        Me.grp_Rechnungen.Controls.Add(Me.chk_fällig_am)
        Me.grp_Rechnungen.Controls.Add(Me.chk_bezahlt)
        Me.grp_Rechnungen.Controls.Add(Me.chk_Berlin_Pflege_Rechnungen)
        Me.grp_Rechnungen.Controls.Add(Me.lbl_Dokument_löschen)
        Me.grp_Rechnungen.Controls.Add(Me.Label34)
        Me.grp_Rechnungen.Controls.Add(Me.btn_Scanverknüpfung)
        Me.grp_Rechnungen.Controls.Add(Me.lbl_Scanverknüpfung)
        Me.grp_Rechnungen.Controls.Add(Me.lbl_fällig28)
        Me.grp_Rechnungen.Controls.Add(Me.lbl_fällig14)
        Me.grp_Rechnungen.Controls.Add(Me.lbl_fällig8)
        Me.grp_Rechnungen.Controls.Add(Me.Label28)
        Me.grp_Rechnungen.Controls.Add(Me.dtp_fällig_am)
        Me.grp_Rechnungen.Controls.Add(Me.grp_Leistungsart_Versicherung)
        Me.grp_Rechnungen.Controls.Add(Me.btn_Hilfe_Einzelrechnung)
        Me.grp_Rechnungen.Controls.Add(Me.grp_Versicherung)
        Me.grp_Rechnungen.Controls.Add(Me.grp_Beihilfe)
        Me.grp_Rechnungen.Controls.Add(Me.chk_Vers_nicht_erstattungsfähig)
        Me.grp_Rechnungen.Controls.Add(Me.chk_Beihilfe_nicht_erstattungsfähig)
        Me.grp_Rechnungen.Controls.Add(Me.dtp_bezahlt_am)
        Me.grp_Rechnungen.Controls.Add(Me.dtp_Rechnungsdatum)
        Me.grp_Rechnungen.Controls.Add(Me.lbl_Leistungsart_Beihilfe)
        Me.grp_Rechnungen.Controls.Add(Me.lst_Leistungsart_Beihilfe)
        Me.grp_Rechnungen.Controls.Add(Me.Label11)
        Me.grp_Rechnungen.Controls.Add(Me.btn_DatensatzLöschen)
        Me.grp_Rechnungen.Controls.Add(Me.tb_Re_Nummer)
        Me.grp_Rechnungen.Controls.Add(Me.Label6)
        Me.grp_Rechnungen.Controls.Add(Me.cbo_Patient)
        Me.grp_Rechnungen.Controls.Add(Me.Label8)
        Me.grp_Rechnungen.Controls.Add(Me.Label9)
        Me.grp_Rechnungen.Controls.Add(Me.cbo_von)
        Me.grp_Rechnungen.Controls.Add(Me.btn_Rechnung_speichern)
        Me.grp_Rechnungen.Controls.Add(Me.btn_Rechnungen_schließen)
        Me.grp_Rechnungen.Controls.Add(Me.Label10)
        Me.grp_Rechnungen.Controls.Add(Me.ShapeContainer2)
        Me.grp_Rechnungen.Controls.Add(Me.tb_ReSumme)
        Me.grp_Rechnungen.Controls.Add(Me.Label5)
        Me.grp_Rechnungen.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Rechnungen.Location = New System.Drawing.Point(338, 173)
        Me.grp_Rechnungen.Name = "grp_Rechnungen"
        Me.grp_Rechnungen.Size = New System.Drawing.Size(1091, 623)
        Me.grp_Rechnungen.TabIndex = 57
        Me.grp_Rechnungen.TabStop = False
        Me.grp_Rechnungen.Text = "Rechnungen"
        Me.grp_Rechnungen.Visible = False
        '
        'lbl_ReGeber_anzeigen
        '
        Me.lbl_ReGeber_anzeigen.AutoSize = True
        Me.lbl_ReGeber_anzeigen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ReGeber_anzeigen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ReGeber_anzeigen.Location = New System.Drawing.Point(425, 109)
        Me.lbl_ReGeber_anzeigen.Name = "lbl_ReGeber_anzeigen"
        Me.lbl_ReGeber_anzeigen.Size = New System.Drawing.Size(69, 18)
        Me.lbl_ReGeber_anzeigen.TabIndex = 161
        Me.lbl_ReGeber_anzeigen.Text = "anzeigen"
        '
        'btn_Google
        '
        Me.btn_Google.BackColor = System.Drawing.Color.LightSalmon
        Me.btn_Google.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Google.Location = New System.Drawing.Point(155, 114)
        Me.btn_Google.Name = "btn_Google"
        Me.btn_Google.Size = New System.Drawing.Size(131, 22)
        Me.btn_Google.TabIndex = 160
        Me.btn_Google.Text = "in Google eintragen"
        Me.btn_Google.UseVisualStyleBackColor = False
        Me.btn_Google.Visible = False
        '
        'lbl_Beihilfebereich
        '
        Me.lbl_Beihilfebereich.AutoSize = True
        Me.lbl_Beihilfebereich.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Beihilfebereich.Location = New System.Drawing.Point(700, 58)
        Me.lbl_Beihilfebereich.Name = "lbl_Beihilfebereich"
        Me.lbl_Beihilfebereich.Size = New System.Drawing.Size(105, 16)
        Me.lbl_Beihilfebereich.TabIndex = 159
        Me.lbl_Beihilfebereich.Text = "Beihilfebereich"
        Me.lbl_Beihilfebereich.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tb_Selbstbehalt
        '
        Me.tb_Selbstbehalt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Selbstbehalt.Location = New System.Drawing.Point(1048, 42)
        Me.tb_Selbstbehalt.Name = "tb_Selbstbehalt"
        Me.tb_Selbstbehalt.Size = New System.Drawing.Size(80, 22)
        Me.tb_Selbstbehalt.TabIndex = 157
        Me.tb_Selbstbehalt.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(1041, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 32)
        Me.Label2.TabIndex = 158
        Me.Label2.Text = "Selbstbehalt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beihilfe:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Neueingabe_abbrechen
        '
        Me.btn_Neueingabe_abbrechen.BackColor = System.Drawing.Color.SeaShell
        Me.btn_Neueingabe_abbrechen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Neueingabe_abbrechen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Neueingabe_abbrechen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Neueingabe_abbrechen.Image = My.Resources.Resources.löschen48
        Me.btn_Neueingabe_abbrechen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Neueingabe_abbrechen.Location = New System.Drawing.Point(174, 51)
        Me.btn_Neueingabe_abbrechen.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_Neueingabe_abbrechen.Name = "btn_Neueingabe_abbrechen"
        Me.btn_Neueingabe_abbrechen.Size = New System.Drawing.Size(48, 29)
        Me.btn_Neueingabe_abbrechen.TabIndex = 141
        Me.btn_Neueingabe_abbrechen.TabStop = False
        Me.btn_Neueingabe_abbrechen.Text = "Neueingabe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "abbrechen"
        Me.btn_Neueingabe_abbrechen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Neueingabe_abbrechen.UseVisualStyleBackColor = False
        Me.btn_Neueingabe_abbrechen.Visible = False
        '
        'btn_neueRechnung
        '
        Me.btn_neueRechnung.BackColor = System.Drawing.Color.SeaShell
        Me.btn_neueRechnung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_neueRechnung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_neueRechnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_neueRechnung.Image = My.Resources.Resources.neuerDS
        Me.btn_neueRechnung.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_neueRechnung.Location = New System.Drawing.Point(242, 15)
        Me.btn_neueRechnung.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_neueRechnung.Name = "btn_neueRechnung"
        Me.btn_neueRechnung.Size = New System.Drawing.Size(50, 40)
        Me.btn_neueRechnung.TabIndex = 140
        Me.btn_neueRechnung.TabStop = False
        Me.btn_neueRechnung.Text = "neue Rechnung"
        Me.btn_neueRechnung.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_neueRechnung.UseVisualStyleBackColor = False
        Me.btn_neueRechnung.Visible = False
        '
        'lbl_Hilfe_Terminüberwachung
        '
        Me.lbl_Hilfe_Terminüberwachung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Hilfe_Terminüberwachung.Image = My.Resources.Resources.HLP
        Me.lbl_Hilfe_Terminüberwachung.Location = New System.Drawing.Point(255, 182)
        Me.lbl_Hilfe_Terminüberwachung.Name = "lbl_Hilfe_Terminüberwachung"
        Me.lbl_Hilfe_Terminüberwachung.Size = New System.Drawing.Size(32, 25)
        Me.lbl_Hilfe_Terminüberwachung.TabIndex = 138
        '
        'btn_Hilfe_Einzelrechnung
        '
        Me.btn_Hilfe_Einzelrechnung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Hilfe_Einzelrechnung.Cursor = System.Windows.Forms.Cursors.Help
        Me.btn_Hilfe_Einzelrechnung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hilfe_Einzelrechnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Hilfe_Einzelrechnung.Image = My.Resources.Resources.Fragezeichen48
        Me.btn_Hilfe_Einzelrechnung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Hilfe_Einzelrechnung.Location = New System.Drawing.Point(804, 12)
        Me.btn_Hilfe_Einzelrechnung.Name = "btn_Hilfe_Einzelrechnung"
        Me.btn_Hilfe_Einzelrechnung.Size = New System.Drawing.Size(82, 40)
        Me.btn_Hilfe_Einzelrechnung.TabIndex = 111
        Me.btn_Hilfe_Einzelrechnung.Text = "Hilfe"
        Me.btn_Hilfe_Einzelrechnung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Hilfe_Einzelrechnung.UseVisualStyleBackColor = False
        '
        'btn_DatensatzLöschen
        '
        Me.btn_DatensatzLöschen.BackColor = System.Drawing.Color.SeaShell
        Me.btn_DatensatzLöschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_DatensatzLöschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_DatensatzLöschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_DatensatzLöschen.Image = My.Resources.Resources.löschen48
        Me.btn_DatensatzLöschen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_DatensatzLöschen.Location = New System.Drawing.Point(67, 22)
        Me.btn_DatensatzLöschen.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_DatensatzLöschen.Name = "btn_DatensatzLöschen"
        Me.btn_DatensatzLöschen.Size = New System.Drawing.Size(73, 53)
        Me.btn_DatensatzLöschen.TabIndex = 55
        Me.btn_DatensatzLöschen.TabStop = False
        Me.btn_DatensatzLöschen.Text = "löschen"
        Me.btn_DatensatzLöschen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_DatensatzLöschen.UseVisualStyleBackColor = False
        '
        'btn_Rechnung_speichern
        '
        Me.btn_Rechnung_speichern.BackColor = System.Drawing.Color.SeaShell
        Me.btn_Rechnung_speichern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Rechnung_speichern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Rechnung_speichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Rechnung_speichern.Image = My.Resources.Resources.dateiSpeichern
        Me.btn_Rechnung_speichern.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Rechnung_speichern.Location = New System.Drawing.Point(184, 15)
        Me.btn_Rechnung_speichern.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_Rechnung_speichern.Name = "btn_Rechnung_speichern"
        Me.btn_Rechnung_speichern.Size = New System.Drawing.Size(48, 29)
        Me.btn_Rechnung_speichern.TabIndex = 47
        Me.btn_Rechnung_speichern.TabStop = False
        Me.btn_Rechnung_speichern.Text = "speichern"
        Me.btn_Rechnung_speichern.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Rechnung_speichern.UseVisualStyleBackColor = False
        Me.btn_Rechnung_speichern.Visible = False
        '
        'btn_Rechnungen_schließen
        '
        Me.btn_Rechnungen_schließen.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Rechnungen_schließen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Rechnungen_schließen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Rechnungen_schließen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Rechnungen_schließen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Rechnungen_schließen.Image = My.Resources.Resources.Pfeil_links_48x48
        Me.btn_Rechnungen_schließen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Rechnungen_schließen.Location = New System.Drawing.Point(6, 22)
        Me.btn_Rechnungen_schließen.Name = "btn_Rechnungen_schließen"
        Me.btn_Rechnungen_schließen.Size = New System.Drawing.Size(57, 58)
        Me.btn_Rechnungen_schließen.TabIndex = 15
        Me.btn_Rechnungen_schließen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Rechnungen_schließen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Rechnungen_schließen.UseVisualStyleBackColor = False
        '
        'lbl_Beihilfe_von_anderer_Seite
        '
        Me.lbl_Beihilfe_von_anderer_Seite.BackColor = System.Drawing.Color.LightBlue
        Me.lbl_Beihilfe_von_anderer_Seite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Beihilfe_von_anderer_Seite.Location = New System.Drawing.Point(754, 63)
        Me.lbl_Beihilfe_von_anderer_Seite.Name = "lbl_Beihilfe_von_anderer_Seite"
        Me.lbl_Beihilfe_von_anderer_Seite.Size = New System.Drawing.Size(30, 18)
        Me.lbl_Beihilfe_von_anderer_Seite.TabIndex = 120
        Me.lbl_Beihilfe_von_anderer_Seite.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_Datumsantrag_komplett_löschen
        '
        Me.btn_Datumsantrag_komplett_löschen.BackColor = System.Drawing.Color.Gold
        Me.btn_Datumsantrag_komplett_löschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Datumsantrag_komplett_löschen.Image = My.Resources.Resources.löschen48
        Me.btn_Datumsantrag_komplett_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Datumsantrag_komplett_löschen.Location = New System.Drawing.Point(1169, 53)
        Me.btn_Datumsantrag_komplett_löschen.Name = "btn_Datumsantrag_komplett_löschen"
        Me.btn_Datumsantrag_komplett_löschen.Size = New System.Drawing.Size(132, 23)
        Me.btn_Datumsantrag_komplett_löschen.TabIndex = 113
        Me.btn_Datumsantrag_komplett_löschen.Text = "Antrag vom löschen"
        Me.btn_Datumsantrag_komplett_löschen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Datumsantrag_komplett_löschen.UseVisualStyleBackColor = False
        Me.btn_Datumsantrag_komplett_löschen.Visible = False
        '
        'lbl_Art_Hilfe
        '
        Me.lbl_Art_Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Art_Hilfe.Image = My.Resources.Resources.HLP
        Me.lbl_Art_Hilfe.Location = New System.Drawing.Point(585, 82)
        Me.lbl_Art_Hilfe.Name = "lbl_Art_Hilfe"
        Me.lbl_Art_Hilfe.Size = New System.Drawing.Size(24, 24)
        Me.lbl_Art_Hilfe.TabIndex = 109
        '
        'btn_Drucke
        '
        Me.btn_Drucke.BackColor = System.Drawing.Color.White
        Me.btn_Drucke.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Drucke.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Drucke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Drucke.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Drucke.Location = New System.Drawing.Point(269, 0)
        Me.btn_Drucke.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_Drucke.Name = "btn_Drucke"
        Me.btn_Drucke.Size = New System.Drawing.Size(90, 23)
        Me.btn_Drucke.TabIndex = 59
        Me.btn_Drucke.Text = "allg. Liste"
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
        Me.btn_NeuerDatensatz.Location = New System.Drawing.Point(63, 2)
        Me.btn_NeuerDatensatz.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_NeuerDatensatz.Name = "btn_NeuerDatensatz"
        Me.btn_NeuerDatensatz.Size = New System.Drawing.Size(61, 59)
        Me.btn_NeuerDatensatz.TabIndex = 58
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
        Me.btn_schließen.Location = New System.Drawing.Point(4, 2)
        Me.btn_schließen.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_schließen.Name = "btn_schließen"
        Me.btn_schließen.Size = New System.Drawing.Size(57, 61)
        Me.btn_schließen.TabIndex = 15
        Me.btn_schließen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_schließen.UseVisualStyleBackColor = False
        '
        'btn_Hilfe
        '
        Me.btn_Hilfe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Hilfe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Hilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Hilfe.Image = My.Resources.Resources.Fragezeichen48
        Me.btn_Hilfe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Hilfe.Location = New System.Drawing.Point(1178, 3)
        Me.btn_Hilfe.Name = "btn_Hilfe"
        Me.btn_Hilfe.Size = New System.Drawing.Size(97, 45)
        Me.btn_Hilfe.TabIndex = 110
        Me.btn_Hilfe.Text = "Hilfe"
        Me.btn_Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Hilfe.UseVisualStyleBackColor = False
        '
        'btn_offene_Rechnungen
        '
        Me.btn_offene_Rechnungen.BackColor = System.Drawing.Color.White
        Me.btn_offene_Rechnungen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_offene_Rechnungen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_offene_Rechnungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_offene_Rechnungen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_offene_Rechnungen.Location = New System.Drawing.Point(270, 23)
        Me.btn_offene_Rechnungen.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_offene_Rechnungen.Name = "btn_offene_Rechnungen"
        Me.btn_offene_Rechnungen.Size = New System.Drawing.Size(89, 39)
        Me.btn_offene_Rechnungen.TabIndex = 115
        Me.btn_offene_Rechnungen.Text = "offene" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rechnungen"
        Me.btn_offene_Rechnungen.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn_offene_Rechnungen.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.Image = My.Resources.Resources.Drucker48
        Me.Label23.Location = New System.Drawing.Point(238, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 33)
        Me.Label23.TabIndex = 121
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_alsCSV_speichern
        '
        Me.btn_alsCSV_speichern.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_alsCSV_speichern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_alsCSV_speichern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_alsCSV_speichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_alsCSV_speichern.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_alsCSV_speichern.Location = New System.Drawing.Point(366, 4)
        Me.btn_alsCSV_speichern.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_alsCSV_speichern.Name = "btn_alsCSV_speichern"
        Me.btn_alsCSV_speichern.Size = New System.Drawing.Size(82, 59)
        Me.btn_alsCSV_speichern.TabIndex = 122
        Me.btn_alsCSV_speichern.Text = "Tabelle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "als .csv" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "speichern"
        Me.btn_alsCSV_speichern.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_alsCSV_speichern.UseVisualStyleBackColor = False
        '
        'lbl_Spalte_Sortierung
        '
        Me.lbl_Spalte_Sortierung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_Spalte_Sortierung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Spalte_Sortierung.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Spalte_Sortierung.Location = New System.Drawing.Point(934, 7)
        Me.lbl_Spalte_Sortierung.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Spalte_Sortierung.Name = "lbl_Spalte_Sortierung"
        Me.lbl_Spalte_Sortierung.Size = New System.Drawing.Size(235, 20)
        Me.lbl_Spalte_Sortierung.TabIndex = 124
        Me.lbl_Spalte_Sortierung.Text = "suchen in Spalte"
        Me.lbl_Spalte_Sortierung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Suchen
        '
        Me.tb_Suchen.Enabled = False
        Me.tb_Suchen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Suchen.Location = New System.Drawing.Point(988, 29)
        Me.tb_Suchen.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tb_Suchen.MaxLength = 50
        Me.tb_Suchen.Name = "tb_Suchen"
        Me.tb_Suchen.Size = New System.Drawing.Size(181, 22)
        Me.tb_Suchen.TabIndex = 123
        Me.tb_Suchen.TabStop = False
        '
        'frm_Rechnungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1479, 987)
        Me.ControlBox = False
        Me.Controls.Add(Me.grp_Einreichungen)
        Me.Controls.Add(Me.grp_Rechnungen)
        Me.Controls.Add(Me.btn_Antrag_als_erstattet_setzen)
        Me.Controls.Add(Me.btn_Datumsantrag_komplett_löschen)
        Me.Controls.Add(Me.lbl_Spalte_Sortierung)
        Me.Controls.Add(Me.lbl_Art_Hilfe)
        Me.Controls.Add(Me.chk_Archiv)
        Me.Controls.Add(Me.btn_Reset_Grid_Rechnungen)
        Me.Controls.Add(Me.btn_Einreichungen)
        Me.Controls.Add(Me.btn_Drucke)
        Me.Controls.Add(Me.btn_NeuerDatensatz)
        Me.Controls.Add(Me.lbl_Summe_Differenz)
        Me.Controls.Add(Me.lbl_Vers_Prozent)
        Me.Controls.Add(Me.lbl_Vers_erstattet)
        Me.Controls.Add(Me.lbl_Info_Versicherung)
        Me.Controls.Add(Me.lbl_Beihilfe_Prozent)
        Me.Controls.Add(Me.lbl_Beihilfe_erstattet)
        Me.Controls.Add(Me.lbl_Info_Beihilfe)
        Me.Controls.Add(Me.lbl_Anzahl_Rechnungen)
        Me.Controls.Add(Me.lbl_Summe_Rechnungen)
        Me.Controls.Add(Me.lbl_Rechnungsdaten)
        Me.Controls.Add(Me.DaGr_Rechnungen)
        Me.Controls.Add(Me.btn_schließen)
        Me.Controls.Add(Me.btn_Hilfe)
        Me.Controls.Add(Me.btn_für_Archiv_auswählen)
        Me.Controls.Add(Me.btn_Ins_Archiv_verschieben)
        Me.Controls.Add(Me.btn_datencheck)
        Me.Controls.Add(Me.btn_offene_Rechnungen)
        Me.Controls.Add(Me.btn_Hilfe_tabelle)
        Me.Controls.Add(Me.lbl_Beihilfe_Selbstbehalt)
        Me.Controls.Add(Me.lbl_Beihilfe_von_anderer_Seite)
        Me.Controls.Add(Me.btn_alsCSV_speichern)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.tb_Suchen)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frm_Rechnungen"
        Me.Text = " Rechnungen / Rezepte"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DaGr_Rechnungen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Einreichungen.ResumeLayout(False)
        Me.grp_Einreichungen.PerformLayout()
        Me.grp_Umschläge_drucken.ResumeLayout(False)
        Me.grp_Umschläge_drucken.PerformLayout()
        Me.grp_Versicherungen.ResumeLayout(False)
        Me.grp_Versicherungen.PerformLayout()
        Me.grp_Beihilfe_Bundesbank.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_Inter.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_Continentale.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_Generali.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_HUK.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_Allianz.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_Gothaer.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_OttoNova.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_KVB.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_KVB.PerformLayout()
        Me.grp_Druckkorrektur.ResumeLayout(False)
        Me.grp_Druckkorrektur.PerformLayout()
        CType(Me.NumericUpDown_PY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_PX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Eintragungen_Formular_Barmenia.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_Barmenia.PerformLayout()
        Me.grp_Eintragungen_Formular_Signal_Iduna.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_Signal_Iduna.PerformLayout()
        Me.grp_Iduna_Adressen.ResumeLayout(False)
        Me.grp_Iduna_Adressen.PerformLayout()
        Me.grp_Eintragungen_Formular_Central.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_Central.PerformLayout()
        Me.grp_Central_Konto.ResumeLayout(False)
        Me.grp_Central_Konto.PerformLayout()
        Me.grp_Central_Unfall.ResumeLayout(False)
        Me.grp_Central_Unfall.PerformLayout()
        Me.grp_Eintragungen_Formular_DKV.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_DKV.PerformLayout()
        Me.grp_Eintragungen_Formular_BKK.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_BKK.PerformLayout()
        Me.grp_BKK_Unfall.ResumeLayout(False)
        Me.grp_BKK_Unfall.PerformLayout()
        Me.grp_Eintragungen_Formular_Debeka.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_Debeka.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grp_Eintragungen_Formular_PBeak.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_DR.ResumeLayout(False)
        Me.grp_Eintragungen_Formular_DR.PerformLayout()
        Me.grp_Eintragungen_Formulare.ResumeLayout(False)
        Me.grp_Eintragungen_Formulare.PerformLayout()
        Me.grp_Beihilfe_VRK.ResumeLayout(False)
        Me.Grp_Beihilfe_Consal.ResumeLayout(False)
        Me.grp_Beihilfe_Erlangen.ResumeLayout(False)
        Me.grp_Beihilfe_BAV.ResumeLayout(False)
        Me.grp_Beihilfe_Sachsen.ResumeLayout(False)
        Me.grp_Beihilfe_Sachsen.PerformLayout()
        Me.grp_Beihilfe_München.ResumeLayout(False)
        Me.grp_Beihilfe_München.PerformLayout()
        Me.grp_Beihilfe_Bayerische_BK.ResumeLayout(False)
        Me.grp_Beihilfe_Bayerische_BK.PerformLayout()
        Me.grp_Beihilfe_BadenWürttemberg.ResumeLayout(False)
        Me.grp_Beihilfe_BadenWürttemberg.PerformLayout()
        Me.grp_BaWü3.ResumeLayout(False)
        Me.grp_BaWü3.PerformLayout()
        Me.grp_BaWü2.ResumeLayout(False)
        Me.grp_BaWü2.PerformLayout()
        Me.grp_BaWü_Angehöriger.ResumeLayout(False)
        Me.grp_BaWü_Angehöriger.PerformLayout()
        Me.grp_BaWü_Antragsteller.ResumeLayout(False)
        Me.grp_BaWü_Antragsteller.PerformLayout()
        Me.grp_Beihilfe_KV_Westfalen.ResumeLayout(False)
        Me.grp_Beihilfe_NKVK.ResumeLayout(False)
        Me.grp_Beihilfe_NVK.ResumeLayout(False)
        Me.grp_Beihilfe_NVK.PerformLayout()
        Me.grp_Beihilfe_NRW.ResumeLayout(False)
        Me.grp_Beihilfe_BAA.ResumeLayout(False)
        Me.grp_Beihilfe_BAA.PerformLayout()
        Me.grp_Beihilfe_RVK.ResumeLayout(False)
        Me.grp_Auswahl_Antragsteller_Versicherung.ResumeLayout(False)
        Me.grp_Porto.ResumeLayout(False)
        Me.grp_Porto.PerformLayout()
        Me.grp_Beihilfe_Bremen_Performa.ResumeLayout(False)
        Me.grp_Beihilfe_MäKr.ResumeLayout(False)
        Me.grp_Beihilfe_SL.ResumeLayout(False)
        Me.grp_Beihilfe_SL.PerformLayout()
        Me.grp_Beihilfe_SL_Pflege.ResumeLayout(False)
        Me.grp_Beihilfe_SL_normal.ResumeLayout(False)
        Me.grp_Beihilfe_BP.ResumeLayout(False)
        Me.grp_beihilfe_DRV_Bund.ResumeLayout(False)
        Me.grp_Beihilfe_TH.ResumeLayout(False)
        Me.grp_Beihilfe_TH.PerformLayout()
        Me.grp_Beihilfe_KVK.ResumeLayout(False)
        Me.grp_Beihilfe_Brandenburg.ResumeLayout(False)
        Me.grp_Beihilfe_PbeaK.ResumeLayout(False)
        Me.grp_Beihilfe_PbeaK.PerformLayout()
        Me.grp_Beihilfe_BadenWü.ResumeLayout(False)
        Me.grp_Beihilfe_Zoll.ResumeLayout(False)
        Me.grp_Beihilfe_Zoll.PerformLayout()
        Me.grp_Beihilfe_SH.ResumeLayout(False)
        Me.grp_Beihilfe_SH.PerformLayout()
        Me.grp_Beihilfe_Bw.ResumeLayout(False)
        Me.grp_Beihilfe_Bw.PerformLayout()
        Me.grp_Beihilfe_Hessen.ResumeLayout(False)
        Me.grp_Beihilfe_NS.ResumeLayout(False)
        Me.grp_Beihilfe_Berlin.ResumeLayout(False)
        Me.grp_Beihilfe_Berlin.PerformLayout()
        Me.grp_Beihilfe_RP_PPA.ResumeLayout(False)
        Me.grp_Beihilfe_RP.ResumeLayout(False)
        Me.grp_Beihilfe_Bayern.ResumeLayout(False)
        Me.grp_Beihilfe_RBK.ResumeLayout(False)
        Me.grp_Beihilfe_SH_VAK.ResumeLayout(False)
        Me.grp_Beihilfe_BNA.ResumeLayout(False)
        Me.grp_Beihilfe_SA.ResumeLayout(False)
        Me.grp_Beihilfe_MV.ResumeLayout(False)
        Me.grp_Beihilfe_MV.PerformLayout()
        Me.grp_Beihilfe_BADV.ResumeLayout(False)
        Me.grp_Beihilfe_BADV.PerformLayout()
        Me.grp_Beihilfe_Hamburg.ResumeLayout(False)
        CType(Me.DaGr_Einreichungen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_beihilfe_DRV_Nord.ResumeLayout(False)
        Me.grp_Beihilfe.ResumeLayout(False)
        Me.grp_Beihilfe.PerformLayout()
        Me.grp_Versicherung.ResumeLayout(False)
        Me.grp_Versicherung.PerformLayout()
        Me.grp_Leistungsart_Versicherung.ResumeLayout(False)
        Me.grp_Rezeptsummen.ResumeLayout(False)
        Me.grp_Rezeptsummen.PerformLayout()
        CType(Me.dagr_Rechnungenauswahl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Rechnungen.ResumeLayout(False)
        Me.grp_Rechnungen.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
