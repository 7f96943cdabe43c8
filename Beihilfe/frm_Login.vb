''' <summary>
''' Lets the user pick one of two configured users, or picks user 1 automatically when
''' Einstellungen.byNutzer is 1. A choice sets the shared byNutzer_im_Programm and strNutzer and
''' changes the path variables in ProgVariablen. Whenever a scan path is taken from the settings, a
''' trailing backslash is added if it is missing. For user 2, the data, prescription, submission and
''' PDF form paths move to a folder named after that user, and that user's settings are read
''' afterwards. On Shown, unless Name_JL is empty or this is a first install, the form loads
''' Kundendaten from a file, checks the license and shows demo-version notices.
''' </summary>
Public Class frm_Login


    Private Sub frm_Login_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Close does not end this handler, so the captions, data loading and license check below
        ' still run after user 1 is chosen automatically.
        If Einstellungen.byNutzer = 1 Then      'Nutzer darf nicht gewechselt werden, es muss Nutzer1 benutzt werden
            Close()
            byNutzer_im_Programm = 1
            With Einstellungen
                strNutzer = .Nutzer_Name1
                If .PfadScansNutzer1 <> Nothing Then
                    ProgVariablen.PfadScans = .PfadScansNutzer1
                    If Not ProgVariablen.PfadScans.EndsWith("\") Then ProgVariablen.PfadScans += "\"
                End If
            End With
        End If

        btn_Nutzer1.Text = Einstellungen.Nutzer_Name1
        btn_Nutzer2.Text = Einstellungen.Nutzer_Name2

        ' If Name_JL is empty or this is a first installation, no customer data is loaded and no
        ' license message is shown.
        If ProgVariablen.Name_JL <> "" AndAlso Not flag_ErstInstallation Then
            System.Windows.Forms.Application.DoEvents()

            If System.IO.File.Exists(ProgVariablen.PfadDaten & "Kundendaten.txt") Then
                Dim File As New System.IO.FileStream(ProgVariablen.PfadDaten & "Kundendaten.txt",
                                         System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Dim Reader As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
                Try
                    ' If deserialization fails, the code only beeps and Kundendaten keeps its
                    ' previous value. The Finally block closes the stream in both cases.
                    Kundendaten = CType(Reader.Deserialize(File), Kundendaten1)
                Catch ex As Exception
                    Beep()
                Finally
                    File.Close()
                End Try
            End If
            Try
                frm_Freischaltung.Lizenz_prüfen()
                ' Without a full version after the check, the second user cannot be chosen.
                If Not flag_Vollversion Then btn_Nutzer2.Visible = False
            Catch ex As Exception
                Beep()
                MsgBox("Die Lizenzdaten können nicht gefunden werden." & vbLf &
                       vbLf &
                       "Dies ist ein schwerer Fehler und weist auf einen Datenverlust hin." & vbLf &
                       vbLf &
                       "Das Programm schaltet später eventuell in die Datenrestauration", vbCritical, strPI)
            End Try

            ' Once an order has been printed, this message takes the place of the general demo
            ' notice below, because Exit Sub skips it.
            If Einstellungen.BestellungGedruckt Then
                MsgBox("Noch benutzen Sie eine Demoversion." & vbLf &
                       vbLf &
                       "Die Bestellung/Registrierung ist abgeschlossen." & vbLf &
                       vbLf &
                       "Sie warten auf die Freischaltung.",
                       vbInformation, strPI)
                Exit Sub
            End If

            If Not flag_Vollversion Then
                MsgBox("Sie benutzen eine Demoversion." & vbLf &
                       vbLf &
                       "Zur kostenlose Freischaltung zu einer Vollversion im lfd. Jahr," & vbLf &
                       "senden Sie uns bitte Ihre Registrierung/Bestellung.",
                       vbInformation, strPI)
            End If
        Else ' Programmstart ohne Demodaten
        End If

    End Sub

    Private Sub btn_Ende_Click(sender As Object, e As EventArgs) Handles btn_Ende.Click

        ' ProgramEnde_zippen runs first, because End stops the process at once and no FormClosing
        ' handlers run after it.
        ClassProgs.ProgramEnde_zippen()
        End

    End Sub

    ''' <summary>
    ''' The user is selected on MouseUp; the Click handler further down is empty.
    ''' </summary>
    Private Sub btn_Nutzer1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_Nutzer1.MouseUp

        Close()
        byNutzer_im_Programm = 1
        With Einstellungen
            strNutzer = .Nutzer_Name1
            ' The label in frm_Einstellungen shows either a hint text or the scan path, set here
            ' before the backslash is appended.
            If .PfadScansNutzer1 = Nothing Then
                frm_Einstellungen.lbl_Scanverzeichnis.Text = "noch kein Scanverzeiochnis ausgewählt"
            Else
                ProgVariablen.PfadScans = .PfadScansNutzer1
                frm_Einstellungen.lbl_Scanverzeichnis.Text = ProgVariablen.PfadScans
                If Not ProgVariablen.PfadScans.EndsWith("\") Then ProgVariablen.PfadScans += "\"
            End If
        End With
        ' For user 1 only the PDF form path is reset, to the shared Daten_allgemein folder. The
        ' data, prescription and submission paths keep their current values.
        ProgVariablen.PfadFormulare_PDF = ProgVariablen.PfadFirma & "Beihilfe\Daten\Daten_allgemein\Formulare_PDF\"
    End Sub

    Private Sub btn_Nutzer2_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_Nutzer2.MouseUp

        Close()
        byNutzer_im_Programm = 2
        strNutzer = Einstellungen.Nutzer_Name2
        With ProgVariablen
            ' PfadFirma must end with a backslash. For example, "D:\Firma\" with user name
            ' "Nutzer2" gives "D:\Firma\Beihilfe\Daten\Daten_Nutzer2\Rezepte\".
            .PfadRezepte = .PfadFirma & "Beihilfe\Daten\Daten_" & strNutzer & "\Rezepte\"
            .PfadEinreichungen = .PfadFirma & "Beihilfe\Daten\Daten_" & strNutzer & "\Einreichungen\"
            .PfadFormulare_PDF = .PfadFirma & "Beihilfe\Daten\Daten_" & strNutzer & "\Formulare_PDF\"
            If System.IO.Directory.Exists(.PfadFormulare_PDF) = False Then
                Try
                    ' If the folder cannot be created, the exception is ignored and the path is
                    ' still used.
                    System.IO.Directory.CreateDirectory(.PfadFormulare_PDF)
                Catch ex As Exception

                End Try
            End If
            .PfadDaten = .PfadFirma & "Beihilfe\Daten\Daten_" & strNutzer & "\"
        End With
        ' This runs after the paths have been switched and before PfadScansNutzer2 is read, so the
        ' check below sees whatever this call loads.
        ClassProgs.Einstellungen_Nutzer_einlesen()
        With Einstellungen
            If .PfadScansNutzer2 = Nothing Then
                frm_Einstellungen.lbl_Scanverzeichnis.Text = "noch kein Scanverzeichnis ausgewählt"
            Else
                ProgVariablen.PfadScans = .PfadScansNutzer2
                If Not ProgVariablen.PfadScans.EndsWith("\") Then ProgVariablen.PfadScans += "\"
                frm_Einstellungen.lbl_Scanverzeichnis.Text = ProgVariablen.PfadScans
            End If
        End With
    End Sub

    Private Sub btn_Nutzer1_Click(sender As Object, e As EventArgs) Handles btn_Nutzer1.Click

    End Sub


End Class
