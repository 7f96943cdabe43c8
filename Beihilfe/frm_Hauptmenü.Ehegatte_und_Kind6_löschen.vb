' Routes the delete buttons for Kind 6 and the Ehegatte into the shared Kind_löschen routine,
' which takes a slot number. The two Antragsteller name text boxes have empty change handlers.
Imports Google.Apis.Calendar.v3.Data
Imports System.Windows

Partial Public Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form


    Private Sub btn_Kind6_löschen_Click(sender As Object, e As EventArgs) Handles btn_Kind6_löschen.Click
        Call Kind_löschen(6)
    End Sub
    Private Sub btn_Ehegatte_löschen_Click(sender As Object, e As EventArgs) Handles btn_Ehegatte_löschen.Click
        ' The Ehegatte button passes slot 0 to the same routine, while each Kind button passes its
        ' own number, as 6 does above.
        Call Kind_löschen(0)
    End Sub
    Private Sub tb_Antragsteller_Vorname_TextChanged(sender As Object, e As EventArgs) Handles tb_Antragsteller_Vorname.TextChanged
    End Sub
    Private Sub tb_Antragsteller_Nachname_TextChanged(sender As Object, e As EventArgs) Handles tb_Antragsteller_Nachname.TextChanged
    End Sub
End Class
