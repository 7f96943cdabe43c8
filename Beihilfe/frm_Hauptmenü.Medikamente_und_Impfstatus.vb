Partial Public Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    Private Sub btn_Medikamente_Click(sender As Object, e As EventArgs) Handles btn_Medikamente.Click
        ' frm_Medikamente gibt das Hauptmenü beim Schließen wieder frei
        btn_Medikamente.BackColor = Color.LightGreen
        Me.Enabled = False
        frm_Medikamente.Show()
    End Sub

    ''' <summary>
    ''' Impfstatus der Person des Registers zeigen (Impfperson wie beim Umstellen der Impfdateien im Load).
    ''' </summary>
    Private Sub btn_Impfstatus_Click(sender As Object, e As EventArgs) Handles btn_Impfstatus_Antragsteller.Click, btn_Impfstatus_Ehegatte.Click,
        btn_Impfstatus_Kind1.Click, btn_Impfstatus_Kind2.Click, btn_Impfstatus_Kind3.Click, btn_Impfstatus_Kind4.Click, btn_Impfstatus_Kind5.Click, btn_Impfstatus_Kind6.Click

        Impfperson = sender.Name.Replace("btn_Impfstatus_", "")
        If frm_Impfstatus.Visible Then
            frm_Impfstatus.Impfstatus_anzeigen()
        Else
            frm_Impfstatus.Show()
        End If

    End Sub

End Class
