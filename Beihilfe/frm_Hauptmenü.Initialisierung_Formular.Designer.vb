Imports Microsoft.VisualBasic.PowerPacks

Partial Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    'Wichtig: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Hauptmenü))
        Me.btn_EMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_EMail.Image = My.Resources.Resources.EMail48
        Me.btn_EMail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_EMail.Location = New System.Drawing.Point(668, 598)
        Me.btn_EMail.Name = "btn_EMail"
        Me.btn_EMail.Size = New System.Drawing.Size(235, 68)
        Me.btn_EMail.TabIndex = 119
        Me.btn_EMail.Text = "Fragen, Probleme?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Senden Sie uns mit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "einem Klick eine E-Mail." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_EMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_EMail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_EMail.UseVisualStyleBackColor = False
        '
        'lbl_Internet_ok
        '
        Me.lbl_Internet_ok.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Internet_ok.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Internet_ok.Image = My.Resources.Resources.Fernwartung48x48
        Me.lbl_Internet_ok.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Internet_ok.Location = New System.Drawing.Point(6, 5)
        Me.lbl_Internet_ok.Name = "lbl_Internet_ok"
        Me.lbl_Internet_ok.Size = New System.Drawing.Size(142, 86)
        Me.lbl_Internet_ok.TabIndex = 127
        Me.lbl_Internet_ok.Text = "Programm hat" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Verbindung zum Internet"
        Me.lbl_Internet_ok.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label155
        '
        Me.Label155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label155.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Image = CType(resources.GetObject("Label155.Image"), System.Drawing.Image)
        Me.Label155.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label155.Location = New System.Drawing.Point(972, 9)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(168, 34)
        Me.Label155.TabIndex = 144
        Me.Label155.Text = "Datenschutzhinweis"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_nurPKV
        '
        Me.lbl_nurPKV.AutoSize = True
        Me.lbl_nurPKV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nurPKV.Location = New System.Drawing.Point(12, 104)
        Me.lbl_nurPKV.Name = "lbl_nurPKV"
        Me.lbl_nurPKV.Size = New System.Drawing.Size(235, 16)
        Me.lbl_nurPKV.TabIndex = 145
        Me.lbl_nurPKV.Text = "Programm wird nur für PKV genutzt"
        Me.lbl_nurPKV.Visible = False
        '
        'Label166
        '
        Me.Label166.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(1078, 234)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(121, 14)
        Me.Label166.TabIndex = 146
        Me.Label166.Text = "%-Satz der Erstattung"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbl_Tage_Vers)
        Me.GroupBox2.Controls.Add(Me.lbl_Tage_Beihilfe)
        Me.GroupBox2.Controls.Add(Me.Label168)
        Me.GroupBox2.Controls.Add(Me.Label167)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(821, 205)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(195, 42)
        Me.GroupBox2.TabIndex = 147
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Laufzeiten Anträge (Tage)"
        '
        'lbl_Tage_Vers
        '
        Me.lbl_Tage_Vers.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tage_Vers.Location = New System.Drawing.Point(159, 19)
        Me.lbl_Tage_Vers.Name = "lbl_Tage_Vers"
        Me.lbl_Tage_Vers.Size = New System.Drawing.Size(25, 16)
        Me.lbl_Tage_Vers.TabIndex = 138
        Me.lbl_Tage_Vers.Text = "00"
        Me.lbl_Tage_Vers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Tage_Beihilfe
        '
        Me.lbl_Tage_Beihilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tage_Beihilfe.Location = New System.Drawing.Point(62, 19)
        Me.lbl_Tage_Beihilfe.Name = "lbl_Tage_Beihilfe"
        Me.lbl_Tage_Beihilfe.Size = New System.Drawing.Size(25, 16)
        Me.lbl_Tage_Beihilfe.TabIndex = 137
        Me.lbl_Tage_Beihilfe.Text = "00"
        Me.lbl_Tage_Beihilfe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(7, 19)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(57, 16)
        Me.Label168.TabIndex = 132
        Me.Label168.Text = "Beihilfe"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(120, 19)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(39, 16)
        Me.Label167.TabIndex = 131
        Me.Label167.Text = "Vers."
        '
        'frm_Hauptmenü
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1587, 731)
        Me.ControlBox = False
        Me.Controls.Add(Me.grp_Personendaten)
        Me.Controls.Add(Me.lbl_nurPKV)
        Me.Controls.Add(Me.grp_Beihilfe)
        Me.Controls.Add(Me.grp_Links)
        Me.Controls.Add(Me.grp_Info)
        Me.Controls.Add(Me.grp_Versicherung)
        Me.Controls.Add(Me.Grp_Restaurieren)
        Me.Controls.Add(Me.lbl_nicht_bezahlt)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.Label148)
        Me.Controls.Add(Me.Label147)
        Me.Controls.Add(Me.lbl_Erstattung_möglich_Vers)
        Me.Controls.Add(Me.lbl_Erstattung_möglich_Beihilfe)
        Me.Controls.Add(Me.Label146)
        Me.Controls.Add(Me.lbl_noch_offen_Anträge)
        Me.Controls.Add(Me.Label144)
        Me.Controls.Add(Me.lbl_Erstattung_möglich)
        Me.Controls.Add(Me.lbl_Info_Lizenz)
        Me.Controls.Add(Me.btn_Kosten)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.lbl_Vers_möglich)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.lbl_Beihilfe_möglich)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.cbo_Drucker)
        Me.Controls.Add(Me.btn_Prognose)
        Me.Controls.Add(Me.btn_Medikamente)
        Me.Controls.Add(Me.btn_Rechnungen)
        Me.Controls.Add(Me.btn_Lizenz)
        Me.Controls.Add(Me.btn_Versicherung)
        Me.Controls.Add(Me.lbl_letzte_Datenrestauration)
        Me.Controls.Add(Me.btn_Arztbesuche)
        Me.Controls.Add(Me.btn_Adressen)
        Me.Controls.Add(Me.btn_Beihilfe)
        Me.Controls.Add(Me.btn_Restaurieren)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.lbl_Programm)
        Me.Controls.Add(Me.btn_Grunddaten_Personen)
        Me.Controls.Add(Me.btn_Ende)
        Me.Controls.Add(Me.lbl_Art_Hilfe)
        Me.Controls.Add(Me.btn_Einstellungen)
        Me.Controls.Add(Me.lbl_Tabelle_drucken)
        Me.Controls.Add(Me.btn_Links_Beihilfe)
        Me.Controls.Add(Me.btn_EMail)
        Me.Controls.Add(Me.btn_Update)
        Me.Controls.Add(Me.lbl_Vers_offen)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.lbl_Beihilfe_offen)
        Me.Controls.Add(Me.lbl_Internet_ok)
        Me.Controls.Add(Me.DaGr_Anträge)
        Me.Controls.Add(Me.Label136)
        Me.Controls.Add(Me.Label145)
        Me.Controls.Add(Me.lbl_Erstattung_neubrechnen)
        Me.Controls.Add(Me.btn_Scanverknüpfung)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.Label155)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label166)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frm_Hauptmenü"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hauptmenü"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grp_Personendaten.ResumeLayout(False)
        Me.grp_Personendaten.PerformLayout()
        Me.TabControlPersonen.ResumeLayout(False)
        Me.Antragsteller.ResumeLayout(False)
        Me.Antragsteller.PerformLayout()
        Me.Ehegatte.ResumeLayout(False)
        Me.Ehegatte.PerformLayout()
        Me.Kind1.ResumeLayout(False)
        Me.Kind1.PerformLayout()
        Me.grp_Adresse_Kind1.ResumeLayout(False)
        Me.grp_Adresse_Kind1.PerformLayout()
        Me.grp_Kind1_PKV.ResumeLayout(False)
        Me.grp_Kind1_PKV.PerformLayout()
        Me.Kind2.ResumeLayout(False)
        Me.Kind2.PerformLayout()
        Me.grp_Adresse_Kind2.ResumeLayout(False)
        Me.grp_Adresse_Kind2.PerformLayout()
        Me.grp_Kind2_PKV.ResumeLayout(False)
        Me.grp_Kind2_PKV.PerformLayout()
        Me.Kind3.ResumeLayout(False)
        Me.Kind3.PerformLayout()
        Me.grp_Adresse_Kind3.ResumeLayout(False)
        Me.grp_Adresse_Kind3.PerformLayout()
        Me.grp_Kind3_PKV.ResumeLayout(False)
        Me.grp_Kind3_PKV.PerformLayout()
        Me.Kind4.ResumeLayout(False)
        Me.Kind4.PerformLayout()
        Me.grp_Adresse_Kind4.ResumeLayout(False)
        Me.grp_Adresse_Kind4.PerformLayout()
        Me.grp_Kind4_PKV.ResumeLayout(False)
        Me.grp_Kind4_PKV.PerformLayout()
        Me.Kind5.ResumeLayout(False)
        Me.Kind5.PerformLayout()
        Me.grp_Adresse_Kind5.ResumeLayout(False)
        Me.grp_Adresse_Kind5.PerformLayout()
        Me.grp_Kind5_PKV.ResumeLayout(False)
        Me.grp_Kind5_PKV.PerformLayout()
        Me.Kind6.ResumeLayout(False)
        Me.Kind6.PerformLayout()
        Me.grp_Adresse_Kind6.ResumeLayout(False)
        Me.grp_Adresse_Kind6.PerformLayout()
        Me.grp_Kind6_PKV.ResumeLayout(False)
        Me.grp_Kind6_PKV.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Grp_Restaurieren.ResumeLayout(False)
        Me.Grp_Restaurieren.PerformLayout()
        CType(Me.DaGr_Backup_PC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DaGr_Backup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Versicherung.ResumeLayout(False)
        Me.grp_Versicherung.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grp_Beihilfe.ResumeLayout(False)
        Me.grp_Beihilfe.PerformLayout()
        Me.grp_Beihilfebereiche.ResumeLayout(False)
        Me.grp_Beihilfebereiche.PerformLayout()
        Me.grp_Beihilfe_Einstellungen.ResumeLayout(False)
        Me.grp_Beihilfe_Einstellungen.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DaGr_Anträge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Links.ResumeLayout(False)
        Me.grp_Links.PerformLayout()
        Me.grp_Info.ResumeLayout(False)
        Me.grp_Info.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
