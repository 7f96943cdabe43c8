<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Ende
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
        Me.btn_zurück = New System.Windows.Forms.Button()
        Me.btn_Programm_beenden = New System.Windows.Forms.Button()
        Me.lbl_Sicherungspfad = New System.Windows.Forms.Label()
        Me.grp_Laufwerke = New System.Windows.Forms.GroupBox()
        Me.SuspendLayout()
        '
        'btn_zurück
        '
        Me.btn_zurück.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_zurück.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_zurück.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_zurück.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_zurück.Image = Global.Beihilfe.My.Resources.Resources.Pfeil_links_48x48
        Me.btn_zurück.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_zurück.Location = New System.Drawing.Point(12, 12)
        Me.btn_zurück.Name = "btn_zurück"
        Me.btn_zurück.Size = New System.Drawing.Size(90, 75)
        Me.btn_zurück.TabIndex = 0
        Me.btn_zurück.Text = "zurück"
        Me.btn_zurück.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_zurück.UseVisualStyleBackColor = False
        '
        'btn_Programm_beenden
        '
        Me.btn_Programm_beenden.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_Programm_beenden.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Programm_beenden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Programm_beenden.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Programm_beenden.Image = Global.Beihilfe.My.Resources.Resources.ENDE
        Me.btn_Programm_beenden.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Programm_beenden.Location = New System.Drawing.Point(420, 12)
        Me.btn_Programm_beenden.Name = "btn_Programm_beenden"
        Me.btn_Programm_beenden.Size = New System.Drawing.Size(230, 75)
        Me.btn_Programm_beenden.TabIndex = 1
        Me.btn_Programm_beenden.Text = "Programm beenden"
        Me.btn_Programm_beenden.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Programm_beenden.UseVisualStyleBackColor = False
        '
        'lbl_Sicherungspfad
        '
        Me.lbl_Sicherungspfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Sicherungspfad.Location = New System.Drawing.Point(120, 12)
        Me.lbl_Sicherungspfad.Name = "lbl_Sicherungspfad"
        Me.lbl_Sicherungspfad.Size = New System.Drawing.Size(290, 75)
        Me.lbl_Sicherungspfad.TabIndex = 2
        Me.lbl_Sicherungspfad.Text = "Datensicherungen in:"
        '
        'grp_Laufwerke
        '
        Me.grp_Laufwerke.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Laufwerke.Location = New System.Drawing.Point(12, 100)
        Me.grp_Laufwerke.Name = "grp_Laufwerke"
        Me.grp_Laufwerke.Size = New System.Drawing.Size(638, 350)
        Me.grp_Laufwerke.TabIndex = 3
        Me.grp_Laufwerke.TabStop = False
        Me.grp_Laufwerke.Text = "zusätzliche Datensicherung auf ein Laufwerk (grün = Wechseldatenträger):  Laufwerk anklicken"
        '
        'frm_Ende
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(662, 462)
        Me.ControlBox = False
        Me.Controls.Add(Me.grp_Laufwerke)
        Me.Controls.Add(Me.lbl_Sicherungspfad)
        Me.Controls.Add(Me.btn_Programm_beenden)
        Me.Controls.Add(Me.btn_zurück)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(300, 120)
        Me.Name = "frm_Ende"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Programm-Ende"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_zurück As System.Windows.Forms.Button
    Friend WithEvents btn_Programm_beenden As System.Windows.Forms.Button
    Friend WithEvents lbl_Sicherungspfad As System.Windows.Forms.Label
    Friend WithEvents grp_Laufwerke As System.Windows.Forms.GroupBox
End Class
