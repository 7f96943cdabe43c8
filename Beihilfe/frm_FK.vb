''' <summary>
''' Its close button re-enables frm_Rechnungen and hides this form.
''' </summary>
Public Class frm_FK
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_FK_Schließen.Click
        frm_Rechnungen.Enabled = True
        ' Hiding rather than closing keeps this form instance and its state alive.
        Me.Hide()
    End Sub
End Class
