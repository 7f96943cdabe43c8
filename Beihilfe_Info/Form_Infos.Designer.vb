<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.btn_Ende = New System.Windows.Forms.Button()
		Me.lbl_Info = New System.Windows.Forms.Label()
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
		Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
		Me.btn_Programmstart = New System.Windows.Forms.Button()
		Me.lbl_Datum = New System.Windows.Forms.Label()
		Me.lbl_Version = New System.Windows.Forms.Label()
		Me.DaGr_Rechnungen = New System.Windows.Forms.DataGridView()
		Me.xDatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xSumme = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xReNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xReDatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.xRechnugsGeber = New System.Windows.Forms.DataGridViewTextBoxColumn()
		CType(Me.DaGr_Rechnungen, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'btn_Ende
		'
		Me.btn_Ende.BackColor = System.Drawing.Color.Coral
		Me.btn_Ende.Location = New System.Drawing.Point(38, 444)
		Me.btn_Ende.Name = "btn_Ende"
		Me.btn_Ende.Size = New System.Drawing.Size(130, 30)
		Me.btn_Ende.TabIndex = 0
		Me.btn_Ende.Text = "OK beenden"
		Me.btn_Ende.UseVisualStyleBackColor = False
		'
		'lbl_Info
		'
		Me.lbl_Info.AutoSize = True
		Me.lbl_Info.Location = New System.Drawing.Point(12, 22)
		Me.lbl_Info.Name = "lbl_Info"
		Me.lbl_Info.Size = New System.Drawing.Size(60, 19)
		Me.lbl_Info.TabIndex = 2
		Me.lbl_Info.Text = "Label1"
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
		Me.ShapeContainer1.Size = New System.Drawing.Size(811, 486)
		Me.ShapeContainer1.TabIndex = 3
		Me.ShapeContainer1.TabStop = False
		'
		'RectangleShape1
		'
		Me.RectangleShape1.BorderColor = System.Drawing.Color.Red
		Me.RectangleShape1.BorderWidth = 5
		Me.RectangleShape1.Location = New System.Drawing.Point(4, 4)
		Me.RectangleShape1.Name = "RectangleShape1"
		Me.RectangleShape1.Size = New System.Drawing.Size(800, 478)
		'
		'btn_Programmstart
		'
		Me.btn_Programmstart.BackColor = System.Drawing.Color.Coral
		Me.btn_Programmstart.Location = New System.Drawing.Point(174, 444)
		Me.btn_Programmstart.Name = "btn_Programmstart"
		Me.btn_Programmstart.Size = New System.Drawing.Size(273, 30)
		Me.btn_Programmstart.TabIndex = 4
		Me.btn_Programmstart.Text = "Beihilfeprogramm aufrufen"
		Me.btn_Programmstart.UseVisualStyleBackColor = False
		'
		'lbl_Datum
		'
		Me.lbl_Datum.Location = New System.Drawing.Point(480, 444)
		Me.lbl_Datum.Name = "lbl_Datum"
		Me.lbl_Datum.Size = New System.Drawing.Size(304, 26)
		Me.lbl_Datum.TabIndex = 6
		Me.lbl_Datum.Text = "Label1"
		Me.lbl_Datum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbl_Version
		'
		Me.lbl_Version.AutoSize = True
		Me.lbl_Version.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Version.Location = New System.Drawing.Point(754, 22)
		Me.lbl_Version.Name = "lbl_Version"
		Me.lbl_Version.Size = New System.Drawing.Size(45, 15)
		Me.lbl_Version.TabIndex = 7
		Me.lbl_Version.Text = "Label1"
		'
		'DaGr_Rechnungen
		'
		Me.DaGr_Rechnungen.AllowUserToAddRows = False
		Me.DaGr_Rechnungen.AllowUserToDeleteRows = False
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
		Me.DaGr_Rechnungen.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
		Me.DaGr_Rechnungen.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
		Me.DaGr_Rechnungen.ColumnHeadersHeight = 35
		Me.DaGr_Rechnungen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.DaGr_Rechnungen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xDatum, Me.xSumme, Me.xReNr, Me.xReDatum, Me.xRechnugsGeber})
		Me.DaGr_Rechnungen.Location = New System.Drawing.Point(12, 44)
		Me.DaGr_Rechnungen.MultiSelect = False
		Me.DaGr_Rechnungen.Name = "DaGr_Rechnungen"
		Me.DaGr_Rechnungen.ReadOnly = True
		Me.DaGr_Rechnungen.RowHeadersVisible = False
		Me.DaGr_Rechnungen.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		Me.DaGr_Rechnungen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.DaGr_Rechnungen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.DaGr_Rechnungen.Size = New System.Drawing.Size(787, 394)
		Me.DaGr_Rechnungen.TabIndex = 63
		Me.DaGr_Rechnungen.TabStop = False
		'
		'xDatum
		'
		Me.xDatum.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle2.Format = "d"
		DataGridViewCellStyle2.NullValue = Nothing
		Me.xDatum.DefaultCellStyle = DataGridViewCellStyle2
		Me.xDatum.HeaderText = "Datum"
		Me.xDatum.Name = "xDatum"
		Me.xDatum.ReadOnly = True
		Me.xDatum.Width = 100
		'
		'xSumme
		'
		Me.xSumme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		DataGridViewCellStyle3.Format = "C2"
		DataGridViewCellStyle3.NullValue = Nothing
		Me.xSumme.DefaultCellStyle = DataGridViewCellStyle3
		Me.xSumme.HeaderText = "Summe"
		Me.xSumme.Name = "xSumme"
		Me.xSumme.ReadOnly = True
		Me.xSumme.Width = 92
		'
		'xReNr
		'
		DataGridViewCellStyle4.Format = "C2"
		DataGridViewCellStyle4.NullValue = Nothing
		Me.xReNr.DefaultCellStyle = DataGridViewCellStyle4
		Me.xReNr.HeaderText = "Rechnungs Nr"
		Me.xReNr.Name = "xReNr"
		Me.xReNr.ReadOnly = True
		Me.xReNr.Width = 145
		'
		'xReDatum
		'
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Me.xReDatum.DefaultCellStyle = DataGridViewCellStyle5
		Me.xReDatum.HeaderText = "Re. Datum"
		Me.xReDatum.Name = "xReDatum"
		Me.xReDatum.ReadOnly = True
		Me.xReDatum.Width = 113
		'
		'xRechnugsGeber
		'
		Me.xRechnugsGeber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
		DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.xRechnugsGeber.DefaultCellStyle = DataGridViewCellStyle6
		Me.xRechnugsGeber.HeaderText = "von"
		Me.xRechnugsGeber.Name = "xRechnugsGeber"
		Me.xRechnugsGeber.ReadOnly = True
		Me.xRechnugsGeber.Width = 63
		'
		'Form
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(811, 486)
		Me.ControlBox = False
		Me.Controls.Add(Me.DaGr_Rechnungen)
		Me.Controls.Add(Me.lbl_Version)
		Me.Controls.Add(Me.lbl_Datum)
		Me.Controls.Add(Me.btn_Programmstart)
		Me.Controls.Add(Me.lbl_Info)
		Me.Controls.Add(Me.btn_Ende)
		Me.Controls.Add(Me.ShapeContainer1)
		Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
		Me.Name = "Form"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Beihilfe      Rechnungen werden fällig:"
		CType(Me.DaGr_Rechnungen, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout

End Sub
	Friend WithEvents btn_Ende As System.Windows.Forms.Button
	Friend WithEvents lbl_Info As System.Windows.Forms.Label
	Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Friend WithEvents btn_Programmstart As System.Windows.Forms.Button
	Friend WithEvents lbl_Datum As System.Windows.Forms.Label
	Friend WithEvents lbl_Version As System.Windows.Forms.Label
	Friend WithEvents DaGr_Rechnungen As System.Windows.Forms.DataGridView
	Friend WithEvents xDatum As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xSumme As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xReNr As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xReDatum As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents xRechnugsGeber As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
