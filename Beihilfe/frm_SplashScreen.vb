''' <summary>
''' On load, fills the splash screen's labels with the program text, the version from strVersion,
''' and the company contact details from ProgVariablen.
''' </summary>
Public Class frm_SplashScreen

    Private Sub frm_SplashScree1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lb_Programm.Text = ProgVariablen.Programmtext
        lb_Version.Text = String.Format("Version: " & My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
        lb_Version.Text = "Version: " & strVersion

        ' vbLf splits the label into two lines: the company name first, then the address followed
        ' by the phone number.
        lbl_CopyRight.Text = ProgVariablen.Firma & vbLf & ProgVariablen.Adresse & "  Tel.: " & ProgVariablen.Telefonnummer
    End Sub
End Class
