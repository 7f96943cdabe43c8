<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Freischaltung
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
        Me.btn_Bestellung = New System.Windows.Forms.Button()
        Me.lbl_Programmstatus = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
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
        'btn_Bestellung
        '
        Me.btn_Bestellung.BackColor = System.Drawing.Color.PeachPuff
        Me.btn_Bestellung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bestellung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bestellung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Bestellung.Image = Global.Beihilfe.My.Resources.Resources.Drucker48
        Me.btn_Bestellung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bestellung.Location = New System.Drawing.Point(95, 230)
        Me.btn_Bestellung.Name = "btn_Bestellung"
        Me.btn_Bestellung.Size = New System.Drawing.Size(300, 65)
        Me.btn_Bestellung.TabIndex = 1
        Me.btn_Bestellung.Text = "Bestellung/Registrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "drucken"
        Me.btn_Bestellung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bestellung.UseVisualStyleBackColor = False
        '
        'lbl_Programmstatus
        '
        Me.lbl_Programmstatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Programmstatus.Location = New System.Drawing.Point(95, 50)
        Me.lbl_Programmstatus.Name = "lbl_Programmstatus"
        Me.lbl_Programmstatus.Size = New System.Drawing.Size(480, 170)
        Me.lbl_Programmstatus.TabIndex = 2
        Me.lbl_Programmstatus.Text = "Programmstatus"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(94, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Bestellung, Lizenz, Freischaltung"
        '
        'frm_Freischaltung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(590, 310)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_Programmstatus)
        Me.Controls.Add(Me.btn_Bestellung)
        Me.Controls.Add(Me.btn_schließen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(300, 120)
        Me.Name = "frm_Freischaltung"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Lizenz"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_schließen As System.Windows.Forms.Button
    Friend WithEvents btn_Bestellung As System.Windows.Forms.Button
    Friend WithEvents lbl_Programmstatus As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
