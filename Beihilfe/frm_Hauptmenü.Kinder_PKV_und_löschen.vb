' Event handlers behind the main form's person-data area. They open a web page for the insurer
' picked in the combo box, show help topics, and record for each child whose private health policy
' covers it. They also copy the applicant's address into a child's fields, open a scan file, and,
' when the form is first shown, backfill source links in the cost records. Per-person codes and
' insurer names live in the shared Kundendaten and DatenVersicherung objects. Kosten, Besuche and
' flag_Korrektur_DSQuelle are changed only by the Shown handler. Deleting a spouse or child asks
' for confirmation, then creates a backup, and only then clears anything.
Imports System.IO
Imports System.Security.Cryptography
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Services
Imports Google.Apis.Util.Store

Partial Public Class frm_Hauptmenü
	Inherits System.Windows.Forms.Form

#Region "Personendaten"


	''' <summary>
	''' Looks up a fixed web address by exact match on the combo box text. Any text not listed,
	''' including an empty selection or a differently spelled name, leaves the address empty and
	''' shows a notice instead of opening anything.
	''' </summary>
	Private Sub LinkLabel_PKV_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_PKV.LinkClicked
		Dim internetadresse As String = ""

		Select Case cbo_Versicherung.Text
			Case "Allianz"
				internetadresse = "https://www.allianz.de/gesundheit/private-krankenversicherung/"
			Case "Bayerische Beamtenkrankenkasse"
				internetadresse = "https://www.vkb.de/content/"
			Case "Central"
				internetadresse = "https://www.central.de/online/portal/ceninternet/content"
			Case "Continentale"
				internetadresse = "https://www.continentale.de/krankenversicherung"
			Case "DBV Krankenversicherung"
				internetadresse = "http://www.dbv-winterthur-krankenversicherung.de/"
			Case "Debeka"
				internetadresse = "http://www.debeka.de/produkte/versichern/krankenversicherung/"
			Case "Deutscher Ring"
				internetadresse = "https://www.deutscherring-kranken.de/"
			Case "DKV"
				internetadresse = "http://www.dkv.com/produkte-beihilfetarif-beamtenanwaerter-beamte-referendare-104145.html"
			Case "HUK"
				internetadresse = "https://www.huk.de/produkte/krankenversicherung/beihilfeberechtigte.jsp;jsessionid=0001BhXqYIAlKcc4Xn0PsxIMYV_:16rkojiu4?nmklick=produkte.krankenversicherung_pkv"
			Case "Landeskrankenhilfe"
				internetadresse = "http://www.lkh.de/LKH-WebGate/LKH-Home.nsf/FrameByKey/DRAE-94EHKD-DE-p"
			Case "Nürnberger"
				internetadresse =
					"http://www.nuernberger.de/produkte/vorsorge_fuer_jung___alt/kranken/beihilfe/index.html"
			Case "PBeaK"
				internetadresse = "https://www.pbeakk.de/"
			Case "SDK"
				internetadresse = "https://www.sdk.de/"
			Case "Signal-Iduna"
				internetadresse =
					"https://www.signal-iduna.de/Versicherungen/Gesundheit/Beihilfeversicherung/index.php?highmain=6&highsub=4&highsubsub=0"
			Case "Union Krankenversicherung"
				internetadresse = "https://www.ukv.de/content/"
			Case "uniVersa"
				internetadresse = "https://www.universa.de/"
			Case "Barmenia"
				internetadresse =
					"http://www.barmenia.de/de/produkte/krankenversicherung/private-krankenversicherung/uebersicht.xhtml"
			Case "Münchner-Verein"
				internetadresse = "https://www.muenchener-verein.de/"
			Case "OttoNova"
				internetadresse = "https://www.OttoNova.de/"
			Case "Gothaer"
				internetadresse = "https://www.gothaer.de/privatkunden/private-krankenversicherung/"
			Case "KV der Bundesbahnbeamten"
				internetadresse = "https://www.kvb.bund.de/DE/Startseite.html"
		End Select

		' The link is marked visited only when there is an address to open. Process.Start receives
		' the bare address and lets the system open it with its default handler.
		If internetadresse <> "" Then
			LinkLabel_PKV.LinkVisited = True
			System.Diagnostics.Process.Start(internetadresse)
		Else
			MsgBox("Keine Internetadresse hinterlegt", MsgBoxStyle.Information, strPI)
		End If
	End Sub


#Region "Private Krankenversicherung"

	Private Sub Hilfe_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
		' HelpNavigator.TopicId passes the topic number as a string parameter into the help file
		' found at ProgVariablen.PfadHilfedatei.
		Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "40")
	End Sub

	''' <summary>
	''' One handler serves all six info labels, so they all open the same help topic "48".
	''' </summary>
	Private Sub lbl_INFO_KV5_Click(sender As System.Object, e As System.EventArgs) Handles _
	lbl_INFO_KV1.Click,
	lbl_INFO_KV2.Click,
	lbl_INFO_KV3.Click,
	lbl_INFO_KV4.Click,
	lbl_INFO_KV5.Click,
	lbl_INFO_KV6.Click
		Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "48")
	End Sub


	''' <summary>
	''' Runs on Click rather than CheckedChanged. A radio button updates Checked before raising
	''' Click, so the checks below see the new choice. Codes stored in Kind1_PKV: 0 for the
	''' applicant option, 1 for the spouse option, 2 for an own policy.
	''' </summary>
	Private Sub rdb_Kind1_PKV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
	rdb_Kind1_PKV_Ehegatte.Click, rdb_Kind1_PKV_Antragsteller.Click, rdb_Kind1_eigene_PKV.Click

		' Both fields are set before btn_Versicherung.PerformClick below, so they already hold 1
		' while that click's handler runs.
		byneuePKVFür = 1
		byPKVfür = 1
		With Kundendaten
			' For codes 0 and 1 the child has no insurer of its own, so the stored insurer name
			' and its label are cleared.
			If rdb_Kind1_PKV_Antragsteller.Checked = True Then
				.Kind1_PKV = 0
				DatenVersicherung.Kind1_VersicherungName = ""
				lbl_Vers_Kind1.Text = ""
			ElseIf rdb_Kind1_PKV_Ehegatte.Checked = True Then
				.Kind1_PKV = 1
				DatenVersicherung.Kind1_VersicherungName = ""
				lbl_Vers_Kind1.Text = ""
			ElseIf rdb_Kind1_eigene_PKV.Checked = True Then
				.Kind1_PKV = 2
				' The insurer dialog opens only when no name is stored yet. For example, picking
				' the own-policy option with an empty name fills the account fields, clicks
				' btn_Versicherung and selects rdb_VersDaten_Kind1. Picking it again with a name
				' already stored only sets the code to 2.
				If DatenVersicherung.Kind1_VersicherungName = "" Then
					Konto_textfelder_mit_VN_füllen()
					btn_Versicherung.PerformClick()
					rdb_VersDaten_Kind1.Checked = True
				End If
			End If
		End With

		' Persists the changed choice right away, so switching options does not wait for the form
		' to close.
		ClassProgs.Kundendaten_Speichern()
	End Sub

	''' <summary>
	''' Same logic as the child 1 handler, applied to child 2 and its controls, with 2 written to
	''' both selector fields.
	''' </summary>
	Private Sub rdb_Kind2_PKV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
	rdb_Kind2_PKV_Ehegatte.Click, rdb_Kind2_PKV_Antragsteller.Click, rdb_Kind2_eigene_PKV.Click

		byneuePKVFür = 2
		byPKVfür = 2
		With Kundendaten
			If rdb_Kind2_PKV_Antragsteller.Checked = True Then
				.Kind2_PKV = 0
				DatenVersicherung.Kind2_VersicherungName = ""
				lbl_Vers_Kind2.Text = ""
			ElseIf rdb_Kind2_PKV_Ehegatte.Checked = True Then
				.Kind2_PKV = 1
				DatenVersicherung.Kind2_VersicherungName = ""
				lbl_Vers_Kind2.Text = ""
			ElseIf rdb_Kind2_eigene_PKV.Checked = True Then
				.Kind2_PKV = 2
				If DatenVersicherung.Kind2_VersicherungName = "" Then
					Konto_textfelder_mit_VN_füllen()
					btn_Versicherung.PerformClick()
					rdb_VersDaten_Kind2.Checked = True
				End If
			End If
		End With

		ClassProgs.Kundendaten_Speichern()
	End Sub

	''' <summary>
	''' Same three-way choice for child 3. Unlike the handlers for children 1 and 2, it ends without
	''' calling ClassProgs.Kundendaten_Speichern.
	''' </summary>
	Private Sub rdb_Kind3_PKV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
	rdb_Kind3_PKV_Ehegatte.Click, rdb_Kind3_PKV_Antragsteller.Click, rdb_Kind3_eigene_PKV.Click

		byneuePKVFür = 3
		byPKVfür = 3
		With Kundendaten
			If rdb_Kind3_PKV_Antragsteller.Checked = True Then
				.Kind3_PKV = 0
				DatenVersicherung.Kind3_VersicherungName = ""
				lbl_Vers_Kind3.Text = ""
			ElseIf rdb_Kind3_PKV_Ehegatte.Checked = True Then
				.Kind3_PKV = 1
				DatenVersicherung.Kind3_VersicherungName = ""
				lbl_Vers_Kind3.Text = ""
			ElseIf rdb_Kind3_eigene_PKV.Checked = True Then
				.Kind3_PKV = 2
				If DatenVersicherung.Kind3_VersicherungName = "" Then
					Konto_textfelder_mit_VN_füllen()
					btn_Versicherung.PerformClick()
					rdb_VersDaten_Kind3.Checked = True
				End If
			End If
		End With
	End Sub

	''' <summary>
	''' Child 4 version of the three-way policy choice. It also ends without a save call.
	''' </summary>
	Private Sub rdb_Kind4_PKV_Antragsteller_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
	rdb_Kind4_PKV_Ehegatte.Click, rdb_Kind4_PKV_Antragsteller.Click, rdb_Kind4_eigene_PKV.Click

		byneuePKVFür = 4
		byPKVfür = 4
		With Kundendaten
			If rdb_Kind4_PKV_Antragsteller.Checked = True Then
				.Kind4_PKV = 0
				DatenVersicherung.Kind4_VersicherungName = ""
				lbl_Vers_Kind4.Text = ""
			ElseIf rdb_Kind4_PKV_Ehegatte.Checked = True Then
				.Kind4_PKV = 1
				DatenVersicherung.Kind4_VersicherungName = ""
				lbl_Vers_Kind4.Text = ""
			ElseIf rdb_Kind4_eigene_PKV.Checked = True Then
				.Kind4_PKV = 2
				If DatenVersicherung.Kind4_VersicherungName = "" Then
					Konto_textfelder_mit_VN_füllen()
					btn_Versicherung.PerformClick()
					rdb_VersDaten_Kind4.Checked = True
				End If
			End If
		End With
	End Sub

	''' <summary>
	''' Child 5 version of the three-way policy choice, with 5 written to both selector fields.
	''' </summary>
	Private Sub rdb_Kind5_PKV_Antragsteller_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
	rdb_Kind5_PKV_Ehegatte.Click, rdb_Kind5_PKV_Antragsteller.Click, rdb_Kind5_eigene_PKV.Click

		byneuePKVFür = 5
		byPKVfür = 5
		With Kundendaten
			If rdb_Kind5_PKV_Antragsteller.Checked = True Then
				.Kind5_PKV = 0
				DatenVersicherung.Kind5_VersicherungName = ""
				lbl_Vers_Kind5.Text = ""
			ElseIf rdb_Kind5_PKV_Ehegatte.Checked = True Then
				.Kind5_PKV = 1
				DatenVersicherung.Kind5_VersicherungName = ""
				lbl_Vers_Kind5.Text = ""
			ElseIf rdb_Kind5_eigene_PKV.Checked = True Then
				.Kind5_PKV = 2
				If DatenVersicherung.Kind5_VersicherungName = "" Then
					Konto_textfelder_mit_VN_füllen()
					btn_Versicherung.PerformClick()
					rdb_VersDaten_Kind5.Checked = True
				End If
			End If
		End With
	End Sub

	''' <summary>
	''' Child 6 version of the three-way policy choice. All three radio buttons are wired to the
	''' Click event.
	''' </summary>
	Private Sub rdb_Kind6_PKV_Antragsteller_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
	rdb_Kind6_eigene_PKV.Click, rdb_Kind6_PKV_Ehegatte.Click, rdb_Kind6_PKV_Antragsteller.Click

		byneuePKVFür = 6
		byPKVfür = 6
		With Kundendaten
			If rdb_Kind6_PKV_Antragsteller.Checked = True Then
				.Kind6_PKV = 0
				DatenVersicherung.Kind6_VersicherungName = ""
				lbl_Vers_Kind6.Text = ""
			ElseIf rdb_Kind6_PKV_Ehegatte.Checked = True Then
				.Kind6_PKV = 1
				DatenVersicherung.Kind6_VersicherungName = ""
				lbl_Vers_Kind6.Text = ""
			ElseIf rdb_Kind6_eigene_PKV.Checked = True Then
				.Kind6_PKV = 2
				If DatenVersicherung.Kind6_VersicherungName = "" Then
					Konto_textfelder_mit_VN_füllen()
					btn_Versicherung.PerformClick()
					rdb_VersDaten_Kind6.Checked = True
				End If
			End If
		End With
	End Sub

#End Region

#Region "Adressdaten"

	''' <summary>
	''' Copies the applicant's postcode, town, street and phone from Kundendaten into child 1's text
	''' boxes. Only the form fields change here, and any existing child address is overwritten.
	''' </summary>
	Private Sub btn_Adresse_Antragsteller_Kind1_Click(sender As System.Object, e As System.EventArgs) Handles _
	btn_Adresse_Antragsteller_Kind1.Click
		With Kundendaten
			tb_PLZ_Kind1.Text = .Antragsteller_PLZ
			tb_Ort_Kind1.Text = .Antragsteller_Ort
			tb_Weg_Kind1.Text = .Antragsteller_Weg
			tb_Telefon_Kind1.Text = .Antragsteller_Telefon
		End With
	End Sub

	''' <summary>
	''' Copies the applicant's address into child 2's fields, the same way as for child 1.
	''' </summary>
	Private Sub btn_Adresse_Antragsteller_Kind2_Click(sender As System.Object, e As System.EventArgs) Handles _
	btn_Adresse_Antragsteller_Kind2.Click
		With Kundendaten
			tb_PLZ_Kind2.Text = .Antragsteller_PLZ
			tb_Ort_Kind2.Text = .Antragsteller_Ort
			tb_Weg_Kind2.Text = .Antragsteller_Weg
			tb_Telefon_Kind2.Text = .Antragsteller_Telefon
		End With
	End Sub

	''' <summary>
	''' Copies the applicant's address into child 3's fields.
	''' </summary>
	Private Sub btn_Adresse_Antragsteller_Kind3_Click(sender As System.Object, e As System.EventArgs) Handles _
	btn_Adresse_Antragsteller_Kind3.Click
		With Kundendaten
			tb_PLZ_Kind3.Text = .Antragsteller_PLZ
			tb_Ort_Kind3.Text = .Antragsteller_Ort
			tb_Weg_Kind3.Text = .Antragsteller_Weg
			tb_Telefon_Kind3.Text = .Antragsteller_Telefon
		End With
	End Sub

	''' <summary>
	''' Copies the applicant's address into child 4's fields.
	''' </summary>
	Private Sub btn_Adresse_Antragsteller_Kind4_Click(sender As System.Object, e As System.EventArgs) Handles _
	btn_Adresse_Antragsteller_Kind4.Click
		With Kundendaten
			tb_PLZ_Kind4.Text = .Antragsteller_PLZ
			tb_Ort_Kind4.Text = .Antragsteller_Ort
			tb_Weg_Kind4.Text = .Antragsteller_Weg
			tb_Telefon_Kind4.Text = .Antragsteller_Telefon
		End With
	End Sub

	''' <summary>
	''' Copies the applicant's address into child 5's fields.
	''' </summary>
	Private Sub btn_Adresse_Antragsteller_Kind5_Click(sender As System.Object, e As System.EventArgs) Handles _
	btn_Adresse_Antragsteller_Kind5.Click
		With Kundendaten
			tb_PLZ_Kind5.Text = .Antragsteller_PLZ
			tb_Ort_Kind5.Text = .Antragsteller_Ort
			tb_Weg_Kind5.Text = .Antragsteller_Weg
			tb_Telefon_Kind5.Text = .Antragsteller_Telefon
		End With
	End Sub

	''' <summary>
	''' Copies the applicant's address into child 6's fields.
	''' </summary>
	Private Sub btn_Adresse_Antragsteller_Kind6_Click(sender As System.Object, e As System.EventArgs) Handles _
	btn_Adresse_Antragsteller_Kind6.Click
		With Kundendaten
			tb_PLZ_Kind6.Text = .Antragsteller_PLZ
			tb_Ort_Kind6.Text = .Antragsteller_Ort
			tb_Weg_Kind6.Text = .Antragsteller_Weg
			tb_Telefon_Kind6.Text = .Antragsteller_Telefon
		End With
	End Sub

