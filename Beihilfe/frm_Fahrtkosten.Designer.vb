<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Fahrtkosten
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_zur_Verwaltung = New System.Windows.Forms.Button()
        Me.rdb_Taxi = New System.Windows.Forms.RadioButton()
        Me.rdb_PKW = New System.Windows.Forms.RadioButton()
        Me.rdb_ÖPNV = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Entfernung = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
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
        Me.btn_schließen.Location = New System.Drawing.Point(12, 46)
        Me.btn_schließen.Name = "btn_schließen"
        Me.btn_schließen.Size = New System.Drawing.Size(70, 59)
        Me.btn_schließen.TabIndex = 15
        Me.btn_schließen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_schließen.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_Entfernung)
        Me.GroupBox1.Controls.Add(Me.btn_zur_Verwaltung)
        Me.GroupBox1.Controls.Add(Me.rdb_Taxi)
        Me.GroupBox1.Controls.Add(Me.rdb_PKW)
        Me.GroupBox1.Controls.Add(Me.rdb_ÖPNV)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(106, 46)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(218, 251)
        Me.GroupBox1.TabIndex = 135
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "als Fahrtkostenbeleg"
        '
        'btn_zur_Verwaltung
        '
        Me.btn_zur_Verwaltung.BackColor = System.Drawing.Color.SeaShell
        Me.btn_zur_Verwaltung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_zur_Verwaltung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_zur_Verwaltung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_zur_Verwaltung.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_zur_Verwaltung.Location = New System.Drawing.Point(8, 162)
        Me.btn_zur_Verwaltung.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.btn_zur_Verwaltung.Name = "btn_zur_Verwaltung"
        Me.btn_zur_Verwaltung.Size = New System.Drawing.Size(184, 40)
        Me.btn_zur_Verwaltung.TabIndex = 135
        Me.btn_zur_Verwaltung.TabStop = False
        Me.btn_zur_Verwaltung.Text = "als allgemeiner Beleg"
        Me.btn_zur_Verwaltung.UseVisualStyleBackColor = False
        '
        'rdb_Taxi
        '
        Me.rdb_Taxi.AutoSize = True
        Me.rdb_Taxi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Taxi.Location = New System.Drawing.Point(8, 61)
        Me.rdb_Taxi.Name = "rdb_Taxi"
        Me.rdb_Taxi.Size = New System.Drawing.Size(53, 20)
        Me.rdb_Taxi.TabIndex = 21
        Me.rdb_Taxi.Text = "Taxi"
        Me.rdb_Taxi.UseVisualStyleBackColor = True
        '
        'rdb_PKW
        '
        Me.rdb_PKW.AutoSize = True
        Me.rdb_PKW.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_PKW.Location = New System.Drawing.Point(8, 25)
        Me.rdb_PKW.Name = "rdb_PKW"
        Me.rdb_PKW.Size = New System.Drawing.Size(85, 20)
        Me.rdb_PKW.TabIndex = 20
        Me.rdb_PKW.Text = "eig. PKW"
        Me.rdb_PKW.UseVisualStyleBackColor = True
        '
        'rdb_ÖPNV
        '
        Me.rdb_ÖPNV.AutoSize = True
        Me.rdb_ÖPNV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_ÖPNV.Location = New System.Drawing.Point(8, 97)
        Me.rdb_ÖPNV.Name = "rdb_ÖPNV"
        Me.rdb_ÖPNV.Size = New System.Drawing.Size(63, 20)
        Me.rdb_ÖPNV.TabIndex = 19
        Me.rdb_ÖPNV.Text = "ÖNPV"
        Me.rdb_ÖPNV.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(43, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(355, 20)
        Me.Label1.TabIndex = 136
        Me.Label1.Text = "Beleg in die Kostenverwaltung übernehmen"
        '
        'lbl_Entfernung
        '
        Me.lbl_Entfernung.AutoSize = True
        Me.lbl_Entfernung.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Entfernung.Location = New System.Drawing.Point(116, 25)
        Me.lbl_Entfernung.Name = "lbl_Entfernung"
        Me.lbl_Entfernung.Size = New System.Drawing.Size(39, 20)
        Me.lbl_Entfernung.TabIndex = 136
        Me.lbl_Entfernung.Text = "0 km"
        '
        'frm_Fahrtkosten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SandyBrown
        Me.ClientSize = New System.Drawing.Size(424, 335)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_schließen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Fahrtkosten"
        Me.Text = "Fahrtkosten"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_schließen As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Taxi As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_PKW As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_ÖPNV As System.Windows.Forms.RadioButton
    Friend WithEvents btn_zur_Verwaltung As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Entfernung As System.Windows.Forms.Label
End Class
