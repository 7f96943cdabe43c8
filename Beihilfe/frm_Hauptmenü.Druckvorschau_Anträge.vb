Imports System.Drawing.Printing

Partial Public Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Druckt die Antragstabelle (pd_PrintPage) im Querformat aus der Vorschau. PD wird hier erst
    ''' angelegt, so hängt an ihm nur dieser eine Handler.
    ''' </summary>
    Private Sub lbl_Tabelle_drucken_Click(sender As Object, e As EventArgs) Handles lbl_Tabelle_drucken.Click
        PD = New PrintDocument
        AddHandler PD.PrintPage, AddressOf pd_PrintPage
        With PD
            .DocumentName = "Status Anträge"
            .PrinterSettings.PrinterName = cbo_Drucker.Text
            .DefaultPageSettings.Landscape = True
        End With
        If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
        PrintPreviewDialog1 = New PrintPreviewDialog
        With PrintPreviewDialog1
            .Size = New Size(PrintviewWidth, printviewHeight)
            .Text = PD.DocumentName
            .MinimumSize = New Size(375, 250)
            .Document = PD
            pr.Druckknopf(PrintPreviewDialog1, True)
            .ShowDialog()
        End With
    End Sub

End Class