#End Region

#End Region

	Private Sub lbl_Erstattung_neubrechnen_Click(sender As System.Object, e As System.EventArgs) Handles _
	lbl_Erstattung_neubrechnen.Click

	End Sub

	Private Sub dtp_Antragsteller_Geburtstag_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
	dtp_Antragsteller_Geburtstag.ValueChanged,
	dtp_Ehegatte_Geburtstag.ValueChanged,
	dtp_Kind1_Geburtstag.ValueChanged,
	dtp_Kind2_Geburtstag.ValueChanged,
	dtp_Kind3_Geburtstag.ValueChanged,
	dtp_Kind4_Geburtstag.ValueChanged,
	dtp_Kind5_Geburtstag.ValueChanged,
	dtp_Kind6_Geburtstag.ValueChanged

	End Sub


#Region "Scanverknüpfung"

	''' <summary>
	''' Lets the user pick a file under ProgVariablen.PfadScans and opens it with the program
	''' associated with its type.
	''' </summary>
	Private Sub btn_Scanverknüpfung_Click(sender As System.Object, e As System.EventArgs) Handles btn_Scanverknüpfung.Click
		With OpenFileDialog1
			.InitialDirectory = ProgVariablen.PfadScans
			' FileName is reset before the dialog opens. That way a cancelled dialog leaves it
			' empty, and the check below skips opening anything.
			.FileName = ""
			.ShowDialog()
			If .FileName <> "" Then
				Try
					Dim startInfo As New System.Diagnostics.ProcessStartInfo
					startInfo.Verb = "open"
					' A failure to open the file, for example when no program is associated with
					' its type, is caught and shown as a message rather than ending the handler.
					System.Diagnostics.Process.Start(.FileName)
				Catch ex As Exception
					MsgBox("Fehler! Öffnen Scan-Datei" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
				End Try
				.Dispose()
			End If
		End With
	End Sub

#End Region


	''' <summary>
	''' Clicking this label hides the info group box.
	''' </summary>
	Private Sub Label_grp_info(sender As System.Object, e As System.EventArgs) Handles Label153.Click
		grp_Info.Visible = False
	End Sub

	''' <summary>
	''' Shows help topic "58" through Hilfe_anzeigen.
	''' </summary>
	Private Sub lbl_Hilfe_Festbetrag_Click(sender As Object, e As EventArgs) Handles lbl_Hilfe_Festbetrag.Click
		Hilfe_anzeigen("58")
	End Sub

	''' <summary>
	''' Shows help topic "57" through Hilfe_anzeigen.
	''' </summary>
	Private Sub Label155_Click(sender As Object, e As EventArgs) Handles Label155.Click
		Hilfe_anzeigen("57")
	End Sub

	''' <summary>
	''' Runs each time the form is first displayed. The two notice labels follow
	''' Einstellungen.flag_nur_PKV, and both branches set Visible explicitly.
	''' </summary>
	Private Sub frm_Hauptmenü_Shown(sender As Object, e As EventArgs) Handles Me.Shown

		If Einstellungen.flag_nur_PKV Then
			lbl_nur_PKV.Visible = True
			lbl_nurPKV.Visible = True
		Else
			lbl_nur_PKV.Visible = False
			lbl_nurPKV.Visible = False
		End If


		' The data correction below runs only while flag_Korrektur_DSQuelle is False. The flag is
		' set to True in memory before the third loop.
		If Not flag_Korrektur_DSQuelle Then

			'*************************************************************************************
			'Mit dieser Schleife wird das DS_Quelle in den Kosten gefüllt
			'(gabs früher mal nicht)
			'Erkennungsmerkmal 'flag_Korrektur_DSQuelle'
			'*************************************************************************************

			For idxKosten As Integer = 0 To maxKosten
				' Entries whose strBelegNr is "|" are skipped. For source 1 entries with DS_Quelle
				' still 0, the number after the first four characters of strBelegNr becomes
				' DS_Quelle. A BelegNr whose text after its fourth character is "17" gives
				' DS_Quelle = 17. The text must be longer than four characters and numeric from
				' there on, otherwise Substring or CInt throws.
				If Kosten(idxKosten).strBelegNr <> "|" And Kosten(idxKosten).byQuelle = 1 And Kosten(idxKosten).DS_Quelle = 0 Then
					Kosten(idxKosten).DS_Quelle = CInt(Kosten(idxKosten).strBelegNr.Substring(4))
				End If
			Next

			For idxKosten As Integer = 0 To maxKosten
				' Same backfill for source 2 entries. Their DS_Quelle is then used as an index
				' into Besuche by the next loop.
				If Kosten(idxKosten).strBelegNr <> "|" And Kosten(idxKosten).byQuelle = 2 And Kosten(idxKosten).DS_Quelle = 0 Then
					Kosten(idxKosten).DS_Quelle = CInt(Kosten(idxKosten).strBelegNr.Substring(4))
				End If
			Next

			'*************************************************************************************
			'Mit dieser Schleife wird alle Arztbesuche steuerrelevant gemacht, die Kosten enthalten,
			'welche aus dem Arztbesuch übernommen worden sind
			'*************************************************************************************

			flag_Korrektur_DSQuelle = True
			' Every source 2 entry marks the visit at index DS_Quelle as tax relevant. The index
			' must lie within the bounds of Besuche.
			For idxKosten As Integer = 0 To maxKosten
				If Kosten(idxKosten).strBelegNr <> "|" And Kosten(idxKosten).byQuelle = 2 Then
					Besuche(Kosten(idxKosten).DS_Quelle).flag_Steuerrelevant = True
				End If
			Next

		End If

	End Sub

	''' <summary>
	''' Clears the stored data of one person: byKind 0 is the spouse, 1 to 6 a child. Answering No
	''' returns before the backup is made, so nothing changes.
	''' </summary>
	Private Sub Kind_löschen(byKind As Byte)

		Beep()

		Dim strPerson As String = "Ehegatte"

		Select Case byKind
			Case 0 'Ehegatte
				' MsgBoxStyle.DefaultButton2 makes No the default button, so pressing Enter does
				' not delete.
				If MsgBox("Soll der Ehegatte gelöscht werden?", MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, strPI) = MsgBoxResult.No Then Exit Sub
				ClassProgs.Datensicherunganlegen("vor Ehegatte löschen")
			Case Else
				If MsgBox("Soll das Kind gelöscht werden?", MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, strPI) = MsgBoxResult.No Then Exit Sub
				strPerson = "Kind " & byKind
				' The backup is named after the person and created before any field is cleared, so
				' the data can be restored.
				ClassProgs.Datensicherunganlegen("vor_Kind " & byKind & " löschen")
		End Select

		Select Case byKind

			Case 0 'Ehegatte
				rdb_verheiratet.Checked = True
				' The short date string is converted back to a Date, so the picker is set to today
				' with no time part.
				dtp_Ehegatte_Geburtstag.Value = DateTime.Now.ToShortDateString()

				' The refund fields are reset to the number 0, which shows as the text "0".
				tb_Ehegatte_Erstattung_Beihilfe.Text = 0
				tb_Ehegatte_Erstattung_Vers.Text = 0

				tb_Ehegatte_NachName.Text = ""
				tb_Ehegatte_Vorname.Text = ""
				tb_Ehegatte_Anrede.Text = ""
				tb_Ehegatte_PK.Text = ""
				tb_Ehegatte_PLZ.Text = ""
				tb_Ehegatte_Ort.Text = ""
				tb_Ehegatte_Weg.Text = ""
				tb_Ehegatte_telefon.Text = ""
				chk_Ehegatte_BH_berechtigt.Checked = False
				chk_Ehegatte_andere_Versicherung.Checked = False

				' The spouse's coverage code and insurer name are reset in the data objects as
				' well, not only on the form.
				Kundendaten.Ehegatte_PKV = 0
				DatenVersicherung.Ehegatte_VersicherungName = ""
				lbl_Vers_Ehegatte.Text = ""

			Case 1
				tb_Kind1_Erstattung_Vers.Text = 0
				tb_Kind1_Erstattung_Beihilfe.Text = 0

				' Like the spouse, the child's birthday is reset to today.
				dtp_Kind1_Geburtstag.Value = DateTime.Now.ToShortDateString()

				tb_Kind1_Nachname.Text = ""
				tb_Kind1_Vorname.Text = ""
				chk_Kind1_Beihilfeberechtigt.Checked = False

				tb_PLZ_Kind1.Text = ""
				tb_Ort_Kind1.Text = ""
				tb_Weg_Kind1.Text = ""
				tb_Telefon_Kind1.Text = ""

				lbl_Vers_Kind1.Text = ""
				DatenVersicherung.Kind1_VersicherungName = ""
				' Setting Checked from code does not raise Click, so the policy handlers above do
				' not run. That is why Kind1_PKV is reset to 0 explicitly right after.
				rdb_Kind1_PKV_Antragsteller.Checked = True

				Kundendaten.Kind1_PKV = 0

			Case 2
				tb_Kind2_Erstattung_Vers.Text = 0
				tb_Kind2_Erstattung_Beihilfe.Text = 0

				dtp_Kind2_Geburtstag.Value = DateTime.Now.ToShortDateString()

				tb_Kind2_Nachname.Text = ""
				tb_Kind2_Vorname.Text = ""
				chk_Kind2_Beihilfeberechtigt.Checked = False

				tb_PLZ_Kind2.Text = ""
				tb_Ort_Kind2.Text = ""
				tb_Weg_Kind2.Text = ""
				tb_Telefon_Kind2.Text = ""

				lbl_Vers_Kind2.Text = ""
				DatenVersicherung.Kind2_VersicherungName = ""
				' Setting Checked here does not raise Click either, so Kind2_PKV is set directly
				' below.
				rdb_Kind2_PKV_Antragsteller.Checked = True

				Kundendaten.Kind2_PKV = 0

			Case 3
				tb_Kind3_Erstattung_Vers.Text = 0
				tb_Kind3_Erstattung_Beihilfe.Text = 0

				dtp_Kind3_Geburtstag.Value = DateTime.Now.ToShortDateString()

				tb_Kind3_Nachname.Text = ""
				tb_Kind3_Vorname.Text = ""
				chk_Kind3_Beihilfeberechtigt.Checked = False

				tb_PLZ_Kind3.Text = ""
				tb_Ort_Kind3.Text = ""
				tb_Weg_Kind3.Text = ""
				tb_Telefon_Kind3.Text = ""

				lbl_Vers_Kind3.Text = ""
				DatenVersicherung.Kind3_VersicherungName = ""
				' Setting Checked here does not raise Click either, so Kind3_PKV is set directly
				' below.
				rdb_Kind3_PKV_Antragsteller.Checked = True

				Kundendaten.Kind3_PKV = 0

			Case 4
				tb_Kind4_Erstattung_Vers.Text = 0
				tb_Kind4_Erstattung_Beihilfe.Text = 0

				dtp_Kind4_Geburtstag.Value = DateTime.Now.ToShortDateString()

				tb_Kind4_Nachname.Text = ""
				tb_Kind4_Vorname.Text = ""
				chk_Kind4_Beihilfeberechtigt.Checked = False

				tb_PLZ_Kind4.Text = ""
				tb_Ort_Kind4.Text = ""
				tb_Weg_Kind4.Text = ""
				tb_Telefon_Kind4.Text = ""

				lbl_Vers_Kind4.Text = ""
				DatenVersicherung.Kind4_VersicherungName = ""
				' Setting Checked here does not raise Click either, so Kind4_PKV is set directly
				' below.
				rdb_Kind4_PKV_Antragsteller.Checked = True

				Kundendaten.Kind4_PKV = 0

			Case 5
				tb_Kind5_Erstattung_Vers.Text = 0
				tb_Kind5_Erstattung_Beihilfe.Text = 0

				dtp_Kind5_Geburtstag.Value = DateTime.Now.ToShortDateString()

				tb_Kind5_Nachname.Text = ""
				tb_Kind5_Vorname.Text = ""
				chk_Kind5_Beihilfeberechtigt.Checked = False

				tb_PLZ_Kind5.Text = ""
				tb_Ort_Kind5.Text = ""
				tb_Weg_Kind5.Text = ""
				tb_Telefon_Kind5.Text = ""

				lbl_Vers_Kind5.Text = ""
				DatenVersicherung.Kind5_VersicherungName = ""
				' Setting Checked here does not raise Click either, so Kind5_PKV is set directly
				' below.
				rdb_Kind5_PKV_Antragsteller.Checked = True

				Kundendaten.Kind5_PKV = 0

			Case 6
				tb_Kind6_Erstattung_Vers.Text = 0
				tb_Kind6_Erstattung_Beihilfe.Text = 0

				dtp_Kind6_Geburtstag.Value = DateTime.Now.ToShortDateString()

				tb_Kind6_Nachname.Text = ""
				tb_Kind6_Vorname.Text = ""
				chk_Kind6_Beihilfeberechtigt.Checked = False

				tb_PLZ_Kind6.Text = ""
				tb_Ort_Kind6.Text = ""
				tb_Weg_Kind6.Text = ""
				tb_Telefon_Kind6.Text = ""

				lbl_Vers_Kind6.Text = ""
				DatenVersicherung.Kind6_VersicherungName = ""
				' Setting Checked here does not raise Click either, so Kind6_PKV is set directly
				' below.
				rdb_Kind6_PKV_Antragsteller.Checked = True

				Kundendaten.Kind6_PKV = 0

		End Select

		' This deletes only the vaccination file for this person. File.Delete does not throw when
		' the file does not exist. For byKind 0 it is "Impfdaten_Ehegatte.txt". PfadDaten
		' must end with a path separator, because the name is appended directly.
		File.Delete(ProgVariablen.PfadDaten & "Impfdaten_" & If(byKind = 0, "Ehegatte", "Kind" & byKind) & ".txt")

		' Only the person's data is removed. Visits and claim submissions stay, and the message
		' tells the user so.
		MsgBox("Personendaten für " & strPerson & " gelöscht." & lf2 & "Arztbesuche und Belegeinreichungen bleiben erhalten." & lf2 & "Diese müssen über die entsprechende Funktion gelöscht werden.", MsgBoxStyle.Information, strPI)

		' Closes the person data view by clicking its close button, so that button's own handler
		' runs as well.
		btn_schließen_Persdaten.PerformClick()

	End Sub

	''' <summary>
	''' Each delete button passes its child number to Kind_löschen, which does the confirmation, the
	''' backup and the clearing.
	''' </summary>
	Private Sub btn_Kind1_löschen_Click(sender As Object, e As EventArgs) Handles btn_Kind1_löschen.Click
		Kind_löschen(1)
	End Sub

	Private Sub btn_Kind2_löschen_Click(sender As Object, e As EventArgs) Handles btn_Kind2_löschen.Click
		Kind_löschen(2)
	End Sub

	Private Sub btn_Kind3_löschen_Click(sender As Object, e As EventArgs) Handles btn_Kind3_löschen.Click
		Kind_löschen(3)
	End Sub

	Private Sub btn_Kind4_löschen_Click(sender As Object, e As EventArgs) Handles btn_Kind4_löschen.Click
		Kind_löschen(4)
	End Sub

	Private Sub btn_Kind5_löschen_Click(sender As Object, e As EventArgs) Handles btn_Kind5_löschen.Click
		Kind_löschen(5)
	End Sub

End Class
