Partial Public Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Hauptmenü))
        Me.Label105.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(8, 189)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(137, 32)
        Me.Label105.TabIndex = 116
        Me.Label105.Text = "Behördenkennziffer/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Personalnummer"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_PK_Behörde
        '
        Me.tb_Antragsteller_PK_Behörde.Location = New System.Drawing.Point(151, 193)
        Me.tb_Antragsteller_PK_Behörde.MaxLength = 20
        Me.tb_Antragsteller_PK_Behörde.Name = "tb_Antragsteller_PK_Behörde"
        Me.tb_Antragsteller_PK_Behörde.Size = New System.Drawing.Size(208, 26)
        Me.tb_Antragsteller_PK_Behörde.TabIndex = 11
        '
        'tb_Antragsteller_Dienststelle_Hausruf
        '
        Me.tb_Antragsteller_Dienststelle_Hausruf.Location = New System.Drawing.Point(456, 331)
        Me.tb_Antragsteller_Dienststelle_Hausruf.Name = "tb_Antragsteller_Dienststelle_Hausruf"
        Me.tb_Antragsteller_Dienststelle_Hausruf.Size = New System.Drawing.Size(115, 26)
        Me.tb_Antragsteller_Dienststelle_Hausruf.TabIndex = 29
        '
        'tb_Antragsteller_Dienststelle_BwWahl
        '
        Me.tb_Antragsteller_Dienststelle_BwWahl.Location = New System.Drawing.Point(456, 307)
        Me.tb_Antragsteller_Dienststelle_BwWahl.Name = "tb_Antragsteller_Dienststelle_BwWahl"
        Me.tb_Antragsteller_Dienststelle_BwWahl.Size = New System.Drawing.Size(115, 26)
        Me.tb_Antragsteller_Dienststelle_BwWahl.TabIndex = 28
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(397, 336)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(56, 16)
        Me.Label84.TabIndex = 111
        Me.Label84.Text = "Hausruf"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(357, 309)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(92, 16)
        Me.Label85.TabIndex = 110
        Me.Label85.Text = "Bw-Fernwahl"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_Antragsteller_Geburtstag
        '
        Me.dtp_Antragsteller_Geburtstag.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Antragsteller_Geburtstag.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Antragsteller_Geburtstag.Location = New System.Drawing.Point(149, 89)
        Me.dtp_Antragsteller_Geburtstag.Name = "dtp_Antragsteller_Geburtstag"
        Me.dtp_Antragsteller_Geburtstag.Size = New System.Drawing.Size(106, 21)
        Me.dtp_Antragsteller_Geburtstag.TabIndex = 9
        '
        'lbl_PK_Hilfe
        '
        Me.lbl_PK_Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_PK_Hilfe.Image = My.Resources.Resources.Info48
        Me.lbl_PK_Hilfe.Location = New System.Drawing.Point(76, 112)
        Me.lbl_PK_Hilfe.Name = "lbl_PK_Hilfe"
        Me.lbl_PK_Hilfe.Size = New System.Drawing.Size(35, 36)
        Me.lbl_PK_Hilfe.TabIndex = 108
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(69, 92)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(77, 16)
        Me.Label21.TabIndex = 39
        Me.Label21.Text = "Geburtstag"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_Erstattung_Beihilfe
        '
        Me.tb_Antragsteller_Erstattung_Beihilfe.Location = New System.Drawing.Point(31, 363)
        Me.tb_Antragsteller_Erstattung_Beihilfe.Name = "tb_Antragsteller_Erstattung_Beihilfe"
        Me.tb_Antragsteller_Erstattung_Beihilfe.Size = New System.Drawing.Size(64, 26)
        Me.tb_Antragsteller_Erstattung_Beihilfe.TabIndex = 14
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 345)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(134, 16)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "Beihilfe erstattet (%)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Gehaltsgruppe
        '
        Me.tb_Gehaltsgruppe.Location = New System.Drawing.Point(270, 290)
        Me.tb_Gehaltsgruppe.Name = "tb_Gehaltsgruppe"
        Me.tb_Gehaltsgruppe.Size = New System.Drawing.Size(64, 26)
        Me.tb_Gehaltsgruppe.TabIndex = 13
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(18, 295)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(245, 16)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Besoldungs-/Vergütungs-/Lohngruppe"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_Dienststelle
        '
        Me.tb_Antragsteller_Dienststelle.Location = New System.Drawing.Point(456, 138)
        Me.tb_Antragsteller_Dienststelle.Name = "tb_Antragsteller_Dienststelle"
        Me.tb_Antragsteller_Dienststelle.Size = New System.Drawing.Size(316, 26)
        Me.tb_Antragsteller_Dienststelle.TabIndex = 21
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(363, 141)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(93, 51)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "Dienststelle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nr."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_Dienst_Mail
        '
        Me.tb_Antragsteller_Dienst_Mail.Location = New System.Drawing.Point(456, 281)
        Me.tb_Antragsteller_Dienst_Mail.Name = "tb_Antragsteller_Dienst_Mail"
        Me.tb_Antragsteller_Dienst_Mail.Size = New System.Drawing.Size(259, 26)
        Me.tb_Antragsteller_Dienst_Mail.TabIndex = 27
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(397, 286)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 16)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "E-Mail"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_Dienst_Telefon
        '
        Me.tb_Antragsteller_Dienst_Telefon.Location = New System.Drawing.Point(456, 261)
        Me.tb_Antragsteller_Dienst_Telefon.Name = "tb_Antragsteller_Dienst_Telefon"
        Me.tb_Antragsteller_Dienst_Telefon.Size = New System.Drawing.Size(259, 26)
        Me.tb_Antragsteller_Dienst_Telefon.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(393, 263)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 16)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Telefon"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_Dienst_Weg
        '
        Me.tb_Antragsteller_Dienst_Weg.Location = New System.Drawing.Point(456, 238)
        Me.tb_Antragsteller_Dienst_Weg.Name = "tb_Antragsteller_Dienst_Weg"
        Me.tb_Antragsteller_Dienst_Weg.Size = New System.Drawing.Size(259, 26)
        Me.tb_Antragsteller_Dienst_Weg.TabIndex = 25
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(393, 242)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 16)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Straße"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_Dienst_Ort
        '
        Me.tb_Antragsteller_Dienst_Ort.Location = New System.Drawing.Point(456, 216)
        Me.tb_Antragsteller_Dienst_Ort.Name = "tb_Antragsteller_Dienst_Ort"
        Me.tb_Antragsteller_Dienst_Ort.Size = New System.Drawing.Size(259, 26)
        Me.tb_Antragsteller_Dienst_Ort.TabIndex = 24
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(406, 222)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(27, 16)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "Ort"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_Dienst_PLZ
        '
        Me.tb_Antragsteller_Dienst_PLZ.Location = New System.Drawing.Point(456, 196)
        Me.tb_Antragsteller_Dienst_PLZ.Name = "tb_Antragsteller_Dienst_PLZ"
        Me.tb_Antragsteller_Dienst_PLZ.Size = New System.Drawing.Size(64, 26)
        Me.tb_Antragsteller_Dienst_PLZ.TabIndex = 23
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(406, 201)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 16)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "PLZ"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(528, 196)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 16)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "Dienstadresse"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_Mail
        '
        Me.tb_Antragsteller_Mail.Location = New System.Drawing.Point(456, 94)
        Me.tb_Antragsteller_Mail.Name = "tb_Antragsteller_Mail"
        Me.tb_Antragsteller_Mail.Size = New System.Drawing.Size(259, 26)
        Me.tb_Antragsteller_Mail.TabIndex = 20
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(401, 100)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 16)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "E-Mail"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_Telefon
        '
        Me.tb_Antragsteller_Telefon.Location = New System.Drawing.Point(456, 76)
        Me.tb_Antragsteller_Telefon.Name = "tb_Antragsteller_Telefon"
        Me.tb_Antragsteller_Telefon.Size = New System.Drawing.Size(259, 26)
        Me.tb_Antragsteller_Telefon.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(393, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 16)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Telefon"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_Weg
        '
        Me.tb_Antragsteller_Weg.Location = New System.Drawing.Point(456, 52)
        Me.tb_Antragsteller_Weg.Name = "tb_Antragsteller_Weg"
        Me.tb_Antragsteller_Weg.Size = New System.Drawing.Size(259, 26)
        Me.tb_Antragsteller_Weg.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, CType(((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic) _
                    Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(399, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 16)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Straße"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_Ort
        '
        Me.tb_Antragsteller_Ort.Location = New System.Drawing.Point(456, 32)
        Me.tb_Antragsteller_Ort.Name = "tb_Antragsteller_Ort"
        Me.tb_Antragsteller_Ort.Size = New System.Drawing.Size(259, 26)
        Me.tb_Antragsteller_Ort.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, CType(((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic) _
                    Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(410, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 16)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Ort"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_PLZ
        '
        Me.tb_Antragsteller_PLZ.Location = New System.Drawing.Point(456, 10)
        Me.tb_Antragsteller_PLZ.MaxLength = 5
        Me.tb_Antragsteller_PLZ.Name = "tb_Antragsteller_PLZ"
        Me.tb_Antragsteller_PLZ.Size = New System.Drawing.Size(64, 26)
        Me.tb_Antragsteller_PLZ.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(410, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "PLZ"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(540, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 16)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Privatadresse"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_PK
        '
        Me.tb_Antragsteller_PK.Location = New System.Drawing.Point(149, 117)
        Me.tb_Antragsteller_PK.Name = "tb_Antragsteller_PK"
        Me.tb_Antragsteller_PK.Size = New System.Drawing.Size(208, 26)
        Me.tb_Antragsteller_PK.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(116, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "PK"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_Vorname
        '
        Me.tb_Antragsteller_Vorname.Location = New System.Drawing.Point(149, 61)
        Me.tb_Antragsteller_Vorname.Name = "tb_Antragsteller_Vorname"
        Me.tb_Antragsteller_Vorname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Antragsteller_Vorname.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, CType(((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic) _
                    Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(85, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Vorname"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_Nachname
        '
        Me.tb_Antragsteller_Nachname.Location = New System.Drawing.Point(149, 32)
        Me.tb_Antragsteller_Nachname.Name = "tb_Antragsteller_Nachname"
        Me.tb_Antragsteller_Nachname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Antragsteller_Nachname.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, CType(((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic) _
                    Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(75, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Nachname"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Antragsteller_Anrede
        '
        Me.tb_Antragsteller_Anrede.Location = New System.Drawing.Point(149, 3)
        Me.tb_Antragsteller_Anrede.Name = "tb_Antragsteller_Anrede"
        Me.tb_Antragsteller_Anrede.Size = New System.Drawing.Size(208, 26)
        Me.tb_Antragsteller_Anrede.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(66, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Amtsbez."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ehegatte
        '
        Me.Ehegatte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ehegatte.Controls.Add(Me.btn_Ehegatte_löschen)
        Me.Ehegatte.Controls.Add(Me.Label159)
        Me.Ehegatte.Controls.Add(Me.lbl_Vers_Ehegatte)
        Me.Ehegatte.Controls.Add(Me.chk_Ehegatte_andere_Versicherung)
        Me.Ehegatte.Controls.Add(Me.tb_Ehegatte_Erstattung_Vers)
        Me.Ehegatte.Controls.Add(Me.Label106)
        Me.Ehegatte.Controls.Add(Me.rdb_Witwe)
        Me.Ehegatte.Controls.Add(Me.rdb_Lebenspartner)
        Me.Ehegatte.Controls.Add(Me.rdb_verheiratet)
        Me.Ehegatte.Controls.Add(Me.dtp_Ehegatte_Geburtstag)
        Me.Ehegatte.Controls.Add(Me.chk_Ehegatte_BH_berechtigt)
        Me.Ehegatte.Controls.Add(Me.btn_gleicheAdresse)
        Me.Ehegatte.Controls.Add(Me.tb_Ehegatte_telefon)
        Me.Ehegatte.Controls.Add(Me.Label30)
        Me.Ehegatte.Controls.Add(Me.tb_Ehegatte_Weg)
        Me.Ehegatte.Controls.Add(Me.Label31)
        Me.Ehegatte.Controls.Add(Me.tb_Ehegatte_Ort)
        Me.Ehegatte.Controls.Add(Me.Label32)
        Me.Ehegatte.Controls.Add(Me.tb_Ehegatte_PLZ)
        Me.Ehegatte.Controls.Add(Me.Label33)
        Me.Ehegatte.Controls.Add(Me.Label34)
        Me.Ehegatte.Controls.Add(Me.tb_Ehegatte_Erstattung_Beihilfe)
        Me.Ehegatte.Controls.Add(Me.Label29)
        Me.Ehegatte.Controls.Add(Me.tb_Ehegatte_PK)
        Me.Ehegatte.Controls.Add(Me.tb_Ehegatte_Vorname)
        Me.Ehegatte.Controls.Add(Me.tb_Ehegatte_NachName)
        Me.Ehegatte.Controls.Add(Me.tb_Ehegatte_Anrede)
        Me.Ehegatte.Controls.Add(Me.Label24)
        Me.Ehegatte.Controls.Add(Me.Label25)
        Me.Ehegatte.Controls.Add(Me.Label26)
        Me.Ehegatte.Controls.Add(Me.Label27)
        Me.Ehegatte.Controls.Add(Me.Label28)
        Me.Ehegatte.Controls.Add(Me.lbl_Hilfe_PKV)
        Me.Ehegatte.Controls.Add(Me.btn_Impfstatus_Ehegatte)
        Me.Ehegatte.Location = New System.Drawing.Point(4, 27)
        Me.Ehegatte.Name = "Ehegatte"
        Me.Ehegatte.Padding = New System.Windows.Forms.Padding(3)
        Me.Ehegatte.Size = New System.Drawing.Size(927, 404)
        Me.Ehegatte.TabIndex = 1
        Me.Ehegatte.Text = "Ehegatte/Lebenspartner"
        Me.Ehegatte.UseVisualStyleBackColor = True
        '
        'btn_Ehegatte_löschen
        '
        Me.btn_Ehegatte_löschen.Image = My.Resources.Resources.löschen48
        Me.btn_Ehegatte_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Ehegatte_löschen.Location = New System.Drawing.Point(791, 142)
        Me.btn_Ehegatte_löschen.Name = "btn_Ehegatte_löschen"
        Me.btn_Ehegatte_löschen.Size = New System.Drawing.Size(106, 61)
        Me.btn_Ehegatte_löschen.TabIndex = 189
        Me.btn_Ehegatte_löschen.Text = "Ehegatte löschen"
        Me.btn_Ehegatte_löschen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Ehegatte_löschen.UseVisualStyleBackColor = True
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(778, 9)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(122, 32)
        Me.Label159.TabIndex = 155
        Me.Label159.Text = "ab und zu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Impfstatus prüfen! "
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Vers_Ehegatte
        '
        Me.lbl_Vers_Ehegatte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_Ehegatte.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vers_Ehegatte.Location = New System.Drawing.Point(40, 240)
        Me.lbl_Vers_Ehegatte.Name = "lbl_Vers_Ehegatte"
        Me.lbl_Vers_Ehegatte.Size = New System.Drawing.Size(321, 24)
        Me.lbl_Vers_Ehegatte.TabIndex = 134
        Me.lbl_Vers_Ehegatte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk_Ehegatte_andere_Versicherung
        '
        Me.chk_Ehegatte_andere_Versicherung.AutoSize = True
        Me.chk_Ehegatte_andere_Versicherung.BackColor = System.Drawing.Color.PeachPuff
        Me.chk_Ehegatte_andere_Versicherung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chk_Ehegatte_andere_Versicherung.Location = New System.Drawing.Point(39, 216)
        Me.chk_Ehegatte_andere_Versicherung.Name = "chk_Ehegatte_andere_Versicherung"
        Me.chk_Ehegatte_andere_Versicherung.Size = New System.Drawing.Size(322, 22)
        Me.chk_Ehegatte_andere_Versicherung.TabIndex = 123
        Me.chk_Ehegatte_andere_Versicherung.Text = "andere PKV-Versicherung als Antragsteller"
        Me.chk_Ehegatte_andere_Versicherung.UseVisualStyleBackColor = False
        '
        'tb_Ehegatte_Erstattung_Vers
        '
        Me.tb_Ehegatte_Erstattung_Vers.Location = New System.Drawing.Point(428, 284)
        Me.tb_Ehegatte_Erstattung_Vers.Name = "tb_Ehegatte_Erstattung_Vers"
        Me.tb_Ehegatte_Erstattung_Vers.Size = New System.Drawing.Size(64, 26)
        Me.tb_Ehegatte_Erstattung_Vers.TabIndex = 51
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(399, 258)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(116, 16)
        Me.Label106.TabIndex = 115
        Me.Label106.Text = "Vers. erstattet (%)"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdb_Witwe
        '
        Me.rdb_Witwe.AutoSize = True
        Me.rdb_Witwe.Location = New System.Drawing.Point(35, 324)
        Me.rdb_Witwe.Name = "rdb_Witwe"
        Me.rdb_Witwe.Size = New System.Drawing.Size(212, 22)
        Me.rdb_Witwe.TabIndex = 113
        Me.rdb_Witwe.Text = "Witwe/r von Antragsteller/in"
        Me.rdb_Witwe.UseVisualStyleBackColor = True
        '
        'rdb_Lebenspartner
        '
        Me.rdb_Lebenspartner.AutoSize = True
        Me.rdb_Lebenspartner.Location = New System.Drawing.Point(35, 296)
        Me.rdb_Lebenspartner.Name = "rdb_Lebenspartner"
        Me.rdb_Lebenspartner.Size = New System.Drawing.Size(264, 22)
        Me.rdb_Lebenspartner.TabIndex = 112
        Me.rdb_Lebenspartner.Text = "eingetragene Lebenspartnerschaft"
        Me.rdb_Lebenspartner.UseVisualStyleBackColor = True
        '
        'rdb_verheiratet
        '
        Me.rdb_verheiratet.AutoSize = True
        Me.rdb_verheiratet.Checked = True
        Me.rdb_verheiratet.Location = New System.Drawing.Point(35, 270)
        Me.rdb_verheiratet.Name = "rdb_verheiratet"
        Me.rdb_verheiratet.Size = New System.Drawing.Size(214, 22)
        Me.rdb_verheiratet.TabIndex = 111
        Me.rdb_verheiratet.TabStop = True
        Me.rdb_verheiratet.Text = "mit Antragsteller verheiratet"
        Me.rdb_verheiratet.UseVisualStyleBackColor = True
        '
        'dtp_Ehegatte_Geburtstag
        '
        Me.dtp_Ehegatte_Geburtstag.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Ehegatte_Geburtstag.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Ehegatte_Geburtstag.Location = New System.Drawing.Point(114, 96)
        Me.dtp_Ehegatte_Geburtstag.Name = "dtp_Ehegatte_Geburtstag"
        Me.dtp_Ehegatte_Geburtstag.Size = New System.Drawing.Size(106, 21)
        Me.dtp_Ehegatte_Geburtstag.TabIndex = 110
        '
        'chk_Ehegatte_BH_berechtigt
        '
        Me.chk_Ehegatte_BH_berechtigt.AutoSize = True
        Me.chk_Ehegatte_BH_berechtigt.Location = New System.Drawing.Point(39, 183)
        Me.chk_Ehegatte_BH_berechtigt.Name = "chk_Ehegatte_BH_berechtigt"
        Me.chk_Ehegatte_BH_berechtigt.Size = New System.Drawing.Size(301, 22)
        Me.chk_Ehegatte_BH_berechtigt.TabIndex = 62
        Me.chk_Ehegatte_BH_berechtigt.Text = "beihilfeberechtigt über den Antragsteller"
        Me.chk_Ehegatte_BH_berechtigt.UseVisualStyleBackColor = True
        '
        'btn_gleicheAdresse
        '
        Me.btn_gleicheAdresse.BackColor = System.Drawing.Color.Silver
        Me.btn_gleicheAdresse.Location = New System.Drawing.Point(454, 110)
        Me.btn_gleicheAdresse.Name = "btn_gleicheAdresse"
        Me.btn_gleicheAdresse.Size = New System.Drawing.Size(152, 52)
        Me.btn_gleicheAdresse.TabIndex = 61
        Me.btn_gleicheAdresse.Text = "Adresse wie Antragsteller"
        Me.btn_gleicheAdresse.UseVisualStyleBackColor = False
        '
        'tb_Ehegatte_telefon
        '
        Me.tb_Ehegatte_telefon.Location = New System.Drawing.Point(454, 75)
        Me.tb_Ehegatte_telefon.Name = "tb_Ehegatte_telefon"
        Me.tb_Ehegatte_telefon.Size = New System.Drawing.Size(208, 26)
        Me.tb_Ehegatte_telefon.TabIndex = 60
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(386, 80)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 16)
        Me.Label30.TabIndex = 59
        Me.Label30.Text = "Telefon"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Ehegatte_Weg
        '
        Me.tb_Ehegatte_Weg.Location = New System.Drawing.Point(454, 51)
        Me.tb_Ehegatte_Weg.Name = "tb_Ehegatte_Weg"
        Me.tb_Ehegatte_Weg.Size = New System.Drawing.Size(208, 26)
        Me.tb_Ehegatte_Weg.TabIndex = 58
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(392, 55)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(48, 16)
        Me.Label31.TabIndex = 57
        Me.Label31.Text = "Straße"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Ehegatte_Ort
        '
        Me.tb_Ehegatte_Ort.Location = New System.Drawing.Point(454, 30)
        Me.tb_Ehegatte_Ort.Name = "tb_Ehegatte_Ort"
        Me.tb_Ehegatte_Ort.Size = New System.Drawing.Size(208, 26)
        Me.tb_Ehegatte_Ort.TabIndex = 56
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(404, 35)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(27, 16)
        Me.Label32.TabIndex = 55
        Me.Label32.Text = "Ort"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Ehegatte_PLZ
        '
        Me.tb_Ehegatte_PLZ.Location = New System.Drawing.Point(454, 9)
        Me.tb_Ehegatte_PLZ.MaxLength = 5
        Me.tb_Ehegatte_PLZ.Name = "tb_Ehegatte_PLZ"
        Me.tb_Ehegatte_PLZ.Size = New System.Drawing.Size(64, 26)
        Me.tb_Ehegatte_PLZ.TabIndex = 54
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(404, 14)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(32, 16)
        Me.Label33.TabIndex = 53
        Me.Label33.Text = "PLZ"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(539, 9)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(94, 16)
        Me.Label34.TabIndex = 52
        Me.Label34.Text = "Privatadresse"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Ehegatte_Erstattung_Beihilfe
        '
        Me.tb_Ehegatte_Erstattung_Beihilfe.Location = New System.Drawing.Point(427, 212)
        Me.tb_Ehegatte_Erstattung_Beihilfe.Name = "tb_Ehegatte_Erstattung_Beihilfe"
        Me.tb_Ehegatte_Erstattung_Beihilfe.Size = New System.Drawing.Size(64, 26)
        Me.tb_Ehegatte_Erstattung_Beihilfe.TabIndex = 50
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(397, 187)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(134, 16)
        Me.Label29.TabIndex = 51
        Me.Label29.Text = "Beihilfe erstattet (%)"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Ehegatte_PK
        '
        Me.tb_Ehegatte_PK.Location = New System.Drawing.Point(114, 134)
        Me.tb_Ehegatte_PK.Name = "tb_Ehegatte_PK"
        Me.tb_Ehegatte_PK.Size = New System.Drawing.Size(208, 26)
        Me.tb_Ehegatte_PK.TabIndex = 48
        '
        'tb_Ehegatte_Vorname
        '
        Me.tb_Ehegatte_Vorname.Location = New System.Drawing.Point(114, 63)
        Me.tb_Ehegatte_Vorname.Name = "tb_Ehegatte_Vorname"
        Me.tb_Ehegatte_Vorname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Ehegatte_Vorname.TabIndex = 47
        '
        'tb_Ehegatte_NachName
        '
        Me.tb_Ehegatte_NachName.Location = New System.Drawing.Point(114, 34)
        Me.tb_Ehegatte_NachName.Name = "tb_Ehegatte_NachName"
        Me.tb_Ehegatte_NachName.Size = New System.Drawing.Size(208, 26)
        Me.tb_Ehegatte_NachName.TabIndex = 46
        '
        'tb_Ehegatte_Anrede
        '
        Me.tb_Ehegatte_Anrede.Location = New System.Drawing.Point(114, 9)
        Me.tb_Ehegatte_Anrede.Name = "tb_Ehegatte_Anrede"
        Me.tb_Ehegatte_Anrede.Size = New System.Drawing.Size(208, 26)
        Me.tb_Ehegatte_Anrede.TabIndex = 45
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(24, 97)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(77, 16)
        Me.Label24.TabIndex = 44
        Me.Label24.Text = "Geburtstag"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(72, 135)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(26, 16)
        Me.Label25.TabIndex = 43
        Me.Label25.Text = "PK"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(35, 68)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 16)
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "Vorname"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(24, 38)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(73, 16)
        Me.Label27.TabIndex = 41
        Me.Label27.Text = "Nachname"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(21, 14)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(66, 16)
        Me.Label28.TabIndex = 40
        Me.Label28.Text = "Amtsbez."
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Hilfe_PKV
        '
        Me.lbl_Hilfe_PKV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Hilfe_PKV.Image = My.Resources.Resources.HLP
        Me.lbl_Hilfe_PKV.Location = New System.Drawing.Point(6, 214)
        Me.lbl_Hilfe_PKV.Name = "lbl_Hilfe_PKV"
        Me.lbl_Hilfe_PKV.Size = New System.Drawing.Size(26, 24)
        Me.lbl_Hilfe_PKV.TabIndex = 124
        '
        'btn_Impfstatus_Ehegatte
        '
        Me.btn_Impfstatus_Ehegatte.BackColor = System.Drawing.Color.Coral
        Me.btn_Impfstatus_Ehegatte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Impfstatus_Ehegatte.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Impfstatus_Ehegatte.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Impfstatus_Ehegatte.Image = CType(resources.GetObject("btn_Impfstatus_Ehegatte.Image"), System.Drawing.Image)
        Me.btn_Impfstatus_Ehegatte.Location = New System.Drawing.Point(799, 49)
        Me.btn_Impfstatus_Ehegatte.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Impfstatus_Ehegatte.Name = "btn_Impfstatus_Ehegatte"
        Me.btn_Impfstatus_Ehegatte.Size = New System.Drawing.Size(89, 80)
        Me.btn_Impfstatus_Ehegatte.TabIndex = 122
        Me.btn_Impfstatus_Ehegatte.Text = "Impfstatus"
        Me.btn_Impfstatus_Ehegatte.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Impfstatus_Ehegatte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_Impfstatus_Ehegatte.UseVisualStyleBackColor = False
        '
        'Kind1
        '
        Me.Kind1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kind1.Controls.Add(Me.btn_Kind1_löschen)
        Me.Kind1.Controls.Add(Me.Label160)
        Me.Kind1.Controls.Add(Me.grp_Adresse_Kind1)
        Me.Kind1.Controls.Add(Me.grp_Kind1_PKV)
        Me.Kind1.Controls.Add(Me.tb_Kind1_Erstattung_Vers)
        Me.Kind1.Controls.Add(Me.Label107)
        Me.Kind1.Controls.Add(Me.tb_Kind1_Erstattung_Beihilfe)
        Me.Kind1.Controls.Add(Me.Label64)
        Me.Kind1.Controls.Add(Me.dtp_Kind1_Geburtstag)
        Me.Kind1.Controls.Add(Me.chk_Kind1_Beihilfeberechtigt)
        Me.Kind1.Controls.Add(Me.Label38)
        Me.Kind1.Controls.Add(Me.tb_Kind1_Vorname)
        Me.Kind1.Controls.Add(Me.tb_Kind1_Nachname)
        Me.Kind1.Controls.Add(Me.Label35)
        Me.Kind1.Controls.Add(Me.Label36)
        Me.Kind1.Controls.Add(Me.Label37)
        Me.Kind1.Controls.Add(Me.btn_Impfstatus_Kind1)
        Me.Kind1.Location = New System.Drawing.Point(4, 27)
        Me.Kind1.Name = "Kind1"
        Me.Kind1.Padding = New System.Windows.Forms.Padding(3)
        Me.Kind1.Size = New System.Drawing.Size(927, 404)
        Me.Kind1.TabIndex = 2
        Me.Kind1.Text = "1. Kind"
        Me.Kind1.UseVisualStyleBackColor = True
        '
        'btn_Kind1_löschen
        '
        Me.btn_Kind1_löschen.Image = My.Resources.Resources.löschen48
        Me.btn_Kind1_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Kind1_löschen.Location = New System.Drawing.Point(805, 148)
        Me.btn_Kind1_löschen.Name = "btn_Kind1_löschen"
        Me.btn_Kind1_löschen.Size = New System.Drawing.Size(97, 61)
        Me.btn_Kind1_löschen.TabIndex = 157
        Me.btn_Kind1_löschen.Text = "Kind 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "löschen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_Kind1_löschen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Kind1_löschen.UseVisualStyleBackColor = True
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(783, 4)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(122, 32)
        Me.Label160.TabIndex = 155
        Me.Label160.Text = "ab und zu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Impfstatus prüfen! "
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp_Adresse_Kind1
        '
        Me.grp_Adresse_Kind1.Controls.Add(Me.btn_Adresse_Antragsteller_Kind1)
        Me.grp_Adresse_Kind1.Controls.Add(Me.tb_Telefon_Kind1)
        Me.grp_Adresse_Kind1.Controls.Add(Me.Label95)
        Me.grp_Adresse_Kind1.Controls.Add(Me.tb_Weg_Kind1)
        Me.grp_Adresse_Kind1.Controls.Add(Me.Label101)
        Me.grp_Adresse_Kind1.Controls.Add(Me.tb_Ort_Kind1)
        Me.grp_Adresse_Kind1.Controls.Add(Me.Label113)
        Me.grp_Adresse_Kind1.Controls.Add(Me.tb_PLZ_Kind1)
        Me.grp_Adresse_Kind1.Controls.Add(Me.Label114)
        Me.grp_Adresse_Kind1.Location = New System.Drawing.Point(32, 149)
        Me.grp_Adresse_Kind1.Name = "grp_Adresse_Kind1"
        Me.grp_Adresse_Kind1.Size = New System.Drawing.Size(408, 204)
        Me.grp_Adresse_Kind1.TabIndex = 135
        Me.grp_Adresse_Kind1.TabStop = False
        Me.grp_Adresse_Kind1.Text = "Adresse für eigene PKV"
        Me.grp_Adresse_Kind1.Visible = False
        '
        'btn_Adresse_Antragsteller_Kind1
        '
        Me.btn_Adresse_Antragsteller_Kind1.BackColor = System.Drawing.Color.Silver
        Me.btn_Adresse_Antragsteller_Kind1.Location = New System.Drawing.Point(169, 125)
        Me.btn_Adresse_Antragsteller_Kind1.Name = "btn_Adresse_Antragsteller_Kind1"
        Me.btn_Adresse_Antragsteller_Kind1.Size = New System.Drawing.Size(158, 58)
        Me.btn_Adresse_Antragsteller_Kind1.TabIndex = 143
        Me.btn_Adresse_Antragsteller_Kind1.Text = "Adresse wie Antragsteller"
        Me.btn_Adresse_Antragsteller_Kind1.UseVisualStyleBackColor = False
        '
        'tb_Telefon_Kind1
        '
        Me.tb_Telefon_Kind1.Location = New System.Drawing.Point(169, 87)
        Me.tb_Telefon_Kind1.Name = "tb_Telefon_Kind1"
        Me.tb_Telefon_Kind1.Size = New System.Drawing.Size(208, 26)
        Me.tb_Telefon_Kind1.TabIndex = 142
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(101, 92)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(55, 16)
        Me.Label95.TabIndex = 141
        Me.Label95.Text = "Telefon"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Weg_Kind1
        '
        Me.tb_Weg_Kind1.Location = New System.Drawing.Point(169, 63)
        Me.tb_Weg_Kind1.Name = "tb_Weg_Kind1"
        Me.tb_Weg_Kind1.Size = New System.Drawing.Size(208, 26)
        Me.tb_Weg_Kind1.TabIndex = 140
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(107, 67)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(48, 16)
        Me.Label101.TabIndex = 139
        Me.Label101.Text = "Straße"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Ort_Kind1
        '
        Me.tb_Ort_Kind1.Location = New System.Drawing.Point(169, 42)
        Me.tb_Ort_Kind1.Name = "tb_Ort_Kind1"
        Me.tb_Ort_Kind1.Size = New System.Drawing.Size(208, 26)
        Me.tb_Ort_Kind1.TabIndex = 138
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(119, 47)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(27, 16)
        Me.Label113.TabIndex = 137
        Me.Label113.Text = "Ort"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_PLZ_Kind1
        '
        Me.tb_PLZ_Kind1.Location = New System.Drawing.Point(169, 21)
        Me.tb_PLZ_Kind1.MaxLength = 5
        Me.tb_PLZ_Kind1.Name = "tb_PLZ_Kind1"
        Me.tb_PLZ_Kind1.Size = New System.Drawing.Size(64, 26)
        Me.tb_PLZ_Kind1.TabIndex = 136
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(119, 26)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(32, 16)
        Me.Label114.TabIndex = 135
        Me.Label114.Text = "PLZ"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp_Kind1_PKV
        '
        Me.grp_Kind1_PKV.Controls.Add(Me.lbl_Vers_Kind1)
        Me.grp_Kind1_PKV.Controls.Add(Me.rdb_Kind1_eigene_PKV)
        Me.grp_Kind1_PKV.Controls.Add(Me.lbl_INFO_KV1)
        Me.grp_Kind1_PKV.Controls.Add(Me.rdb_Kind1_PKV_Ehegatte)
        Me.grp_Kind1_PKV.Controls.Add(Me.rdb_Kind1_PKV_Antragsteller)
        Me.grp_Kind1_PKV.Location = New System.Drawing.Point(473, 15)
        Me.grp_Kind1_PKV.Name = "grp_Kind1_PKV"
        Me.grp_Kind1_PKV.Size = New System.Drawing.Size(249, 199)
        Me.grp_Kind1_PKV.TabIndex = 125
        Me.grp_Kind1_PKV.TabStop = False
        Me.grp_Kind1_PKV.Text = "Welche Krankenversicherung?"
        '
        'lbl_Vers_Kind1
        '
        Me.lbl_Vers_Kind1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Vers_Kind1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vers_Kind1.Location = New System.Drawing.Point(23, 122)
        Me.lbl_Vers_Kind1.Name = "lbl_Vers_Kind1"
        Me.lbl_Vers_Kind1.Size = New System.Drawing.Size(220, 24)
        Me.lbl_Vers_Kind1.TabIndex = 133
        Me.lbl_Vers_Kind1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdb_Kind1_eigene_PKV
        '
        Me.rdb_Kind1_eigene_PKV.AutoSize = True
        Me.rdb_Kind1_eigene_PKV.Location = New System.Drawing.Point(23, 98)
        Me.rdb_Kind1_eigene_PKV.Name = "rdb_Kind1_eigene_PKV"
        Me.rdb_Kind1_eigene_PKV.Size = New System.Drawing.Size(111, 22)
        Me.rdb_Kind1_eigene_PKV.TabIndex = 127
        Me.rdb_Kind1_eigene_PKV.Text = "eigene PKV"
        Me.rdb_Kind1_eigene_PKV.UseVisualStyleBackColor = True
        '
        'lbl_INFO_KV1
        '
        Me.lbl_INFO_KV1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_INFO_KV1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_INFO_KV1.Image = CType(resources.GetObject("lbl_INFO_KV1.Image"), System.Drawing.Image)
        Me.lbl_INFO_KV1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_INFO_KV1.Location = New System.Drawing.Point(23, 159)
        Me.lbl_INFO_KV1.Name = "lbl_INFO_KV1"
        Me.lbl_INFO_KV1.Size = New System.Drawing.Size(182, 34)
        Me.lbl_INFO_KV1.TabIndex = 126
        Me.lbl_INFO_KV1.Text = "unterschiedliche PKV"
        Me.lbl_INFO_KV1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdb_Kind1_PKV_Ehegatte
        '
        Me.rdb_Kind1_PKV_Ehegatte.AutoSize = True
        Me.rdb_Kind1_PKV_Ehegatte.Location = New System.Drawing.Point(23, 66)
        Me.rdb_Kind1_PKV_Ehegatte.Name = "rdb_Kind1_PKV_Ehegatte"
        Me.rdb_Kind1_PKV_Ehegatte.Size = New System.Drawing.Size(186, 22)
        Me.rdb_Kind1_PKV_Ehegatte.TabIndex = 125
        Me.rdb_Kind1_PKV_Ehegatte.Text = "versichert bei Ehegatte"
        Me.rdb_Kind1_PKV_Ehegatte.UseVisualStyleBackColor = True
        '
        'rdb_Kind1_PKV_Antragsteller
        '
        Me.rdb_Kind1_PKV_Antragsteller.AutoSize = True
        Me.rdb_Kind1_PKV_Antragsteller.Checked = True
        Me.rdb_Kind1_PKV_Antragsteller.Location = New System.Drawing.Point(23, 34)
        Me.rdb_Kind1_PKV_Antragsteller.Name = "rdb_Kind1_PKV_Antragsteller"
        Me.rdb_Kind1_PKV_Antragsteller.Size = New System.Drawing.Size(209, 22)
        Me.rdb_Kind1_PKV_Antragsteller.TabIndex = 124
        Me.rdb_Kind1_PKV_Antragsteller.TabStop = True
        Me.rdb_Kind1_PKV_Antragsteller.Text = "versichert bei Antragsteller"
        Me.rdb_Kind1_PKV_Antragsteller.UseVisualStyleBackColor = True
        '
        'tb_Kind1_Erstattung_Vers
        '
        Me.tb_Kind1_Erstattung_Vers.Location = New System.Drawing.Point(658, 311)
        Me.tb_Kind1_Erstattung_Vers.Name = "tb_Kind1_Erstattung_Vers"
        Me.tb_Kind1_Erstattung_Vers.Size = New System.Drawing.Size(64, 26)
        Me.tb_Kind1_Erstattung_Vers.TabIndex = 114
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(632, 288)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(116, 16)
        Me.Label107.TabIndex = 115
        Me.Label107.Text = "Vers. erstattet (%)"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Kind1_Erstattung_Beihilfe
        '
        Me.tb_Kind1_Erstattung_Beihilfe.Location = New System.Drawing.Point(496, 311)
        Me.tb_Kind1_Erstattung_Beihilfe.Name = "tb_Kind1_Erstattung_Beihilfe"
        Me.tb_Kind1_Erstattung_Beihilfe.Size = New System.Drawing.Size(64, 26)
        Me.tb_Kind1_Erstattung_Beihilfe.TabIndex = 112
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(470, 288)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(134, 16)
        Me.Label64.TabIndex = 113
        Me.Label64.Text = "Beihilfe erstattet (%)"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtp_Kind1_Geburtstag
        '
        Me.dtp_Kind1_Geburtstag.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Kind1_Geburtstag.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Kind1_Geburtstag.Location = New System.Drawing.Point(168, 51)
        Me.dtp_Kind1_Geburtstag.Name = "dtp_Kind1_Geburtstag"
        Me.dtp_Kind1_Geburtstag.Size = New System.Drawing.Size(106, 21)
        Me.dtp_Kind1_Geburtstag.TabIndex = 111
        '
        'chk_Kind1_Beihilfeberechtigt
        '
        Me.chk_Kind1_Beihilfeberechtigt.AutoSize = True
        Me.chk_Kind1_Beihilfeberechtigt.Location = New System.Drawing.Point(472, 250)
        Me.chk_Kind1_Beihilfeberechtigt.Name = "chk_Kind1_Beihilfeberechtigt"
        Me.chk_Kind1_Beihilfeberechtigt.Size = New System.Drawing.Size(301, 22)
        Me.chk_Kind1_Beihilfeberechtigt.TabIndex = 63
        Me.chk_Kind1_Beihilfeberechtigt.Text = "beihilfeberechtigt über den Antragsteller"
        Me.chk_Kind1_Beihilfeberechtigt.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(117, 82)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(308, 16)
        Me.Label38.TabIndex = 56
        Me.Label38.Text = "Nachname nur wenn vom Antragsteller abweicht"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Kind1_Vorname
        '
        Me.tb_Kind1_Vorname.Location = New System.Drawing.Point(168, 15)
        Me.tb_Kind1_Vorname.Name = "tb_Kind1_Vorname"
        Me.tb_Kind1_Vorname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Kind1_Vorname.TabIndex = 54
        '
        'tb_Kind1_Nachname
        '
        Me.tb_Kind1_Nachname.Location = New System.Drawing.Point(172, 100)
        Me.tb_Kind1_Nachname.Name = "tb_Kind1_Nachname"
        Me.tb_Kind1_Nachname.Size = New System.Drawing.Size(208, 26)
        Me.tb_Kind1_Nachname.TabIndex = 56
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(78, 48)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 16)
        Me.Label35.TabIndex = 52
        Me.Label35.Text = "Geburtstag"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(89, 19)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 16)
        Me.Label36.TabIndex = 51
        Me.Label36.Text = "Vorname"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(78, 105)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(73, 16)
        Me.Label37.TabIndex = 50
        Me.Label37.Text = "Nachname"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_Impfstatus_Kind1
        '
        Me.btn_Impfstatus_Kind1.BackColor = System.Drawing.Color.Coral
        Me.btn_Impfstatus_Kind1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Impfstatus_Kind1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Impfstatus_Kind1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Impfstatus_Kind1.Image = CType(resources.GetObject("btn_Impfstatus_Kind1.Image"), System.Drawing.Image)
        Me.btn_Impfstatus_Kind1.Location = New System.Drawing.Point(804, 41)
        Me.btn_Impfstatus_Kind1.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Impfstatus_Kind1.Name = "btn_Impfstatus_Kind1"
        Me.btn_Impfstatus_Kind1.Size = New System.Drawing.Size(89, 80)
        Me.btn_Impfstatus_Kind1.TabIndex = 122
        Me.btn_Impfstatus_Kind1.Text = "Impfstatus"
        Me.btn_Impfstatus_Kind1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Impfstatus_Kind1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_Impfstatus_Kind1.UseVisualStyleBackColor = False
        '
        'Kind2
        '
        Me.Kind2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kind2.Controls.Add(Me.btn_Kind2_löschen)
        Me.Kind2.Controls.Add(Me.Label161)
        Me.Kind2.Controls.Add(Me.grp_Adresse_Kind2)
        Me.Kind2.Controls.Add(Me.grp_Kind2_PKV)
        Me.Kind2.Controls.Add(Me.tb_Kind2_Erstattung_Vers)
        Me.Kind2.Controls.Add(Me.Label108)
        Me.Kind2.Controls.Add(Me.tb_Kind2_Erstattung_Beihilfe)
        Me.Kind2.Controls.Add(Me.Label67)
        Me.Kind2.Controls.Add(Me.dtp_Kind2_Geburtstag)
        Me.Kind2.Controls.Add(Me.chk_Kind2_Beihilfeberechtigt)
        Me.Kind2.Controls.Add(Me.Label39)
        Me.Kind2.Controls.Add(Me.tb_Kind2_Vorname)
        Me.Kind2.Controls.Add(Me.tb_Kind2_Nachname)
        Me.Kind2.Controls.Add(Me.Label40)
        Me.Kind2.Controls.Add(Me.Label41)
        Me.Kind2.Controls.Add(Me.Label42)
        Me.Kind2.Controls.Add(Me.btn_Impfstatus_Kind2)
        Me.Kind2.Location = New System.Drawing.Point(4, 27)
        Me.Kind2.Name = "Kind2"
        Me.Kind2.Padding = New System.Windows.Forms.Padding(3)
        Me.Kind2.Size = New System.Drawing.Size(927, 404)
        Me.Kind2.TabIndex = 3
        Me.Kind2.Text = "2. Kind"
        Me.Kind2.UseVisualStyleBackColor = True
        '
        'btn_Kind2_löschen
        '
        Me.btn_Kind2_löschen.Image = My.Resources.Resources.löschen48
        Me.btn_Kind2_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Kind2_löschen.Location = New System.Drawing.Point(815, 134)
        Me.btn_Kind2_löschen.Name = "btn_Kind2_löschen"
        Me.btn_Kind2_löschen.Size = New System.Drawing.Size(97, 61)
        Me.btn_Kind2_löschen.TabIndex = 158
        Me.btn_Kind2_löschen.Text = "Kind 2 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "löschen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_Kind2_löschen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Kind2_löschen.UseVisualStyleBackColor = True
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(794, 9)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(122, 32)
        Me.Label161.TabIndex = 155
        Me.Label161.Text = "ab und zu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Impfstatus prüfen! "
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp_Adresse_Kind2
        '
        Me.grp_Adresse_Kind2.Controls.Add(Me.btn_Adresse_Antragsteller_Kind2)
        Me.grp_Adresse_Kind2.Controls.Add(Me.tb_Telefon_Kind2)

    End Sub

End Class
