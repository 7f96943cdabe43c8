<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Impfstatus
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
        Me.btn_Impfdaten_speichern = New System.Windows.Forms.Button()
        Me.btn_Zeile_löschen = New System.Windows.Forms.Button()
        Me.lbl_Person = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DaGr_Impfungen = New System.Windows.Forms.DataGridView()
        Me.xImpfung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xDatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xAuffrischung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBemerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DaGr_Impfungen, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.btn_schließen.TabIndex = 0
        Me.btn_schließen.UseVisualStyleBackColor = False
        '
        'btn_Impfdaten_speichern
        '
        Me.btn_Impfdaten_speichern.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Impfdaten_speichern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Impfdaten_speichern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Impfdaten_speichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Impfdaten_speichern.Location = New System.Drawing.Point(2, 96)
        Me.btn_Impfdaten_speichern.Name = "btn_Impfdaten_speichern"
        Me.btn_Impfdaten_speichern.Size = New System.Drawing.Size(74, 45)
        Me.btn_Impfdaten_speichern.TabIndex = 1
        Me.btn_Impfdaten_speichern.Text = "speichern"
        Me.btn_Impfdaten_speichern.UseVisualStyleBackColor = False
        '
        'btn_Zeile_löschen
        '
        Me.btn_Zeile_löschen.BackColor = System.Drawing.Color.LightSalmon
        Me.btn_Zeile_löschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Zeile_löschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Zeile_löschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Zeile_löschen.Location = New System.Drawing.Point(2, 159)
        Me.btn_Zeile_löschen.Name = "btn_Zeile_löschen"
        Me.btn_Zeile_löschen.Size = New System.Drawing.Size(74, 45)
        Me.btn_Zeile_löschen.TabIndex = 2
        Me.btn_Zeile_löschen.Text = "Impfung löschen"
        Me.btn_Zeile_löschen.UseVisualStyleBackColor = False
        '
        'lbl_Person
        '
        Me.lbl_Person.AutoSize = True
        Me.lbl_Person.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Person.Location = New System.Drawing.Point(90, 13)
        Me.lbl_Person.Name = "lbl_Person"
        Me.lbl_Person.Size = New System.Drawing.Size(90, 20)
        Me.lbl_Person.TabIndex = 3
        Me.lbl_Person.Text = "Impfstatus"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(91, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "neue Impfung: in die leere letzte Zeile der Tabelle eintragen"
        '
        'DaGr_Impfungen
        '
        Me.DaGr_Impfungen.AllowUserToDeleteRows = False
        Me.DaGr_Impfungen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DaGr_Impfungen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xImpfung, Me.xDatum, Me.xAuffrischung, Me.xBemerkung})
        Me.DaGr_Impfungen.Location = New System.Drawing.Point(90, 62)
        Me.DaGr_Impfungen.MultiSelect = False
        Me.DaGr_Impfungen.Name = "DaGr_Impfungen"
        Me.DaGr_Impfungen.RowHeadersWidth = 25
        Me.DaGr_Impfungen.Size = New System.Drawing.Size(720, 355)
        Me.DaGr_Impfungen.TabIndex = 5
        '
        'xImpfung
        '
        Me.xImpfung.HeaderText = "Impfung gegen"
        Me.xImpfung.Name = "xImpfung"
        Me.xImpfung.Width = 200
        '
        'xDatum
        '
        Me.xDatum.HeaderText = "geimpft am"
        Me.xDatum.Name = "xDatum"
        Me.xDatum.Width = 90
        '
        'xAuffrischung
        '
        Me.xAuffrischung.HeaderText = "nächste Auffrischung"
        Me.xAuffrischung.Name = "xAuffrischung"
        Me.xAuffrischung.Width = 90
        '
        'xBemerkung
        '
        Me.xBemerkung.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.xBemerkung.HeaderText = "Impfstoff, Arzt, Bemerkung"
        Me.xBemerkung.Name = "xBemerkung"
        '
        'frm_Impfstatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(822, 430)
        Me.ControlBox = False
        Me.Controls.Add(Me.DaGr_Impfungen)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_Person)
        Me.Controls.Add(Me.btn_Zeile_löschen)
        Me.Controls.Add(Me.btn_Impfdaten_speichern)
        Me.Controls.Add(Me.btn_schließen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(240, 140)
        Me.Name = "frm_Impfstatus"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Impfstatus"
        CType(Me.DaGr_Impfungen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_schließen As System.Windows.Forms.Button
    Friend WithEvents btn_Impfdaten_speichern As System.Windows.Forms.Button
    Friend WithEvents btn_Zeile_löschen As System.Windows.Forms.Button
    Friend WithEvents lbl_Person As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DaGr_Impfungen As System.Windows.Forms.DataGridView
    Friend WithEvents xImpfung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xDatum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xAuffrischung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xBemerkung As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
