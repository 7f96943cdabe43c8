''' <summary>
''' Acts as the container window. On load it exits if another instance is running, sets the caption,
''' turns eleven forms into child controls of itself and shows the main menu. Closing through the
''' window frame is refused unless flag_Ende is set, and the user is told to use "Programm-Ende" in
''' the main menu.
''' </summary>
Public Class frm_mdi

    Private Sub frm_mdi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If flag_Ende Then
        Else
            e.Cancel = True
            MsgBox("Bitte das Programm über ""Programm-Ende"" im Hauptmenü beenden", vbOKOnly, "Info")
        End If

    End Sub
    Private Sub frm_MDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Application.Exit does not return from Load, so the rest of this method still runs.
        If ClassProgs.AppPrevInstance(True, True) = True Then Application.Exit()

        Me.Text = strWerbung

        ' TopLevel must be False before Parent is set, because a top-level form cannot be added as
        ' a child control.
        frm_Impfstatus.TopLevel = False
        frm_Impfstatus.Parent = Me

        frm_Kosten.TopLevel = False
        frm_Kosten.Parent = Me

        frm_Einstellungen.TopLevel = False
        frm_Einstellungen.Parent = Me

        frm_Arztbesuche.TopLevel = False
        frm_Arztbesuche.Parent = Me

        frm_Freischaltung.TopLevel = False
        frm_Freischaltung.Parent = Me

        frm_Rechnungen.TopLevel = False
        frm_Rechnungen.Parent = Me

        frm_Adressen.TopLevel = False
        frm_Adressen.Parent = Me

        frm_Medikamente.TopLevel = False
        frm_Medikamente.Parent = Me

        frm_Hauptmenü.TopLevel = False
        frm_Hauptmenü.Parent = Me

        frm_Ende.TopLevel = False
        frm_Ende.Parent = Me

        frm_Fehler.TopLevel = False
        frm_Fehler.Parent = Me


        frm_Hauptmenü.Show()


    End Sub

End Class
