<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Login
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Login))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btn_Nutzer2 = New System.Windows.Forms.Button()
        Me.btn_Nutzer1 = New System.Windows.Forms.Button()
        Me.btn_Ende = New System.Windows.Forms.Button()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(226, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 24)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Nutzer wählen:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 24)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Beihilfeprogramm"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(21, 73)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(133, 101)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 45
        Me.PictureBox2.TabStop = False
        '
        'btn_Nutzer2
        '
        Me.btn_Nutzer2.BackColor = System.Drawing.Color.LightGreen
        Me.btn_Nutzer2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Nutzer2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Nutzer2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Nutzer2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Nutzer2.Image = My.Resources.Resources.Wkopf
        Me.btn_Nutzer2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Nutzer2.Location = New System.Drawing.Point(183, 196)
        Me.btn_Nutzer2.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Nutzer2.Name = "btn_Nutzer2"
        Me.btn_Nutzer2.Size = New System.Drawing.Size(227, 61)
        Me.btn_Nutzer2.TabIndex = 3
        Me.btn_Nutzer2.Text = "Nutzer 2"
        Me.btn_Nutzer2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Nutzer2.UseVisualStyleBackColor = False
        '
        'btn_Nutzer1
        '
        Me.btn_Nutzer1.BackColor = System.Drawing.Color.LightGreen
        Me.btn_Nutzer1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Nutzer1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Nutzer1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Nutzer1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Nutzer1.Image = My.Resources.Resources.Mkopf
        Me.btn_Nutzer1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Nutzer1.Location = New System.Drawing.Point(183, 127)
        Me.btn_Nutzer1.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Nutzer1.Name = "btn_Nutzer1"
        Me.btn_Nutzer1.Size = New System.Drawing.Size(227, 61)
        Me.btn_Nutzer1.TabIndex = 2
        Me.btn_Nutzer1.Text = "Nutzer 1"
        Me.btn_Nutzer1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Nutzer1.UseVisualStyleBackColor = False
        '
        'btn_Ende
        '
        Me.btn_Ende.BackColor = System.Drawing.Color.LightCoral
        Me.btn_Ende.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Ende.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Ende.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Ende.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Ende.Image = My.Resources.Resources.ENDE
        Me.btn_Ende.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Ende.Location = New System.Drawing.Point(183, 12)
        Me.btn_Ende.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_Ende.Name = "btn_Ende"
        Me.btn_Ende.Size = New System.Drawing.Size(227, 61)
        Me.btn_Ende.TabIndex = 1
        Me.btn_Ende.Text = "Programm ENDE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btn_Ende.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Ende.UseVisualStyleBackColor = False
        '
        'frm_Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(439, 262)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.btn_Nutzer2)
        Me.Controls.Add(Me.btn_Nutzer1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_Ende)
        Me.KeyPreview = True
        Me.Name = "frm_Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn_Ende As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents btn_Nutzer1 As Button
    Friend WithEvents btn_Nutzer2 As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label2 As Label
End Class
