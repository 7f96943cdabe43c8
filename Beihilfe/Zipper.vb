' Packs a folder into a zip archive with the Ionic.Zip library and unpacks archives, each
' optionally protected by a password. Full unpacking via entzippen first moves the existing target
' folder into a backup folder, named from Start.ProgVariablen.PfadFirma plus "-Backup_daten", then
' extracts the archive. If extraction fails, the backup is copied back. Errors are shown in a
' message box and not rethrown.
Option Explicit On

Imports Ionic.Zip

Public Class Zipper

    ''' <summary>
    ''' Ordner und Dateien zippen
    ''' </summary>
    Public Shared Sub zippen(ByVal QuellVerzeichnis As String, ByVal ZipDatei As String, Optional kennwort As String = "")
        Try
            If System.IO.File.Exists(ZipDatei) Then
                System.IO.File.Delete(ZipDatei)
            End If

            Using zip As New ZipFile
                ' An empty password means no encryption. Encryption and password are set before
                ' AddDirectory, so they apply to the entries added after them.
                If kennwort <> "" Then
                    zip.Encryption = EncryptionAlgorithm.WinZipAes256
                    zip.Password = kennwort
                End If
                zip.AddDirectory(QuellVerzeichnis) ' hier können auch Dateien zugefügt werden
                zip.Save(ZipDatei)

            End Using

        Catch exx As Exception
            ' The error is only shown, so a caller cannot tell whether the archive was written.
            MsgBox(exx.Message, , "Zipper - " & Start.strPI)

        End Try

    End Sub

    ''' <summary>
    ''' Zip-Datei entzippen
    ''' </summary>
    Public Shared Sub entzippen(ByVal ZipDatei As String, ByVal ZielVerzeichnis As String, Optional kennwort As String = "", Optional ByVal flag_Datenintegration As Boolean = False)

        Try
            ' When only a version check is being unpacked, no backup is made and the archive is
            ' extracted over the existing folder.
            If Not Start.flag_nur_Entzippen_Versionsprüfung Then
                ' A backup left over from an earlier run is removed first, so the copy does not
                ' mix old and new data.
                If System.IO.Directory.Exists(Start.ProgVariablen.PfadFirma & "-Backup_daten") Then
                    System.IO.Directory.Delete(Start.ProgVariablen.PfadFirma & "-Backup_daten", True)
                End If

                If System.IO.Directory.Exists(ZielVerzeichnis) Then
                    ' The target folder is copied to the backup and then deleted, so extraction
                    ' starts from an empty folder.
                    Start.ClassProgs.CopyFolder(ZielVerzeichnis, Start.ProgVariablen.PfadFirma & "-Backup_daten", True, True)
                    System.IO.Directory.Delete(ZielVerzeichnis, True)
                End If
            End If

            Using zip As ZipFile = ZipFile.Read(ZipDatei)

                If kennwort <> "" Then
                    zip.Password = kennwort
                End If
                zip.ExtractAll(ZielVerzeichnis)

                ' With data integration the backup is kept after a successful extraction;
                ' otherwise it is deleted.
                If Not flag_Datenintegration Then
                    If System.IO.Directory.Exists(Start.ProgVariablen.PfadFirma & "-Backup_daten") Then
                        System.IO.Directory.Delete(Start.ProgVariablen.PfadFirma & "-Backup_daten", True)
                    End If
                End If
            End Using

        Catch ex As Exception
            MsgBox(ex.ToString & Start.lf2 & "Entzippen nicht möglich." & Start.lf2 & "- Passwort falsch?" & vbLf & "- falsche .zip Datei?" & vbLf & "- .zip Datei beschädigt?" & Start.lf2 & "Die Funktion wird abgebrochen." & Start.lf2 & "Daten werden wieder hergestellt.", MsgBoxStyle.Critical, Start.strPI)
            ' Restore: the backup is copied back into the target folder and then removed.
            If Not Start.flag_nur_Entzippen_Versionsprüfung Then
                If System.IO.Directory.Exists(Start.ProgVariablen.PfadFirma & "-Backup_daten") Then
                    Start.ClassProgs.CopyFolder(Start.ProgVariablen.PfadFirma & "-Backup_daten", ZielVerzeichnis, True, True)
                    System.IO.Directory.Delete(Start.ProgVariablen.PfadFirma & "-Backup_daten", True)
                End If
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Unpacks without any backup into the target folder as it stands; returns True on success and
    ''' False after the error message.
    ''' </summary>
    Public Shared Function entzippen_Datei(ZipDatei As String, ZielVerzeichnis As String, Optional kennwort As String = "") As Boolean

        Try
            Using zip As ZipFile = ZipFile.Read(ZipDatei)

                If kennwort <> "" Then
                    zip.Password = kennwort
                End If
                zip.ExtractAll(ZielVerzeichnis)

                Return True

            End Using

        Catch ex As Exception
            MsgBox(ex.Message.ToString & Start.lf2 & "Entzippen nicht möglich." & Start.lf2 & "- Passwort falsch?" & vbLf & "- falsche .zip Datei?" & vbLf & "- .zip Datei beschädigt?" & Start.lf2 & "Die Funktion wird abgebrochen.", MsgBoxStyle.Critical, Start.strPI)
            Return False
        End Try

    End Function


End Class
