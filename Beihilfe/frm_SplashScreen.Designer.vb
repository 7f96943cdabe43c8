<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SplashScreen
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
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lbl_CopyRight = New System.Windows.Forms.Label()
        Me.lbl_Info = New System.Windows.Forms.Label()
        Me.lb_Programm = New System.Windows.Forms.Label()
        Me.lb_Version = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(643, 394)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderColor = System.Drawing.Color.White
        Me.RectangleShape1.Location = New System.Drawing.Point(3, 2)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(634, 289)
        '
        'lbl_CopyRight
        '
        Me.lbl_CopyRight.AutoSize = True
        Me.lbl_CopyRight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_CopyRight.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CopyRight.Location = New System.Drawing.Point(20, 13)
        Me.lbl_CopyRight.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lbl_CopyRight.Name = "lbl_CopyRight"
        Me.lbl_CopyRight.Size = New System.Drawing.Size(55, 18)
        Me.lbl_CopyRight.TabIndex = 1
        Me.lbl_CopyRight.Text = "Label1"
        '
        'lbl_Info
        '
        Me.lbl_Info.AutoSize = True
        Me.lbl_Info.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Info.Location = New System.Drawing.Point(20, 53)
        Me.lbl_Info.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lbl_Info.Name = "lbl_Info"
        Me.lbl_Info.Size = New System.Drawing.Size(200, 16)
        Me.lbl_Info.TabIndex = 2
        Me.lbl_Info.Text = "Programm wird vorbereitet....."
        '
        'lb_Programm
        '
        Me.lb_Programm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_Programm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Programm.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Programm.ForeColor = System.Drawing.Color.Black
        Me.lb_Programm.Location = New System.Drawing.Point(278, 66)
        Me.lb_Programm.Name = "lb_Programm"
        Me.lb_Programm.Size = New System.Drawing.Size(353, 180)
        Me.lb_Programm.TabIndex = 3
        Me.lb_Programm.Text = "Label1"
        '
        'lb_Version
        '
        Me.lb_Version.AutoSize = True
        Me.lb_Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Version.ForeColor = System.Drawing.Color.Blue
        Me.lb_Version.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lb_Version.Location = New System.Drawing.Point(475, 252)
        Me.lb_Version.Name = "lb_Version"
        Me.lb_Version.Size = New System.Drawing.Size(63, 20)
        Me.lb_Version.TabIndex = 4
        Me.lb_Version.Text = "Label1"
        Me.lb_Version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_SplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.ClientSize = New System.Drawing.Size(643, 394)
        Me.ControlBox = False
        Me.Controls.Add(Me.lb_Version)
        Me.Controls.Add(Me.lb_Programm)
        Me.Controls.Add(Me.lbl_Info)
        Me.Controls.Add(Me.lbl_CopyRight)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_SplashScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lbl_CopyRight As System.Windows.Forms.Label
    Friend WithEvents lbl_Info As System.Windows.Forms.Label
    Friend WithEvents lb_Programm As System.Windows.Forms.Label
    Friend WithEvents lb_Version As System.Windows.Forms.Label
End Class
