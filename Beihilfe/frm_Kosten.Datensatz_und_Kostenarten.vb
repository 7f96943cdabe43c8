' Shows, edits, saves and deletes entries of the shared Start.Kosten array, and maintains the
' cost-type and cost-reason pick lists, which are kept in text files. DS is the index of the entry
' shown in the panel grp_Kosten. Datensatz_setzen copies Kosten(DS) into the controls,
' btn_Kosten_speichern_Click copies them back and writes the whole array, and DatensatzLöschen
' clears the entry and the back-reference in its source record. A new entry starts in
' btn_NeuerDatensatz_Click with flag_neu set and gets a slot only when it is saved. Yellow marks
' the field being edited, and a Tomato save button marks unsaved changes.
Imports System.ComponentModel
Imports System.Linq.Enumerable

Partial Public Class frm_Kosten
    Inherits Form

    ''' <summary>
    ''' Fills every control of grp_Kosten from Start.Kosten(DS), marks the matching items in both
    ''' pick lists and leaves the save button disabled. Callers set DS first.
    ''' </summary>
    Public Sub Datensatz_setzen()
            ' DS = -1 means no record is selected. Nothing is loaded in that case. (The archive box
            ' is the shown record's own flag, set below, and must not keep the next one from loading.)
            If DS = -1 Then Exit Sub
            ' Stays True while the controls are filled and goes back to False before the date is
            ' set.
            flag_Datensatz_setzen = True
            ' The prices are looked up by the issuer in the combo, which still shows the entry
            ' before; they belong to this entry's issuer.
            cbo_Rechnungsgeber.Text = Start.Kosten(DS).Rechnungsgeber
            Fahrtkosten_Preise_setzen()

            ' This is a reset to "no travel costs". The Belegart check below checks a specific
            ' travel radio button only when the entry's Belegart names one.
            rdb_keine_Fahrtkosten.Checked = True

            With Start.Kosten(DS)
                ' Entries saved without a source get DS_Quelle 99999 in
                ' btn_Kosten_speichern_Click, so this is how the "go to source" button is switched
                ' off for them.
                If .DS_Quelle > 9990 Then
                    btn_zur_Quelle.Enabled = False
                Else
                    btn_zur_Quelle.Enabled = True
                End If
                tb_Summe_nicht_erstattet.Text = .dblKosten_nichterstattet.ToString("C")
                chk_Archiv.Checked = .flag_im_Archiv
                tb_Entfernung.Text = CStr(.Entfernung)
                tb_Kostenart.Text = .KostenArt
                tb_Kostengrund.Text = .KostenGrund
                cbo_Patient.Text = .Patient
                cbo_Rechnungsgeber.Text = .Rechnungsgeber
                tb_Bemerkung.Text = .Bemerkung
                tb_Summe.Text = .dblKosten.ToString("C")
                tb_Jahr.Text = CStr(.Jahr)
                chk_Steuerrelevant.Checked = .flag_Steuerrelevant
                chk_Zuzahlungsrelevant.Checked = .flag_Zuzahlungsrelevant
                lbl_Scanverknüpfung.Text = .kostenScanDokument
                ' The scan path is shown shortened. The scan folder part of it, PfadScans, is
                ' replaced by "...\". btn_Kosten_speichern_Click puts PfadScans back before
                ' storing, so the stored value keeps the full path.
                If .kostenScanDokument <> "" AndAlso
                   ProgVariablen.PfadScans <> "" AndAlso
                   .kostenScanDokument.Contains(ProgVariablen.PfadScans) Then
                    lbl_Scanverknüpfung.Text = .kostenScanDokument.Replace(ProgVariablen.PfadScans, "...\")
                End If
                tb_BelegNr.Text = .strBelegNr
                lbl_Belegart.Text = .Belegart

                ' The checks run in this order, so a Belegart that contains "PKW" wins over "TAXI"
                ' and "Ö". UCase also turns "ö" into "Ö". The travel type is written into the
                ' record itself, and it is stored only if the entry is saved afterwards.
                If UCase(.Belegart).Contains("PKW") Then
                    .byFahrtkostenArt = 3
                    rdb_PKW.Checked = True
                ElseIf UCase(.Belegart).Contains("TAXI") Then
                    .byFahrtkostenArt = 2
                    rdb_Taxi.Checked = True
                ElseIf UCase(.Belegart).Contains("Ö") Then
                    .byFahrtkostenArt = 1
                    rdb_ÖPNV.Checked = True
                End If
                ' The travel group is enabled for a recognised travel Belegart or for the cost
                ' type "Fahrtkosten", even when the Belegart names no means of transport.
                If .byFahrtkostenArt > 0 Or .KostenArt = "Fahrtkosten" Then
                    grp_Fahrtkosten.Enabled = True
                Else
                    grp_Fahrtkosten.Enabled = False
                End If

                flag_neu = False
                ' Setting SelectedItem here raises lst_Kostengrund_SelectedIndexChanged. That
                ' handler copies the item back into tb_Kostengrund and colours the save button
                ' Tomato. The colour is reset further down.
                With lst_Kostengrund
                    lbl_Kostengrund_löschen.Visible = False
                    For Index As Integer = 0 To .Items.Count - 1
                        If tb_Kostengrund.Text = .Items(Index).ToString Then
                            .SelectedItem = .Items(Index)
                            lbl_Kostengrund_löschen.Visible = True
                            Exit For
                        End If
                    Next Index
                End With
                flag_neu = False

                ' lst_Kostenart reacts to MouseClick only, so this programmatic selection does not
                ' run its handler, and the travel settings made above stay as they are.
                With lst_Kostenart
                    lbl_Kostenart_löschen.Visible = False
                    For Index As Integer = 0 To .Items.Count - 1
                        tb_BelegNr.Text = Start.Kosten(DS).strBelegNr
                        If tb_Kostenart.Text = lst_Kostenart.Items(Index).ToString Then
                            lst_Kostenart.SelectedItem = lst_Kostenart.Items(Index)
                            lbl_Kostenart_löschen.Visible = True
                            Exit For
                        End If
                    Next Index
                End With
            End With
            ' From here on the record counts as loaded. The date is set after this point.
            flag_Datensatz_setzen = False
            btn_Drucke.Text = "Beleg"
            ' DateTimePicker throws when the value lies outside MinDate..MaxDate. An unset Date,
            ' 01.01.0001, is below MinDate (1753), so such a record ends up in the Catch branch.
            Try
                dtp_Datum.Value = Start.Kosten(DS).dtDatum
            Catch ex As Exception
                MsgBox("Das Datum war falsch." & Start.lf2 &
                       "Bitte neu setzen.",
                       vbInformation, strPI)
                dtp_Datum.Value = Date.Now.ToShortDateString
                Me.btn_Kosten_speichern.Enabled = True
            End Try
            ' This undoes the Tomato colour that the Kostengrund selection above set, so a freshly
            ' loaded entry shows as unchanged.
            btn_Kosten_speichern.BackColor = Color.Gainsboro
            btn_Kosten_speichern.Enabled = False

    End Sub

    ''' <summary>
    ''' After the user confirms, this removes the reference that the source record holds to this
    ''' entry, then resets the slot with Kosten_default_setzen, saves and reloads Kosten, closes the
    ''' panel and refills the grid. Entries with DS_Quelle 99999 (no source) skip the source step.
    ''' </summary>
    Private Sub DatensatzLöschen(sender As Object, e As EventArgs) Handles btn_DatensatzLöschen.Click
        Dim flagRechnung As Boolean

        If MsgBox("Soll dieser Kostenbeleg gelöscht werden?",
               MsgBoxStyle.Question + MsgBoxStyle.YesNo,
               strPA) = MsgBoxResult.No Then Exit Sub
        With Start.Kosten(DS)
            ' Each source type is saved and read back right away, so the in-memory arrays match
            ' the files before Kosten is rewritten.
            Select Case .DS_Quelle
                Case Is < 9999
                    Select Case .byQuelle
                        Case 1 ' Quelle = Rechnung
                            Rechnungen(.DS_Quelle).flag_inKosten = False
                            ClassProgs.Rechnungen_speichern()
                            ClassProgs.Rechnungen_einlesen()
                        Case 2 ' Quelle = Besuch
                            Besuche(.DS_Quelle).flag_Steuerrelevant = False
                            ClassProgs.Besuche_speichern()
                            ClassProgs.Besuche_einlesen()
                        Case 3 ' Quelle = Adresse
                            flagRechnung = False
                            ' The address stays marked (inKV) while any other entry in Kosten still
                            ' has this DS_Quelle. inKV is cleared only when no other entry matches.
                            For i As Integer = 0 To maxKosten
                                If i <> DS And Kosten(i).DS_Quelle = .DS_Quelle Then
                                    flagRechnung = True
                                    Exit For
                                End If
                            Next
                            If Not flagRechnung Then
                                Adresse(.DS_Quelle).inKV = ""
                                ClassProgs.Adressen_speichern()
                                ClassProgs.Adressen_einlesen()
                            End If
                    End Select
            End Select

            ' The slot is reset rather than removed, so the indexes of all other entries, and of
            ' the grid rows that point to them, stay valid.
            Kosten_default_setzen(DS)
            ClassProgs.Kosten_speichern()
            ClassProgs.Kosten_einlesen()
            ' PerformClick runs btn_kosten_schließen_Click: the panel is hidden, the grid
            ' selection is cleared and the print button is set back to "Liste".
            btn_Kosten_schließen.PerformClick()
            DaGr_Kosten_füllen()
            DaGr_Kosten.ClearSelection()
        End With
    End Sub

    ''' <summary>
    ''' For a new entry, the handler first checks the input and asks for confirmation, with No as
    ''' the default button, and only then picks a slot. After that the new and the existing case
    ''' both copy the controls into Kosten(DS), save the array and the Kostengrund list, and refill
    ''' the grid.
    ''' </summary>
    Private Sub btn_Kosten_speichern_Click(sender As Object, e As EventArgs) Handles btn_Kosten_speichern.Click
        If flag_neu Then
            If cbo_Patient.Text = "" Then
                MsgBox("Sie haben keinen Patient gewählt", vbExclamation, strPI)
                Exit Sub
            End If
            If cbo_Rechnungsgeber.Text = "" Then
                MsgBox("Sie haben keinen Rechnungsgeber",
                       vbExclamation, strPI)
                Exit Sub
            End If
            ' A cost type containing "DOKUMENT" needs only a linked scan. Any other type needs a
            ' non-blank type and a sum other than the text "0".
            If UCase(tb_Kostenart.Text).Contains("DOKUMENT") Then
                If lbl_Scanverknüpfung.Text = "" Then
                    MsgBox("Sie haben noch kein Dokument ausgewählt.",
                           vbExclamation, strPI)
                    Exit Sub
                End If
            Else
                If Trim(tb_Kostenart.Text) = "" Or tb_Summe.Text = "0" Then
                    MsgBox("Kostenart, bzw. Summe fehlt.",
                           vbExclamation, strPI)
                    tb_Kostenart.BackColor = Color.Yellow
                    tb_Kostenart.Focus()
                    Exit Sub
                End If
            End If
            If MsgBox("Sollen die Position " & Start.lf2 &
                      tb_Kostenart.Text & Start.lf2 &
                      tb_Summe.Text & Start.lf2 &
                      " neu aufgenommen werden?",
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2,
                      strPA) = MsgBoxResult.Yes Then
                ' An entry whose strBelegNr is "|" counts as a free slot and is reused. Only when
                ' no such slot exists does maxKosten grow by one and the entry go at the end.
                Dim flagRechnung As Boolean = False
                For i As Integer = 0 To Start.maxKosten
                    If Start.Kosten(i).strBelegNr = "|" Then
                        flagRechnung = True
                        DS = i
                        Exit For
                    End If
                Next
                If Not flagRechnung Then
                    maxKosten += 1
                    DS = maxKosten
                End If
                Me.grp_Kosten.Visible = False
                ' The text receipt number joins the user number and the slot. For example, user 2
                ' in slot 15 gives "2-E-15".
                Start.Kosten(DS).strBelegNr = Start.byNutzer_im_Programm & "-E-" & DS
                Start.Kosten(DS).Belegart = "eigen"
            Else
                Me.grp_Kosten.Visible = False
                DaGr_Kosten_füllen()
                DaGr_Kosten.ClearSelection()
                Exit Sub
            End If
        End If
            ' New entries and entries with byQuelle 0 get DS_Quelle 99999. Datensatz_setzen then
            ' disables the source button, and DatensatzLöschen skips the source handling.
            With Start.Kosten(DS)
                If flag_neu Then
                    .DS_Quelle = 99999
                    .byQuelle = 0
                End If
                If .byQuelle = 0 Then
                    .DS_Quelle = 99999
                End If
                .flag_im_Archiv = chk_Archiv.Checked
                ' CInt and CDbl throw on text they cannot convert. The handler has no Try, so such
                ' input stops the save here.
                .Entfernung = CInt(tb_Entfernung.Text)
                .Jahr = CInt(tb_Jahr.Text)
                .dtDatum = dtp_Datum.Value
                .KostenArt = tb_Kostenart.Text
                .KostenGrund = tb_Kostengrund.Text
                .kostenScanDokument = lbl_Scanverknüpfung.Text
                If ProgVariablen.PfadScans <> "" Then .kostenScanDokument = .kostenScanDokument.Replace("...\", ProgVariablen.PfadScans)
                .Patient = cbo_Patient.Text
                .Rechnungsgeber = cbo_Rechnungsgeber.Text
                .dblKosten = CDbl(tb_Summe.Text)
                .dblKosten_nichterstattet = CDbl(tb_Summe_nicht_erstattet.Text)
                .Bemerkung = tb_Bemerkung.Text
                .flag_Steuerrelevant = chk_Steuerrelevant.Checked
                .flag_Zuzahlungsrelevant = chk_Zuzahlungsrelevant.Checked
                ' The numeric BelegNr is set to the slot index DS. tb_BelegNr_Validating compares
                ' against this field.
                .BelegNr = DS
                .Belegart = lbl_Belegart.Text
                ' The entry is stored for the user currently in the program, strNutzer, not for a
                ' value taken from the form.
                .Beihilfeberechtigter = strNutzer
            End With
            ClassProgs.Kosten_speichern()
            ' The Kostengrund list is written out on every save. Blank items are dropped on the
            ' way.
            Kostengrund_speichern()
            DaGr_Kosten_füllen()
            flag_neu = False
        btn_Kosten_speichern.BackColor = Color.Gainsboro
    End Sub

    Private Sub btn_kosten_schließen_Click(sender As Object, e As EventArgs) Handles btn_Kosten_schließen.Click
        Me.grp_Kosten.Visible = False
        Me.DaGr_Kosten.ClearSelection()
        Me.btn_Drucke.Text = "Liste"
    End Sub

    ''' <summary>
    ''' Opens an empty panel for a new own entry. The cost type, cost reason and patient are
    ''' prefilled from the Vorgabe values, which the list picks and the Leave handlers keep updated,
    ''' so each new entry starts with the last values used.
    ''' </summary>
    Private Sub btn_NeuerDatensatz_Click(sender As Object, e As EventArgs) Handles btn_NeuerDatensatz.Click
        Me.grp_Selbstbehalt.Visible = False
        Me.grp_Kosten.Visible = True

        Me.grp_Kosten.Text = " neuen eigenen Kostenpunkt eingeben"

        flag_neu = True
        ' Until it is saved the new entry has no slot. The travel cost parts write into Kosten(DS),
        ' so DS points past the used slots rather than at the entry shown last.
        DS = maxKosten + 1
        rdb_keine_Fahrtkosten.Checked = True
        flag_Fahrtkosteneingabe = False

        dtp_Datum.Value = Date.Today

        tb_Jahr.Text = Date.Now.Year.ToString
        tb_Kostenart.Text = Vorgabe_Kostenart
        tb_Kostengrund.Text = Vorgabe_Kostengrund
        cbo_Patient.Text = Vorgabe_Patient
        cbo_Rechnungsgeber.Text = ""
        tb_Bemerkung.Text = ""
        tb_Summe.Text = "0"
        tb_Entfernung.Text = "0"
        tb_BelegNr.Text = "0"
        tb_Summe_nicht_erstattet.Text = "0"
        lbl_Scanverknüpfung.Text = ""
        lbl_Belegart.Text = "eigen"
        chk_Steuerrelevant.Checked = False
        chk_Zuzahlungsrelevant.Checked = False
        btn_Kosten_speichern.BackColor = Color.Gainsboro
        ' In this file only a click in lst_Kostenart enables the save button again.
        btn_Kosten_speichern.Enabled = False
    End Sub

    Private Sub cbo_Patient_Leave(sender As Object, e As EventArgs) Handles cbo_Patient.Leave
        cbo_Patient.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Opens the patient list on a mouse release, with a drop-down height of 400 pixels. DoEvents
    ''' lets the list paint at once.
    ''' </summary>
    Private Sub cbo_Patient_MouseUp(sender As Object, e As MouseEventArgs) Handles cbo_Patient.MouseUp
        With cbo_Patient
            .BackColor = Color.Yellow
            If .Items.Count > 0 Then
                .DroppedDown = True
                .DropDownHeight = 400
                Application.DoEvents()
            End If
        End With
    End Sub

    ''' <summary>
    ''' When the typed issuer is not the Name of any address, the user is offered to add it as a new
    ''' address with only the name filled in.
    ''' </summary>
    Private Sub cbo_Rechnungsgeber_Leave(sender As Object, e As EventArgs) Handles cbo_Rechnungsgeber.Leave
        Dim flagRechnung As Boolean
        Dim DSNr As Integer
        Dim Ändern As String

        With cbo_Rechnungsgeber
            Ändern = .Text
            For i As Integer = 0 To Start.maxAdressen
                If Start.Adresse(i).Name = .Text Then
                    flagRechnung = True
                End If
            Next
            ' The yellow colour set in cbo_Rechnungsgeber_Enter shows that the user was in the
            ' box. Text set by Datensatz_setzen therefore never raises this question.
            If Not flagRechnung And .BackColor = Color.Yellow And
                .Text <> "" Then
                Beep()
                If MsgBox(.Text & " ist noch nicht in den Adressen vorhanden" & vbLf &
                          "Soll " & .Text & " aufgenommen werden?" & Start.lf2 &
                          "Wenn ""JA""," & vbLf &
                          "dann bitte später die Detailangaben" & vbLf &
                          "in der Funktion ""Adressen Rechnungsgeber"" eingeben",
                          vbQuestion + vbYesNo,
                          strPA) = vbYes Then
                    ' An address whose Name is "|" is a free slot and is reused. Only otherwise
                    ' does maxAdressen grow by one.
                    For i As Integer = 0 To Start.maxAdressen
                        If Start.Adresse(i).Name = "|" Then
                            flagRechnung = True
                            DSNr = i
                            Exit For
                        End If
                    Next
                    If Not flagRechnung Then
                        maxAdressen += 1
                        DSNr = maxAdressen
                    End If
                    Start.Adresse(DSNr).Name = Ändern
                    ClassProgs.Adressen_speichern()
                    .Items.Add(Ändern)
                End If
            End If
            .BackColor = Color.White
            .Text = Ändern
            ' While travel costs are being entered, Fahrtkosten_setzen runs again so the travel
            ' part follows the issuer now in the box.
            If flag_Fahrtkosteneingabe Then Fahrtkosten_setzen()
        End With
    End Sub

    Private Sub cbo_Rechnungsgeber_Enter(sender As Object, e As EventArgs) Handles cbo_Rechnungsgeber.Enter
        cbo_Rechnungsgeber.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Overwrites Kostenart.txt (append is False) with one line for each list item, blank ones
    ''' included, in Encoding.Default. Any error is shown with its stack trace and the file may stay
    ''' incomplete.
    ''' </summary>
    Private Sub Kostenarten_speichern()
        Dim pfad As String

        pfad = ProgVariablen.PfadDaten_allgemein & "Kostenart.txt"
        Try
            With lst_Kostenart
                Dim Index As Integer
                Dim objWriter As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(pfad, False, System.Text.Encoding.Default)
                For Index = 0 To .Items.Count - 1
                    objWriter.WriteLine(.Items(Index))
                Next
                objWriter.Close()
            End With
        Catch ex As Exception
            MsgBox(ex.Message.ToString & vbNewLine & vbNewLine &
                   "Source: " & ex.StackTrace.ToString, vbCritical, "Fehler bei Kostenarten speichern...")
            Beep()
        End Try
    End Sub

    ''' <summary>
    ''' Clears the list before reading. If the file is missing or unreadable, an error is shown and
    ''' the list stays empty.
    ''' </summary>
    Sub Kostenarten_einlesen()
        Dim pfad As String

        pfad = ProgVariablen.PfadDaten_allgemein & "Kostenart.txt"

        With lst_Kostenart
            .Items.Clear()
            Try
                Dim Leser As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(pfad, System.Text.Encoding.Default)
                Do Until Leser.EndOfStream
                    .Items.Add(Leser.ReadLine)
                Loop
                Leser.Close()

            Catch ex As Exception
                MsgBox(ex.Message.ToString & vbNewLine & vbNewLine &
                   "Source: " & ex.StackTrace.ToString, vbCritical, "Fehler bei Kostenarten einlesen...")
                Beep()
            End Try

        End With
    End Sub
    ''' <summary>
    ''' Removes the selected cost type, writes the file and reads it back, so the list shows exactly
    ''' what the file now holds.
    ''' </summary>
    Private Sub lbl_Kostenart_löschen_Click(sender As Object, e As EventArgs) Handles lbl_Kostenart_löschen.Click
        With lst_Kostenart
            .Items.Remove(.SelectedItem)
            .Refresh()
            .ClearSelected()
            tb_Kostenart.Text = ""
            Kostenarten_speichern()
            Kostenarten_einlesen()
            lbl_Kostenart_löschen.Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Runs on mouse clicks only, despite its name, so keyboard changes of the selection do not
    ''' reach it. It copies the clicked type into the entry, marks the entry as changed, and turns
    ''' travel input on only for "Fahrtkosten".
    ''' </summary>
    Private Sub lst_Kostenart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lst_Kostenart.MouseClick
        grp_Fahrtkosten.Enabled = False
        flag_Fahrtkosteneingabe = False
        With lst_Kostenart
            tb_Kostenart.Text = .Text
            Vorgabe_Kostenart = .Text
            lbl_Kostenart_löschen.Visible = True
            btn_Kosten_speichern.BackColor = Color.Tomato
            btn_Kosten_speichern.Enabled = True
            If .Text = "Fahrtkosten" Then
                grp_Fahrtkosten.Enabled = True
                flag_Fahrtkosteneingabe = True
                Fahrtkosten_setzen()
            Else
                grp_Fahrtkosten.Enabled = False
                flag_Fahrtkosteneingabe = False
                ' Any other type clears the travel type in Kosten(DS). For a new entry DS already
                ' points at the slot past the used ones.
                Start.Kosten(DS).byFahrtkostenArt = 0
            End If
        End With
    End Sub

    Private Sub tb_Kostenart_enter(sender As Object, e As EventArgs) Handles tb_Kostenart.Enter
        tb_Kostenart.SelectAll()
    End Sub

    ''' <summary>
    ''' The text becomes the default for the next new entry. A non-blank text that matches no item
    ''' exactly can be added to the list, after which the file is written and read back.
    ''' </summary>
    Private Sub tb_Kostenart_Leave(sender As Object, e As EventArgs) Handles tb_Kostenart.Leave
        With tb_Kostenart
            .BackColor = Color.White
            Application.DoEvents()
            Vorgabe_Kostenart = .Text
        End With
        With Me.lst_Kostenart
            Dim flagRechnung As Boolean
            For i As Integer = 0 To .Items.Count - 1
                If tb_Kostenart.Text = .Items(i).ToString Then
                    flagRechnung = True
                    Exit For
                End If
            Next
            If Not flagRechnung And tb_Kostenart.Text <> "" Then
                Beep()
                If MsgBox("Soll die Kostenart in die Liste aufgenommen werden?",
                          vbQuestion + vbYesNo,
                          strPA) = vbYes Then
                    .Items.Add(tb_Kostenart.Text)
                    Application.DoEvents()
                    Kostenarten_speichern()
                    Kostenarten_einlesen()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Reads Kostengrund.txt one line per item in the same way as Kostenarten_einlesen. On an error
    ''' the list stays empty.
    ''' </summary>
    Sub Kostengrund_einlesen()
        Dim pfad As String

        pfad = ProgVariablen.PfadDaten_allgemein & "Kostengrund.txt"

        With lst_Kostengrund
            .Items.Clear()
            Try
                Dim Leser As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(pfad, System.Text.Encoding.Default)
                Do Until Leser.EndOfStream
                    .Items.Add(Leser.ReadLine)
                Loop
                Leser.Close()

            Catch ex As Exception
                MsgBox(ex.Message.ToString & vbNewLine & vbNewLine &
                   "Source: " & ex.StackTrace.ToString, vbCritical, "Fehler bei Kostengrund einlesen...")
                Beep()
            End Try

        End With
    End Sub

    ''' <summary>
    ''' Unlike Kostenarten_speichern, blank items are left out, so an empty line never comes back
    ''' when the file is read in.
    ''' </summary>
    Private Sub Kostengrund_speichern()
        Dim pfad As String

        pfad = ProgVariablen.PfadDaten_allgemein & "Kostengrund.txt"
        Try
            With lst_Kostengrund
                Dim Index As Integer
                Dim objWriter As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(pfad, False, System.Text.Encoding.Default)
                For Index = 0 To .Items.Count - 1
                    If .Items(Index).ToString <> "" Then
                        objWriter.WriteLine(.Items(Index))
                    End If
                Next
                objWriter.Close()
            End With
        Catch ex As Exception
            MsgBox(ex.Message.ToString & vbNewLine & vbNewLine &
                   "Source: " & ex.StackTrace.ToString, vbCritical, "Fehler bei Kostengrund speichern...")
            Beep()
        End Try
    End Sub

    Private Sub lbl_Kostengrund_löschen_Click(sender As Object, e As EventArgs) Handles lbl_Kostengrund_löschen.Click
        With lst_Kostengrund
            .Items.Remove(.SelectedItem)
            .Refresh()
            .ClearSelected()
            tb_Kostengrund.Text = ""
            Kostengrund_speichern()
            Kostengrund_einlesen()
            lbl_Kostengrund_löschen.Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Also runs when code sets SelectedItem, as in Datensatz_setzen. It marks the entry as changed
    ''' but does not enable the save button.
    ''' </summary>
    Private Sub lst_Kostengrund_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lst_Kostengrund.SelectedIndexChanged
        With lst_Kostengrund
            tb_Kostengrund.Text = .Text
            Vorgabe_Kostengrund = .Text
            lbl_Kostengrund_löschen.Visible = True
            btn_Kosten_speichern.BackColor = Color.Tomato
        End With
    End Sub
    Private Sub tb_Kostengrund_Enter(sender As Object, e As EventArgs) Handles tb_Kostengrund.Enter
        tb_Kostengrund.SelectAll()
    End Sub

    ''' <summary>
    ''' Works like tb_Kostenart_Leave for the cost-reason list and its file.
    ''' </summary>
    Private Sub tb_Kostengrund_Leave(sender As Object, e As EventArgs) Handles tb_Kostengrund.Leave
        With tb_Kostengrund
            .BackColor = Color.White
            Application.DoEvents()
            Vorgabe_Kostengrund = .Text
        End With
        With Me.lst_Kostengrund
            Dim flagRechnung As Boolean
            For i As Integer = 0 To .Items.Count - 1
                If tb_Kostengrund.Text = .Items(i).ToString Then
                    flagRechnung = True
                    Exit For
                End If
            Next
            If Not flagRechnung And tb_Kostengrund.Text <> "" Then
                Beep()
                If MsgBox("Soll der Kostengrund in die Liste aufgenommen werden?",
                          vbQuestion + vbYesNo,
                          strPA) = vbYes Then
                    .Items.Add(tb_Kostengrund.Text)
                    Application.DoEvents()
                    Kostengrund_speichern()
                    Kostengrund_einlesen()
                End If
            End If
        End With
    End Sub
    Private Sub tb_BelegNr_Enter(sender As Object, e As EventArgs) Handles tb_BelegNr.Enter
        tb_BelegNr.BackColor = Color.Yellow
    End Sub

    Private Sub tb_BelegNr_Leave(sender As Object, e As EventArgs) Handles tb_BelegNr.Leave
        tb_BelegNr.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Text that is not a number becomes "0", and 0 is accepted without checking. Any other number
    ''' is compared with the BelegNr of the entry behind each grid row, whose column 0 holds the
    ''' Kosten index. For example, entering 12 while Kosten(5) has BelegNr 12 and DS is 7 cancels
    ''' the change, which keeps the focus in the box.
    ''' </summary>
    Private Sub tb_BelegNr_Validating(sender As Object, e As CancelEventArgs) Handles tb_BelegNr.Validating
        If Not IsNumeric(tb_BelegNr.Text) Then
            tb_BelegNr.Text = "0"
        End If

        If Val(tb_BelegNr.Text) = 0 Then
            e.Cancel = False
            Exit Sub
        End If
        Dim DSNr As Integer
        With DaGr_Kosten
            For index As Integer = 0 To .RowCount - 1
                DSNr = CInt(.Item(0, index).Value)
                If Kosten(DSNr).BelegNr = CDbl(tb_BelegNr.Text) And Not DSNr = DS Then
                    Beep()
                    MsgBox("Diese Beleg Nr. gibt es schon, bitte ändern", vbExclamation, strPI)
                    e.Cancel = True
                End If
            Next
        End With
    End Sub
    Private Sub tb_bemerkung_Enter(sender As Object, e As EventArgs) Handles tb_Bemerkung.Enter
        tb_Bemerkung.BackColor = Color.Yellow
    End Sub

    Private Sub tb_Bemerkung_Leave(sender As Object, e As EventArgs) Handles tb_Bemerkung.Leave
        tb_Bemerkung.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Before editing, the currency text goes through ClassProgs.func_ohneEZeichenundTausender.
    ''' tb_Summe_Leave formats it back with "C".
    ''' </summary>
    Private Sub tb_Summe_enter(sender As Object, e As EventArgs) Handles tb_Summe.Enter
        With tb_Summe
            .Text = ClassProgs.func_ohneEZeichenundTausender(.Text)
            .BackColor = Color.Yellow
            .SelectAll()
        End With
    End Sub

    Private Sub tb_Summe_Leave(sender As Object, e As EventArgs) Handles tb_Summe.Leave
        tb_Summe.BackColor = Color.White
        ' CDbl throws on text that is not a number. A valid value is shown again as currency in
        ' the current culture, so the box holds formatted text between edits.
        tb_Summe.Text = CDbl(tb_Summe.Text).ToString("C")
    End Sub

    ''' <summary>
    ''' Adds up the entries that flag_Rechnung_berücksichtigen accepts. The full amount goes into
    ''' the total, while the tax-relevant and co-payment sums use only the part that was not
    ''' reimbursed.
    ''' </summary>
    Private Sub Summen_addieren()
        dbl_Gesamtsumme = 0
        dbl_Steuersumme = 0
        dbl_Zuzahlungssumme = 0
        dbl_nichterstattet = 0

            For i As Integer = 0 To Start.maxKosten
                With Start.Kosten(i)
                    If flag_Rechnung_berücksichtigen(i) Then
                        dbl_Gesamtsumme += .dblKosten
                        dbl_nichterstattet += .dblKosten_nichterstattet
                        If .flag_Steuerrelevant Then dbl_Steuersumme += .dblKosten_nichterstattet
                        If .flag_Zuzahlungsrelevant Then dbl_Zuzahlungssumme += .dblKosten_nichterstattet
                    End If
                End With
            Next
        ' x - x - x gives -x. For example, a collected sum of 30 becomes 30 - 30 - 30 = -30, and
        ' the label shows -30,00.
        dbl_Zuzahlungssumme = dbl_Zuzahlungssumme - dbl_Zuzahlungssumme - dbl_Zuzahlungssumme

        lbl_Gesamtsumme.Text = dbl_Gesamtsumme.ToString("N2")
        lbl_Summe_steuerrelevant.Text = dbl_Steuersumme.ToString("N2")
        lbl_Summe_zuzahlungsrelevant.Text = dbl_Zuzahlungssumme.ToString("N2")
        lbl_Summe_nichterstattet.Text = dbl_nichterstattet.ToString("N2")
    End Sub

End Class
