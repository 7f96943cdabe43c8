<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Fehler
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Fehler))
        Me.lbl_installiert = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.bt_Ende = New System.Windows.Forms.Button()
        Me.lbl_Datenverzeichnis = New System.Windows.Forms.Label()
        Me.lbl_Programmverzeichnis = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_Stack = New System.Windows.Forms.Label()
        Me.lbl_Zeit = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btn_Weiter = New System.Windows.Forms.Button()
        Me.lbl_Error = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_Kultur = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_Speicher = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.lbl_Zeile = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_Modul = New System.Windows.Forms.Label()
        Me.lb_Modul = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblUserDomainName = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblOSVersion = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblMachineName = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmd_Hilfe = New System.Windows.Forms.Button()
        Me.btn_Email = New System.Windows.Forms.Button()
        Me.btn_Drucken = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_Fehlerbeschreibung = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_Text = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_installiert
        '
        Me.lbl_installiert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_installiert.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_installiert.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_installiert.Location = New System.Drawing.Point(559, 517)
        Me.lbl_installiert.Name = "lbl_installiert"
        Me.lbl_installiert.Size = New System.Drawing.Size(316, 23)
        Me.lbl_installiert.TabIndex = 85
        Me.lbl_installiert.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(475, 517)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 23)
        Me.Label12.TabIndex = 84
        Me.Label12.Text = "installiert"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'bt_Ende
        '
        Me.bt_Ende.BackColor = System.Drawing.SystemColors.Control
        Me.bt_Ende.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_Ende.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bt_Ende.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_Ende.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_Ende.Image = CType(resources.GetObject("bt_Ende.Image"), System.Drawing.Image)
        Me.bt_Ende.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_Ende.Location = New System.Drawing.Point(495, 599)
        Me.bt_Ende.Name = "bt_Ende"
        Me.bt_Ende.Size = New System.Drawing.Size(129, 47)
        Me.bt_Ende.TabIndex = 83
        Me.bt_Ende.Text = "Programm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "beenden"
        Me.bt_Ende.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_Ende.UseVisualStyleBackColor = False
        '
        'lbl_Datenverzeichnis
        '
        Me.lbl_Datenverzeichnis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Datenverzeichnis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Datenverzeichnis.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_Datenverzeichnis.Location = New System.Drawing.Point(161, 425)
        Me.lbl_Datenverzeichnis.Name = "lbl_Datenverzeichnis"
        Me.lbl_Datenverzeichnis.Size = New System.Drawing.Size(489, 23)
        Me.lbl_Datenverzeichnis.TabIndex = 82
        Me.lbl_Datenverzeichnis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Programmverzeichnis
        '
        Me.lbl_Programmverzeichnis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Programmverzeichnis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Programmverzeichnis.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_Programmverzeichnis.Location = New System.Drawing.Point(161, 402)
        Me.lbl_Programmverzeichnis.Name = "lbl_Programmverzeichnis"
        Me.lbl_Programmverzeichnis.Size = New System.Drawing.Size(489, 23)
        Me.lbl_Programmverzeichnis.TabIndex = 81
        Me.lbl_Programmverzeichnis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(23, 425)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 23)
        Me.Label1.TabIndex = 80
        Me.Label1.Text = "Datenverzeichnis"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(25, 401)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 23)
        Me.Label9.TabIndex = 79
        Me.Label9.Text = "Programmverzeichnis"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stack
        '
        Me.lbl_Stack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Stack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Stack.Location = New System.Drawing.Point(25, 236)
        Me.lbl_Stack.Name = "lbl_Stack"
        Me.lbl_Stack.Size = New System.Drawing.Size(850, 156)
        Me.lbl_Stack.TabIndex = 52
        Me.lbl_Stack.Text = "stack"
        '
        'lbl_Zeit
        '
        Me.lbl_Zeit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Zeit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Zeit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_Zeit.Location = New System.Drawing.Point(559, 546)
        Me.lbl_Zeit.Name = "lbl_Zeit"
        Me.lbl_Zeit.Size = New System.Drawing.Size(316, 23)
        Me.lbl_Zeit.TabIndex = 78
        Me.lbl_Zeit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(475, 546)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 23)
        Me.Label8.TabIndex = 77
        Me.Label8.Text = "Uhrzeit"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_Weiter
        '
        Me.btn_Weiter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Weiter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Weiter.Location = New System.Drawing.Point(334, 599)
        Me.btn_Weiter.Name = "btn_Weiter"
        Me.btn_Weiter.Size = New System.Drawing.Size(145, 47)
        Me.btn_Weiter.TabIndex = 76
        Me.btn_Weiter.Text = "Programm fortsetzen"
        Me.btn_Weiter.UseVisualStyleBackColor = True
        '
        'lbl_Error
        '
        Me.lbl_Error.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Error.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Error.Location = New System.Drawing.Point(81, 96)
        Me.lbl_Error.Name = "lbl_Error"
        Me.lbl_Error.Size = New System.Drawing.Size(794, 27)
        Me.lbl_Error.TabIndex = 75
        Me.lbl_Error.Text = "Label3"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(23, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 16)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "Error"
        '
        'lbl_Kultur
        '
        Me.lbl_Kultur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Kultur.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kultur.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_Kultur.Location = New System.Drawing.Point(559, 483)
        Me.lbl_Kultur.Name = "lbl_Kultur"
        Me.lbl_Kultur.Size = New System.Drawing.Size(316, 23)
        Me.lbl_Kultur.TabIndex = 73
        Me.lbl_Kultur.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(475, 483)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 23)
        Me.Label6.TabIndex = 72
        Me.Label6.Text = "Kultur"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Speicher
        '
        Me.lbl_Speicher.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Speicher.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Speicher.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_Speicher.Location = New System.Drawing.Point(559, 459)
        Me.lbl_Speicher.Name = "lbl_Speicher"
        Me.lbl_Speicher.Size = New System.Drawing.Size(316, 23)
        Me.lbl_Speicher.TabIndex = 71
        Me.lbl_Speicher.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(475, 459)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 23)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "Speicher"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'lbl_Zeile
        '
        Me.lbl_Zeile.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Zeile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Zeile.Location = New System.Drawing.Point(81, 188)
        Me.lbl_Zeile.Name = "lbl_Zeile"
        Me.lbl_Zeile.Size = New System.Drawing.Size(794, 27)
        Me.lbl_Zeile.TabIndex = 69
        Me.lbl_Zeile.Text = "zeile"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(23, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 16)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "Zeile"
        '
        'lbl_Modul
        '
        Me.lbl_Modul.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Modul.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Modul.Location = New System.Drawing.Point(81, 161)
        Me.lbl_Modul.Name = "lbl_Modul"
        Me.lbl_Modul.Size = New System.Drawing.Size(794, 27)
        Me.lbl_Modul.TabIndex = 67
        Me.lbl_Modul.Text = "modul"
        '
        'lb_Modul
        '
        Me.lb_Modul.AutoSize = True
        Me.lb_Modul.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Modul.Location = New System.Drawing.Point(23, 161)
        Me.lb_Modul.Name = "lb_Modul"
        Me.lb_Modul.Size = New System.Drawing.Size(50, 16)
        Me.lb_Modul.TabIndex = 66
        Me.lb_Modul.Text = "Modul"
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVersion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblVersion.Location = New System.Drawing.Point(161, 557)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(290, 23)
        Me.lblVersion.TabIndex = 65
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(25, 557)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(136, 23)
        Me.Label19.TabIndex = 64
        Me.Label19.Text = "Version"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserName
        '
        Me.lblUserName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUserName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUserName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUserName.Location = New System.Drawing.Point(161, 533)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(290, 23)
        Me.lblUserName.TabIndex = 63
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(25, 533)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(136, 23)
        Me.Label17.TabIndex = 62
        Me.Label17.Text = "UserName"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDomainName
        '
        Me.lblUserDomainName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUserDomainName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUserDomainName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUserDomainName.Location = New System.Drawing.Point(161, 509)
        Me.lblUserDomainName.Name = "lblUserDomainName"
        Me.lblUserDomainName.Size = New System.Drawing.Size(290, 23)
        Me.lblUserDomainName.TabIndex = 61
        Me.lblUserDomainName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(25, 509)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(136, 23)
        Me.Label15.TabIndex = 60
        Me.Label15.Text = "UserDomainName"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOSVersion
        '
        Me.lblOSVersion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOSVersion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOSVersion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOSVersion.Location = New System.Drawing.Point(161, 483)
        Me.lblOSVersion.Name = "lblOSVersion"
        Me.lblOSVersion.Size = New System.Drawing.Size(290, 23)
        Me.lblOSVersion.TabIndex = 59
        Me.lblOSVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(25, 483)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(136, 23)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "Betriebssystem"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMachineName
        '
        Me.lblMachineName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMachineName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMachineName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMachineName.Location = New System.Drawing.Point(161, 459)
        Me.lblMachineName.Name = "lblMachineName"
        Me.lblMachineName.Size = New System.Drawing.Size(290, 23)
        Me.lblMachineName.TabIndex = 57
        Me.lblMachineName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(25, 459)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 23)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "Computer Name"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmd_Hilfe
        '
        Me.cmd_Hilfe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd_Hilfe.Cursor = System.Windows.Forms.Cursors.Help
        Me.cmd_Hilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Hilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Hilfe.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_Hilfe.Location = New System.Drawing.Point(702, 572)
        Me.cmd_Hilfe.Name = "cmd_Hilfe"
        Me.cmd_Hilfe.Size = New System.Drawing.Size(162, 63)
        Me.cmd_Hilfe.TabIndex = 55
        Me.cmd_Hilfe.Text = "Hilfe anzeigen"
        Me.cmd_Hilfe.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_Hilfe.UseVisualStyleBackColor = False
        '
        'btn_Email
        '
        Me.btn_Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Email.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Email.Location = New System.Drawing.Point(183, 599)
        Me.btn_Email.Name = "btn_Email"
        Me.btn_Email.Size = New System.Drawing.Size(145, 47)
        Me.btn_Email.TabIndex = 54
        Me.btn_Email.Text = "E-Mail"
        Me.btn_Email.UseVisualStyleBackColor = True
        '
        'btn_Drucken
        '
        Me.btn_Drucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Drucken.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Drucken.Location = New System.Drawing.Point(23, 599)
        Me.btn_Drucken.Name = "btn_Drucken"
        Me.btn_Drucken.Size = New System.Drawing.Size(145, 47)
        Me.btn_Drucken.TabIndex = 53
        Me.btn_Drucken.Text = "Drucken"
        Me.btn_Drucken.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(22, 220)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 16)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Beschreibung"
        '
        'lbl_Fehlerbeschreibung
        '
        Me.lbl_Fehlerbeschreibung.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Fehlerbeschreibung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Fehlerbeschreibung.Location = New System.Drawing.Point(81, 123)
        Me.lbl_Fehlerbeschreibung.Name = "lbl_Fehlerbeschreibung"
        Me.lbl_Fehlerbeschreibung.Size = New System.Drawing.Size(794, 38)
        Me.lbl_Fehlerbeschreibung.TabIndex = 50
        Me.lbl_Fehlerbeschreibung.Text = "Label3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(23, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 16)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Fehler"
        '
        'lbl_Text
        '
        Me.lbl_Text.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Text.Location = New System.Drawing.Point(12, 9)
        Me.lbl_Text.Name = "lbl_Text"
        Me.lbl_Text.Size = New System.Drawing.Size(863, 78)
        Me.lbl_Text.TabIndex = 48
        Me.lbl_Text.Text = "Label1"
        '
        'frm_Fehler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(924, 663)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_installiert)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.bt_Ende)
        Me.Controls.Add(Me.lbl_Datenverzeichnis)
        Me.Controls.Add(Me.lbl_Programmverzeichnis)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbl_Stack)
        Me.Controls.Add(Me.lbl_Zeit)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btn_Weiter)
        Me.Controls.Add(Me.lbl_Error)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lbl_Kultur)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl_Speicher)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbl_Zeile)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_Modul)
        Me.Controls.Add(Me.lb_Modul)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblUserDomainName)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lblOSVersion)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lblMachineName)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmd_Hilfe)
        Me.Controls.Add(Me.btn_Email)
        Me.Controls.Add(Me.btn_Drucken)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl_Fehlerbeschreibung)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_Text)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Fehler"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fehlerform"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_installiert As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents bt_Ende As System.Windows.Forms.Button
    Friend WithEvents lbl_Datenverzeichnis As System.Windows.Forms.Label
    Friend WithEvents lbl_Programmverzeichnis As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stack As System.Windows.Forms.Label
    Friend WithEvents lbl_Zeit As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_Weiter As System.Windows.Forms.Button
    Friend WithEvents lbl_Error As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Kultur As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Speicher As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents lbl_Zeile As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Modul As System.Windows.Forms.Label
    Friend WithEvents lb_Modul As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblUserDomainName As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblOSVersion As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblMachineName As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmd_Hilfe As System.Windows.Forms.Button
    Friend WithEvents btn_Email As System.Windows.Forms.Button
    Friend WithEvents btn_Drucken As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Fehlerbeschreibung As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Text As System.Windows.Forms.Label
End Class
