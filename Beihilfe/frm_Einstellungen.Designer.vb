<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Einstellungen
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
        Me.grp_Sicherungspfad = New System.Windows.Forms.GroupBox()
        Me.tb_AnzahlDatenSicherungen = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.lbl_Sicherungspfad = New System.Windows.Forms.Label()
        Me.btn_Sicherungspfad_Wählen = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.tb_km_Pauschale = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_Nutzer1 = New System.Windows.Forms.Label()
        Me.lbl_Nutzer2 = New System.Windows.Forms.Label()
        Me.chk_Benachrichtigung_fällige_Rechnungen = New System.Windows.Forms.CheckBox()
        Me.grp_Scanverzeichnis = New System.Windows.Forms.GroupBox()
        Me.btn_PfadScanverzeichnis_löschen = New System.Windows.Forms.Button()
        Me.lbl_Scanverzeichnis = New System.Windows.Forms.Label()
        Me.btn_Scanverzeichnis_wählen = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chk_DG_Drucken = New System.Windows.Forms.CheckBox()
        Me.grp_Cloud = New System.Windows.Forms.GroupBox()
        Me.btn_Cloudverzeichnis_löschen = New System.Windows.Forms.Button()
        Me.lbl_Cloudverzeichnis = New System.Windows.Forms.Label()
        Me.btn_Cloud_wählen = New System.Windows.Forms.Button()
        Me.btn_Hilfe_outlook = New System.Windows.Forms.Button()
        Me.btn_Hilfe = New System.Windows.Forms.Button()
        Me.btn_Hilfe_Mehrnutzer = New System.Windows.Forms.Button()
        Me.btn_Fernwartung = New System.Windows.Forms.Button()
        Me.btn_Einstellungen_schließen = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.chk_Outlook_nutzen = New System.Windows.Forms.CheckBox()
        Me.grp_Datenverzeichnis = New System.Windows.Forms.GroupBox()
        Me.btn_Datenverzeichnis_Standard = New System.Windows.Forms.Button()
        Me.lbl_Datenverzeichnis = New System.Windows.Forms.Label()
        Me.btn_Datenverzeichnis_wählen = New System.Windows.Forms.Button()
        Me.lbl_info = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn_Nutzer2_anlegen = New System.Windows.Forms.Button()
        Me.btn_Nutzer2_löschen = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rdb_Überweisungsdatei_WiesoMeinGeld = New System.Windows.Forms.RadioButton()
        Me.rdb_Überweisungsdatei_keine = New System.Windows.Forms.RadioButton()
        Me.tb_Standardbrief = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tb_Kompaktbrief = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tb_Großbrief = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chk_Verschlüsseln = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.grp_Sicherungspfad.SuspendLayout()
        Me.grp_Scanverzeichnis.SuspendLayout()
        Me.grp_Cloud.SuspendLayout()
        Me.grp_Datenverzeichnis.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grp_Sicherungspfad
        '
        Me.grp_Sicherungspfad.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grp_Sicherungspfad.Controls.Add(Me.tb_AnzahlDatenSicherungen)
        Me.grp_Sicherungspfad.Controls.Add(Me.Label66)
        Me.grp_Sicherungspfad.Controls.Add(Me.lbl_Sicherungspfad)
        Me.grp_Sicherungspfad.Controls.Add(Me.btn_Sicherungspfad_Wählen)
        Me.grp_Sicherungspfad.Controls.Add(Me.Label65)
        Me.grp_Sicherungspfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Sicherungspfad.Location = New System.Drawing.Point(12, 356)
        Me.grp_Sicherungspfad.Name = "grp_Sicherungspfad"
        Me.grp_Sicherungspfad.Size = New System.Drawing.Size(800, 90)
        Me.grp_Sicherungspfad.TabIndex = 116
        Me.grp_Sicherungspfad.TabStop = False
        Me.grp_Sicherungspfad.Text = "Einstellungen für die automatischen Datensicherungen"
        '
        'tb_AnzahlDatenSicherungen
        '
        Me.tb_AnzahlDatenSicherungen.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_AnzahlDatenSicherungen.Location = New System.Drawing.Point(10, 57)
        Me.tb_AnzahlDatenSicherungen.Name = "tb_AnzahlDatenSicherungen"
        Me.tb_AnzahlDatenSicherungen.Size = New System.Drawing.Size(47, 29)
        Me.tb_AnzahlDatenSicherungen.TabIndex = 47
        Me.tb_AnzahlDatenSicherungen.Text = "5"
        Me.tb_AnzahlDatenSicherungen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(7, 20)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(123, 32)
        Me.Label66.TabIndex = 46
        Me.Label66.Text = "Anzahl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datensicherungen"
        '
        'lbl_Sicherungspfad
        '
        Me.lbl_Sicherungspfad.BackColor = System.Drawing.Color.White
        Me.lbl_Sicherungspfad.Location = New System.Drawing.Point(141, 65)
        Me.lbl_Sicherungspfad.Name = "lbl_Sicherungspfad"
        Me.lbl_Sicherungspfad.Size = New System.Drawing.Size(639, 17)
        Me.lbl_Sicherungspfad.TabIndex = 6
        Me.lbl_Sicherungspfad.Text = "Sicherungspfad"
        '
        'btn_Sicherungspfad_Wählen
        '
        Me.btn_Sicherungspfad_Wählen.AutoSize = True
        Me.btn_Sicherungspfad_Wählen.BackColor = System.Drawing.Color.Silver
        Me.btn_Sicherungspfad_Wählen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Sicherungspfad_Wählen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sicherungspfad_Wählen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Sicherungspfad_Wählen.Location = New System.Drawing.Point(144, 20)
        Me.btn_Sicherungspfad_Wählen.Name = "btn_Sicherungspfad_Wählen"
        Me.btn_Sicherungspfad_Wählen.Size = New System.Drawing.Size(66, 37)
        Me.btn_Sicherungspfad_Wählen.TabIndex = 5
        Me.btn_Sicherungspfad_Wählen.TabStop = False
        Me.btn_Sicherungspfad_Wählen.Text = "wählen"
        Me.btn_Sicherungspfad_Wählen.UseVisualStyleBackColor = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(215, 36)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(413, 16)
        Me.Label65.TabIndex = 4
        Me.Label65.Text = "Sicherungsverzeichnis für automatische Datensicherungen:"
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'tb_km_Pauschale
        '
        Me.tb_km_Pauschale.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_km_Pauschale.Location = New System.Drawing.Point(1073, 192)
        Me.tb_km_Pauschale.Name = "tb_km_Pauschale"
        Me.tb_km_Pauschale.Size = New System.Drawing.Size(54, 26)
        Me.tb_km_Pauschale.TabIndex = 119
        Me.tb_km_Pauschale.TabStop = False
        Me.tb_km_Pauschale.Text = "00,00"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(877, 189)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(164, 32)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "KM Pauschale für PKW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "für Arztbesuche usw."
        '
        'lbl_Nutzer1
        '
        Me.lbl_Nutzer1.BackColor = System.Drawing.Color.White
        Me.lbl_Nutzer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Nutzer1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Nutzer1.Location = New System.Drawing.Point(514, 93)
        Me.lbl_Nutzer1.Name = "lbl_Nutzer1"
        Me.lbl_Nutzer1.Size = New System.Drawing.Size(250, 20)
        Me.lbl_Nutzer1.TabIndex = 123
        Me.lbl_Nutzer1.Text = "Nutzer 1:"
        '
        'lbl_Nutzer2
        '
        Me.lbl_Nutzer2.BackColor = System.Drawing.Color.White
        Me.lbl_Nutzer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Nutzer2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Nutzer2.Location = New System.Drawing.Point(514, 125)
        Me.lbl_Nutzer2.Name = "lbl_Nutzer2"
        Me.lbl_Nutzer2.Size = New System.Drawing.Size(250, 20)
        Me.lbl_Nutzer2.TabIndex = 124
        Me.lbl_Nutzer2.Text = "nicht angelegt"
        '
        'chk_Benachrichtigung_fällige_Rechnungen
        '
        Me.chk_Benachrichtigung_fällige_Rechnungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Benachrichtigung_fällige_Rechnungen.Location = New System.Drawing.Point(910, 108)
        Me.chk_Benachrichtigung_fällige_Rechnungen.Name = "chk_Benachrichtigung_fällige_Rechnungen"
        Me.chk_Benachrichtigung_fällige_Rechnungen.Size = New System.Drawing.Size(330, 57)
        Me.chk_Benachrichtigung_fällige_Rechnungen.TabIndex = 125
        Me.chk_Benachrichtigung_fällige_Rechnungen.TabStop = False
        Me.chk_Benachrichtigung_fällige_Rechnungen.Text = "Benachrichtigung über fällige Rechnungen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "beim Comput" &
    "erstart (Terminüberwachung)"
        Me.chk_Benachrichtigung_fällige_Rechnungen.UseVisualStyleBackColor = True
        '
        'grp_Scanverzeichnis
        '
        Me.grp_Scanverzeichnis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grp_Scanverzeichnis.Controls.Add(Me.btn_PfadScanverzeichnis_löschen)
        Me.grp_Scanverzeichnis.Controls.Add(Me.lbl_Scanverzeichnis)
        Me.grp_Scanverzeichnis.Controls.Add(Me.btn_Scanverzeichnis_wählen)
        Me.grp_Scanverzeichnis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Scanverzeichnis.Location = New System.Drawing.Point(12, 452)
        Me.grp_Scanverzeichnis.Name = "grp_Scanverzeichnis"
        Me.grp_Scanverzeichnis.Size = New System.Drawing.Size(800, 91)
        Me.grp_Scanverzeichnis.TabIndex = 127
        Me.grp_Scanverzeichnis.TabStop = False
        Me.grp_Scanverzeichnis.Text = "Verzeichnis gescannte Dokumente"
        '
        'btn_PfadScanverzeichnis_löschen
        '
        Me.btn_PfadScanverzeichnis_löschen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_PfadScanverzeichnis_löschen.BackColor = System.Drawing.Color.Silver
        Me.btn_PfadScanverzeichnis_löschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_PfadScanverzeichnis_löschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PfadScanverzeichnis_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_PfadScanverzeichnis_löschen.Location = New System.Drawing.Point(14, 56)
        Me.btn_PfadScanverzeichnis_löschen.Name = "btn_PfadScanverzeichnis_löschen"
        Me.btn_PfadScanverzeichnis_löschen.Size = New System.Drawing.Size(75, 29)
        Me.btn_PfadScanverzeichnis_löschen.TabIndex = 8
        Me.btn_PfadScanverzeichnis_löschen.TabStop = False
        Me.btn_PfadScanverzeichnis_löschen.Text = "löschen"
        Me.btn_PfadScanverzeichnis_löschen.UseVisualStyleBackColor = False
        '
        'lbl_Scanverzeichnis
        '
        Me.lbl_Scanverzeichnis.BackColor = System.Drawing.Color.White
        Me.lbl_Scanverzeichnis.Location = New System.Drawing.Point(95, 29)
        Me.lbl_Scanverzeichnis.Name = "lbl_Scanverzeichnis"
        Me.lbl_Scanverzeichnis.Size = New System.Drawing.Size(685, 17)
        Me.lbl_Scanverzeichnis.TabIndex = 6
        Me.lbl_Scanverzeichnis.Text = "noch kein Scanverzeichnis gewählt"
        '
        'btn_Scanverzeichnis_wählen
        '
        Me.btn_Scanverzeichnis_wählen.AutoSize = True
        Me.btn_Scanverzeichnis_wählen.BackColor = System.Drawing.Color.Silver
        Me.btn_Scanverzeichnis_wählen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Scanverzeichnis_wählen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Scanverzeichnis_wählen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Scanverzeichnis_wählen.Location = New System.Drawing.Point(14, 20)
        Me.btn_Scanverzeichnis_wählen.Name = "btn_Scanverzeichnis_wählen"
        Me.btn_Scanverzeichnis_wählen.Size = New System.Drawing.Size(75, 33)
        Me.btn_Scanverzeichnis_wählen.TabIndex = 5
        Me.btn_Scanverzeichnis_wählen.TabStop = False
        Me.btn_Scanverzeichnis_wählen.Text = "wählen"
        Me.btn_Scanverzeichnis_wählen.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(816, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(191, 24)
        Me.Label1.TabIndex = 130
        Me.Label1.Text = "weitere Einstellungen"
        '
        'chk_DG_Drucken
        '
        Me.chk_DG_Drucken.BackColor = System.Drawing.SystemColors.Control
        Me.chk_DG_Drucken.Checked = True
        Me.chk_DG_Drucken.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_DG_Drucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_DG_Drucken.Location = New System.Drawing.Point(844, 45)
        Me.chk_DG_Drucken.Name = "chk_DG_Drucken"
        Me.chk_DG_Drucken.Size = New System.Drawing.Size(318, 58)
        Me.chk_DG_Drucken.TabIndex = 133
        Me.chk_DG_Drucken.TabStop = False
        Me.chk_DG_Drucken.Text = "DG/Amtsbezeichnung auch in Schreiben an die Versicherung drucken (z.B. im Absende" &
    "r)"
        Me.chk_DG_Drucken.UseVisualStyleBackColor = False
        '
        'grp_Cloud
        '
        Me.grp_Cloud.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grp_Cloud.Controls.Add(Me.btn_Cloudverzeichnis_löschen)
        Me.grp_Cloud.Controls.Add(Me.lbl_Cloudverzeichnis)
        Me.grp_Cloud.Controls.Add(Me.btn_Cloud_wählen)
        Me.grp_Cloud.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Cloud.Location = New System.Drawing.Point(12, 268)
        Me.grp_Cloud.Name = "grp_Cloud"
        Me.grp_Cloud.Size = New System.Drawing.Size(800, 80)
        Me.grp_Cloud.TabIndex = 134
        Me.grp_Cloud.TabStop = False
        Me.grp_Cloud.Text = "Verzeichnis Cloudverzeichnis für Rezepte usw. zur Nutzung auf Smartphones"
        '
        'btn_Cloudverzeichnis_löschen
        '
        Me.btn_Cloudverzeichnis_löschen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_Cloudverzeichnis_löschen.BackColor = System.Drawing.Color.Silver
        Me.btn_Cloudverzeichnis_löschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Cloudverzeichnis_löschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Cloudverzeichnis_löschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Cloudverzeichnis_löschen.Location = New System.Drawing.Point(10, 47)
        Me.btn_Cloudverzeichnis_löschen.Name = "btn_Cloudverzeichnis_löschen"
        Me.btn_Cloudverzeichnis_löschen.Size = New System.Drawing.Size(83, 29)
        Me.btn_Cloudverzeichnis_löschen.TabIndex = 7
        Me.btn_Cloudverzeichnis_löschen.TabStop = False
        Me.btn_Cloudverzeichnis_löschen.Text = "löschen"
        Me.btn_Cloudverzeichnis_löschen.UseVisualStyleBackColor = False
        '
        'lbl_Cloudverzeichnis
        '
        Me.lbl_Cloudverzeichnis.BackColor = System.Drawing.Color.White
        Me.lbl_Cloudverzeichnis.Location = New System.Drawing.Point(107, 27)
        Me.lbl_Cloudverzeichnis.Name = "lbl_Cloudverzeichnis"
        Me.lbl_Cloudverzeichnis.Size = New System.Drawing.Size(658, 17)
        Me.lbl_Cloudverzeichnis.TabIndex = 6
        '
        'btn_Cloud_wählen
        '
        Me.btn_Cloud_wählen.AutoSize = True
        Me.btn_Cloud_wählen.BackColor = System.Drawing.Color.Silver
        Me.btn_Cloud_wählen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Cloud_wählen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Cloud_wählen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Cloud_wählen.Location = New System.Drawing.Point(10, 21)
        Me.btn_Cloud_wählen.Name = "btn_Cloud_wählen"
        Me.btn_Cloud_wählen.Size = New System.Drawing.Size(83, 29)
        Me.btn_Cloud_wählen.TabIndex = 5
        Me.btn_Cloud_wählen.TabStop = False
        Me.btn_Cloud_wählen.Text = "wählen"
        Me.btn_Cloud_wählen.UseVisualStyleBackColor = False
        '
        'btn_Hilfe_outlook
        '
        Me.btn_Hilfe_outlook.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Hilfe_outlook.Cursor = System.Windows.Forms.Cursors.Help
        Me.btn_Hilfe_outlook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hilfe_outlook.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Hilfe_outlook.Image = My.Resources.Resources.Info48
        Me.btn_Hilfe_outlook.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Hilfe_outlook.Location = New System.Drawing.Point(864, 112)
        Me.btn_Hilfe_outlook.Name = "btn_Hilfe_outlook"
        Me.btn_Hilfe_outlook.Size = New System.Drawing.Size(40, 40)
        Me.btn_Hilfe_outlook.TabIndex = 132
        Me.btn_Hilfe_outlook.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Hilfe_outlook.UseVisualStyleBackColor = False
        '
        'btn_Hilfe
        '
        Me.btn_Hilfe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Hilfe.Cursor = System.Windows.Forms.Cursors.Help
        Me.btn_Hilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Hilfe.Image = My.Resources.Resources.Fragezeichen48
        Me.btn_Hilfe.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Hilfe.Location = New System.Drawing.Point(95, 12)
        Me.btn_Hilfe.Name = "btn_Hilfe"
        Me.btn_Hilfe.Size = New System.Drawing.Size(70, 59)
        Me.btn_Hilfe.TabIndex = 128
        Me.btn_Hilfe.Text = "Hilfe"
        Me.btn_Hilfe.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Hilfe.UseVisualStyleBackColor = False
        '
        'btn_Hilfe_Mehrnutzer
        '
        Me.btn_Hilfe_Mehrnutzer.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Hilfe_Mehrnutzer.Cursor = System.Windows.Forms.Cursors.Help
        Me.btn_Hilfe_Mehrnutzer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Hilfe_Mehrnutzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Hilfe_Mehrnutzer.Image = My.Resources.Resources.Info48
        Me.btn_Hilfe_Mehrnutzer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Hilfe_Mehrnutzer.Location = New System.Drawing.Point(16, 94)
        Me.btn_Hilfe_Mehrnutzer.Name = "btn_Hilfe_Mehrnutzer"
        Me.btn_Hilfe_Mehrnutzer.Size = New System.Drawing.Size(135, 58)
        Me.btn_Hilfe_Mehrnutzer.TabIndex = 121
        Me.btn_Hilfe_Mehrnutzer.Text = "Hilfe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mehrnutzer-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "funktion"
        Me.btn_Hilfe_Mehrnutzer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Hilfe_Mehrnutzer.UseVisualStyleBackColor = False
        '
        'btn_Fernwartung
        '
        Me.btn_Fernwartung.BackColor = System.Drawing.Color.LightYellow
        Me.btn_Fernwartung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Fernwartung.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Fernwartung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Fernwartung.Image = My.Resources.Resources.Fernwartung48x48
        Me.btn_Fernwartung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Fernwartung.Location = New System.Drawing.Point(226, 12)
        Me.btn_Fernwartung.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Fernwartung.Name = "btn_Fernwartung"
        Me.btn_Fernwartung.Size = New System.Drawing.Size(122, 59)
        Me.btn_Fernwartung.TabIndex = 117
        Me.btn_Fernwartung.Text = "Fern-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "wartung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "starten"
        Me.btn_Fernwartung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Fernwartung.UseVisualStyleBackColor = False
        '
        'btn_Einstellungen_schließen
        '
        Me.btn_Einstellungen_schließen.BackColor = System.Drawing.Color.Silver
        Me.btn_Einstellungen_schließen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Einstellungen_schließen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Einstellungen_schließen.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Einstellungen_schließen.Image = My.Resources.Resources.Pfeil_links_48x48
        Me.btn_Einstellungen_schließen.Location = New System.Drawing.Point(13, 13)
        Me.btn_Einstellungen_schließen.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Einstellungen_schließen.Name = "btn_Einstellungen_schließen"
        Me.btn_Einstellungen_schließen.Size = New System.Drawing.Size(66, 59)
        Me.btn_Einstellungen_schließen.TabIndex = 115
        Me.btn_Einstellungen_schließen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_Einstellungen_schließen.UseVisualStyleBackColor = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1302, 570)
        Me.ShapeContainer1.TabIndex = 135
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Location = New System.Drawing.Point(825, 83)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(200, 3)
        '
        'chk_Outlook_nutzen
        '
        Me.chk_Outlook_nutzen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Outlook_nutzen.Location = New System.Drawing.Point(880, 224)
        Me.chk_Outlook_nutzen.Name = "chk_Outlook_nutzen"
        Me.chk_Outlook_nutzen.Size = New System.Drawing.Size(330, 57)
        Me.chk_Outlook_nutzen.TabIndex = 136
        Me.chk_Outlook_nutzen.TabStop = False
        Me.chk_Outlook_nutzen.Text = "Outlook-Kalender für fällige Rechnungen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " nutzen"
        Me.chk_Outlook_nutzen.UseVisualStyleBackColor = True
        '
        'grp_Datenverzeichnis
        '
        Me.grp_Datenverzeichnis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grp_Datenverzeichnis.Controls.Add(Me.btn_Datenverzeichnis_Standard)
        Me.grp_Datenverzeichnis.Controls.Add(Me.lbl_Datenverzeichnis)
        Me.grp_Datenverzeichnis.Controls.Add(Me.btn_Datenverzeichnis_wählen)
        Me.grp_Datenverzeichnis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Datenverzeichnis.Location = New System.Drawing.Point(16, 171)
        Me.grp_Datenverzeichnis.Name = "grp_Datenverzeichnis"
        Me.grp_Datenverzeichnis.Size = New System.Drawing.Size(800, 80)
        Me.grp_Datenverzeichnis.TabIndex = 137
        Me.grp_Datenverzeichnis.TabStop = False
        Me.grp_Datenverzeichnis.Text = "Verzeichnis Daten  "
        '
        'btn_Datenverzeichnis_Standard
        '
        Me.btn_Datenverzeichnis_Standard.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_Datenverzeichnis_Standard.BackColor = System.Drawing.Color.Silver
        Me.btn_Datenverzeichnis_Standard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Datenverzeichnis_Standard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Datenverzeichnis_Standard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Datenverzeichnis_Standard.Location = New System.Drawing.Point(10, 47)
        Me.btn_Datenverzeichnis_Standard.Name = "btn_Datenverzeichnis_Standard"
        Me.btn_Datenverzeichnis_Standard.Size = New System.Drawing.Size(83, 29)
        Me.btn_Datenverzeichnis_Standard.TabIndex = 7
        Me.btn_Datenverzeichnis_Standard.TabStop = False
        Me.btn_Datenverzeichnis_Standard.Text = "Standard"
        Me.btn_Datenverzeichnis_Standard.UseVisualStyleBackColor = False
        '
        'lbl_Datenverzeichnis
        '
        Me.lbl_Datenverzeichnis.BackColor = System.Drawing.Color.White
        Me.lbl_Datenverzeichnis.Location = New System.Drawing.Point(107, 27)
        Me.lbl_Datenverzeichnis.Name = "lbl_Datenverzeichnis"
        Me.lbl_Datenverzeichnis.Size = New System.Drawing.Size(658, 17)
        Me.lbl_Datenverzeichnis.TabIndex = 6
        '
        'btn_Datenverzeichnis_wählen
        '
        Me.btn_Datenverzeichnis_wählen.AutoSize = True
        Me.btn_Datenverzeichnis_wählen.BackColor = System.Drawing.Color.Silver
        Me.btn_Datenverzeichnis_wählen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Datenverzeichnis_wählen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Datenverzeichnis_wählen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Datenverzeichnis_wählen.Location = New System.Drawing.Point(10, 21)
        Me.btn_Datenverzeichnis_wählen.Name = "btn_Datenverzeichnis_wählen"
        Me.btn_Datenverzeichnis_wählen.Size = New System.Drawing.Size(83, 29)
        Me.btn_Datenverzeichnis_wählen.TabIndex = 5
        Me.btn_Datenverzeichnis_wählen.TabStop = False
        Me.btn_Datenverzeichnis_wählen.Text = "wählen"
        Me.btn_Datenverzeichnis_wählen.UseVisualStyleBackColor = False
        '
        'lbl_info
        '
        Me.lbl_info.AutoSize = True
        Me.lbl_info.BackColor = System.Drawing.Color.Bisque
        Me.lbl_info.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_info.Location = New System.Drawing.Point(412, 13)
        Me.lbl_info.Name = "lbl_info"
        Me.lbl_info.Size = New System.Drawing.Size(251, 48)
        Me.lbl_info.TabIndex = 138
        Me.lbl_info.Text = "Funktion wird ausgeführt......." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bitte warten"
        Me.lbl_info.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(160, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(336, 16)
        Me.Label3.TabIndex = 139
        Me.Label3.Text = "1. Antragsteller/in mit eigenem Beihilfeanspruch"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(160, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(336, 16)
        Me.Label4.TabIndex = 140
        Me.Label4.Text = "2. Antragsteller/in mit eigenem Beihilfeanspruch"
        '
        'btn_Nutzer2_anlegen
        '
        Me.btn_Nutzer2_anlegen.AutoSize = True
        Me.btn_Nutzer2_anlegen.BackColor = System.Drawing.Color.Silver
        Me.btn_Nutzer2_anlegen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Nutzer2_anlegen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Nutzer2_anlegen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Nutzer2_anlegen.Location = New System.Drawing.Point(176, 146)
        Me.btn_Nutzer2_anlegen.Name = "btn_Nutzer2_anlegen"
        Me.btn_Nutzer2_anlegen.Size = New System.Drawing.Size(138, 29)
        Me.btn_Nutzer2_anlegen.TabIndex = 141
        Me.btn_Nutzer2_anlegen.TabStop = False
        Me.btn_Nutzer2_anlegen.Text = "2. Nutzer anlegen"
        Me.btn_Nutzer2_anlegen.UseVisualStyleBackColor = False
        Me.btn_Nutzer2_anlegen.Visible = False
        '
        'btn_Nutzer2_löschen
        '
        Me.btn_Nutzer2_löschen.AutoSize = True
        Me.btn_Nutzer2_löschen.BackColor = System.Drawing.Color.Silver
        Me.btn_Nutzer2_löschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Nutzer2_löschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Nutzer2_löschen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Nutzer2_löschen.Location = New System.Drawing.Point(330, 146)
        Me.btn_Nutzer2_löschen.Name = "btn_Nutzer2_löschen"
        Me.btn_Nutzer2_löschen.Size = New System.Drawing.Size(138, 29)
        Me.btn_Nutzer2_löschen.TabIndex = 142
        Me.btn_Nutzer2_löschen.TabStop = False
        Me.btn_Nutzer2_löschen.Text = "2. Nutzer löschen"
        Me.btn_Nutzer2_löschen.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(1241, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(49, 58)
        Me.PictureBox1.TabIndex = 143
        Me.PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(841, 397)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(438, 16)
        Me.Label5.TabIndex = 144
        Me.Label5.Text = "Erstellen von Überweisungsdateien mit offene Rechnungen für:"
        '
        'rdb_Überweisungsdatei_WiesoMeinGeld
        '
        Me.rdb_Überweisungsdatei_WiesoMeinGeld.AutoSize = True
        Me.rdb_Überweisungsdatei_WiesoMeinGeld.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Überweisungsdatei_WiesoMeinGeld.Location = New System.Drawing.Point(855, 442)
        Me.rdb_Überweisungsdatei_WiesoMeinGeld.Name = "rdb_Überweisungsdatei_WiesoMeinGeld"
        Me.rdb_Überweisungsdatei_WiesoMeinGeld.Size = New System.Drawing.Size(362, 36)
        Me.rdb_Überweisungsdatei_WiesoMeinGeld.TabIndex = 145
        Me.rdb_Überweisungsdatei_WiesoMeinGeld.Text = "WISO MeinGeld" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "siehe in der Hilfe unter SEPA Überweisung" &
    "sdatei"
        Me.rdb_Überweisungsdatei_WiesoMeinGeld.UseVisualStyleBackColor = True
        '
        'rdb_Überweisungsdatei_keine
        '
        Me.rdb_Überweisungsdatei_keine.AutoSize = True
        Me.rdb_Überweisungsdatei_keine.Checked = True
        Me.rdb_Überweisungsdatei_keine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Überweisungsdatei_keine.Location = New System.Drawing.Point(855, 416)
        Me.rdb_Überweisungsdatei_keine.Name = "rdb_Überweisungsdatei_keine"
        Me.rdb_Überweisungsdatei_keine.Size = New System.Drawing.Size(445, 20)
        Me.rdb_Überweisungsdatei_keine.TabIndex = 146
        Me.rdb_Überweisungsdatei_keine.TabStop = True
        Me.rdb_Überweisungsdatei_keine.Text = "Ich habe kein Geldprogramm für SEPA-Überweisungsdateien"
        Me.rdb_Überweisungsdatei_keine.UseVisualStyleBackColor = True
        '
        'tb_Standardbrief
        '
        Me.tb_Standardbrief.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Standardbrief.Location = New System.Drawing.Point(1032, 292)
        Me.tb_Standardbrief.MaxLength = 4
        Me.tb_Standardbrief.Name = "tb_Standardbrief"
        Me.tb_Standardbrief.Size = New System.Drawing.Size(54, 26)
        Me.tb_Standardbrief.TabIndex = 120
        Me.tb_Standardbrief.Text = "0,00"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(877, 297)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 16)
        Me.Label6.TabIndex = 147
        Me.Label6.Text = "Standardbrief"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(843, 279)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 16)
        Me.Label7.TabIndex = 149
        Me.Label7.Text = "Porto für"
        '
        'tb_Kompaktbrief
        '
        Me.tb_Kompaktbrief.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Kompaktbrief.Location = New System.Drawing.Point(1032, 318)
        Me.tb_Kompaktbrief.MaxLength = 4
        Me.tb_Kompaktbrief.Name = "tb_Kompaktbrief"
        Me.tb_Kompaktbrief.Size = New System.Drawing.Size(54, 26)
        Me.tb_Kompaktbrief.TabIndex = 121
        Me.tb_Kompaktbrief.Text = "0,00"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(877, 323)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 16)
        Me.Label8.TabIndex = 150
        Me.Label8.Text = "Kompaktbrief"
        '
        'tb_Großbrief
        '
        Me.tb_Großbrief.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Großbrief.Location = New System.Drawing.Point(1032, 346)
        Me.tb_Großbrief.MaxLength = 4
        Me.tb_Großbrief.Name = "tb_Großbrief"
        Me.tb_Großbrief.Size = New System.Drawing.Size(54, 26)
        Me.tb_Großbrief.TabIndex = 122
        Me.tb_Großbrief.Text = "0,00"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(877, 351)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 16)
        Me.Label9.TabIndex = 152
        Me.Label9.Text = "Großbrief"
        '
        'chk_Verschlüsseln
        '
        Me.chk_Verschlüsseln.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Verschlüsseln.Location = New System.Drawing.Point(846, 481)
        Me.chk_Verschlüsseln.Name = "chk_Verschlüsseln"
        Me.chk_Verschlüsseln.Size = New System.Drawing.Size(330, 40)
        Me.chk_Verschlüsseln.TabIndex = 153
        Me.chk_Verschlüsseln.TabStop = False
        Me.chk_Verschlüsseln.Text = "Gesundheitsdaten verschlüsseln"
        Me.chk_Verschlüsseln.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(511, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(253, 17)
        Me.Label10.TabIndex = 154
        Me.Label10.Text = "Namen wird aus ""Personendaten"" übernommen "
        '
        'frm_Einstellungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1302, 570)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.chk_Verschlüsseln)
        Me.Controls.Add(Me.tb_Großbrief)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.tb_Kompaktbrief)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.tb_Standardbrief)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.rdb_Überweisungsdatei_keine)
        Me.Controls.Add(Me.rdb_Überweisungsdatei_WiesoMeinGeld)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btn_Nutzer2_löschen)
        Me.Controls.Add(Me.btn_Nutzer2_anlegen)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_info)
        Me.Controls.Add(Me.grp_Datenverzeichnis)
        Me.Controls.Add(Me.chk_Outlook_nutzen)
        Me.Controls.Add(Me.grp_Cloud)
        Me.Controls.Add(Me.chk_DG_Drucken)
        Me.Controls.Add(Me.btn_Hilfe_outlook)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_Hilfe)
        Me.Controls.Add(Me.grp_Scanverzeichnis)
        Me.Controls.Add(Me.chk_Benachrichtigung_fällige_Rechnungen)
        Me.Controls.Add(Me.lbl_Nutzer2)
        Me.Controls.Add(Me.lbl_Nutzer1)
        Me.Controls.Add(Me.btn_Hilfe_Mehrnutzer)
        Me.Controls.Add(Me.tb_km_Pauschale)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btn_Fernwartung)
        Me.Controls.Add(Me.grp_Sicherungspfad)
        Me.Controls.Add(Me.btn_Einstellungen_schließen)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "frm_Einstellungen"
        Me.Text = "Einstellungen"
        Me.grp_Sicherungspfad.ResumeLayout(False)
        Me.grp_Sicherungspfad.PerformLayout()
        Me.grp_Scanverzeichnis.ResumeLayout(False)
        Me.grp_Scanverzeichnis.PerformLayout()
        Me.grp_Cloud.ResumeLayout(False)
        Me.grp_Cloud.PerformLayout()
        Me.grp_Datenverzeichnis.ResumeLayout(False)
        Me.grp_Datenverzeichnis.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Einstellungen_schließen As Button
    Friend WithEvents grp_Sicherungspfad As GroupBox
    Friend WithEvents tb_AnzahlDatenSicherungen As TextBox
    Friend WithEvents Label66 As Label
    Friend WithEvents lbl_Sicherungspfad As Label
    Friend WithEvents btn_Sicherungspfad_Wählen As Button
    Friend WithEvents Label65 As Label
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents btn_Fernwartung As Button
    Friend WithEvents tb_km_Pauschale As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents btn_Hilfe_Mehrnutzer As Button
    Friend WithEvents lbl_Nutzer1 As Label
    Friend WithEvents lbl_Nutzer2 As Label
    Friend WithEvents chk_Benachrichtigung_fällige_Rechnungen As CheckBox
    Friend WithEvents grp_Scanverzeichnis As GroupBox
    Friend WithEvents lbl_Scanverzeichnis As Label
    Friend WithEvents btn_Scanverzeichnis_wählen As Button
    Friend WithEvents btn_Hilfe As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents btn_Hilfe_outlook As Button
    Friend WithEvents chk_DG_Drucken As CheckBox
    Friend WithEvents grp_Cloud As GroupBox
    Friend WithEvents lbl_Cloudverzeichnis As Label
    Friend WithEvents btn_Cloud_wählen As Button
    Friend WithEvents btn_Cloudverzeichnis_löschen As Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents chk_Outlook_nutzen As CheckBox
    Friend WithEvents grp_Datenverzeichnis As GroupBox
    Friend WithEvents btn_Datenverzeichnis_Standard As Button
    Friend WithEvents lbl_Datenverzeichnis As Label
    Friend WithEvents btn_Datenverzeichnis_wählen As Button
    Friend WithEvents lbl_info As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents btn_Nutzer2_anlegen As Button
    Friend WithEvents btn_Nutzer2_löschen As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label5 As Label
    Friend WithEvents rdb_Überweisungsdatei_WiesoMeinGeld As RadioButton
    Friend WithEvents rdb_Überweisungsdatei_keine As RadioButton
    Friend WithEvents tb_Standardbrief As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents tb_Kompaktbrief As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents tb_Großbrief As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents chk_Verschlüsseln As CheckBox
    Friend WithEvents btn_PfadScanverzeichnis_löschen As Button
    Friend WithEvents Label10 As Label
End Class
