' Keeps the shared Adresse records: a grid lists them, a click loads one into the edit boxes, and
' saving writes the boxes back and persists all records through ClassProgs.Adressen_speichern.
' Grid column 0 carries each record's index, which becomes DS, the index every edit, save, delete,
' print and transfer works on. A deleted record stays in the array as a slot whose name is "|";
' the grid skips such slots and the next new address reuses the first one. Opening hours are kept
' in a separate text file per record. The form can also turn the shown address's car,
' public-transport or taxi fare into a new Kosten record, and it prints either a landscape address
' list or a C4 envelope through one PrintDocument whose PrintPage handler is swapped.
Imports System.IO
Imports System.Text
Imports System.Drawing.Printing
Imports System.ComponentModel
Public Class frm_Adressen

	''' <summary>
	''' True from a click on "new" until the address is saved or the save is refused; it tells the
	''' save to look for a free slot.
	''' </summary>
	Private flag_neu As Boolean
	''' <summary>
	''' Set only by a delete, for the following grid refill; the refill clears it again.
	''' </summary>
	Private flag_Löschen As Boolean
	Private aktuelle_Zeile As Integer ' übergabe von Zeile für das Grid nach Speichern der Adresse
	''' <summary>
	''' Index into Adresse of the shown record, read from grid column 0 rather than taken from the
	''' row number, because the grid is sorted and filtered.
	''' </summary>
	Private DS As Integer
	''' <summary>
	''' One document for both printouts; only one of the two PrintPage handlers may be attached when
	''' printing starts.
	''' </summary>
	Private PD As New Drawing.Printing.PrintDocument
	''' <summary>
	''' 1 = public transport, 2 = taxi, 3 = car. The same codes are stored in the Kosten record and
	''' read back by DS_von_Kosten_setzen.
	''' </summary>
	Private byFahrtkostenArt As Byte
	Private strSuchbegriff As String
	''' <summary>
	''' False right after a record is loaded; a change of the date or the patient sets it. While it
	''' is false, the transfer prompt warns that this receipt already exists.
	''' </summary>
	Private flag_Fahrtkosten_Change As Boolean

	''' <summary>
	''' Row cursor of the list printout. It lives at form level so that each PrintPage call resumes
	''' at the row the previous page stopped at.
	''' </summary>
	Private i As Integer
	''' <summary>
	''' Page counter handed to the page header; it goes back to 0 when the list is finished.
	''' </summary>
	Private page As Integer

	'_______________________________________________________________

	Private Sub nurZahlen(ByVal sender As System.Object,
							ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tb_Öffi.KeyPress, tb_Taxikosten.KeyPress
		' nur Ziffern, Komma und Rückschritt zulassen
		e.KeyChar = CChar(ClassProgs.funcCheckEingabeKey(CStr(e.KeyChar), "Euro"))
	End Sub
	''' <summary>
	''' Only filters keys. tb_KM_Leave still turns any non-numeric text into 0 before CInt reads it.
	''' </summary>
	Private Sub NurZahlen1_9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tb_KM.KeyPress
		e.KeyChar = CChar(ClassProgs.funcCheckEingabeKey(CStr(e.KeyChar), "Zahlen0-9"))
	End Sub

	''' <summary>
	''' RemoveHandler on a handler that is not attached does nothing, so both can always be removed.
	''' Without this, every print click would add one more handler and each page would be drawn
	''' several times.
	''' </summary>
	Private Sub Druckhandler_löschen()
		RemoveHandler PD.PrintPage, AddressOf Druck_Umschlag_C4
		RemoveHandler PD.PrintPage, AddressOf Adressenliste_drucken
	End Sub

	''' <summary>
	''' Handler removal and the fare-button reset come first, so they also happen when the early
	''' exit forces a new entry.
	''' </summary>
	Private Sub bt_schließen_Click(sender As System.Object, e As System.EventArgs) Handles btn_schließen.Click
		Druckhandler_löschen()
		FK_zurücksetzen()
		' maxAdressen is the highest used index, so -1 means no record exists. The form is not
		' left; the user is sent to a new entry instead.
		If maxAdressen = -1 Then
			Beep()
			MsgBox("Das Programm benötigt einen Rechnungsgeber." & lf2 & "Bitte geben Sie nun erst einen Rechnungsgeber/Adresse ein.", MsgBoxStyle.Exclamation, strPI)
			btn_NeuerDatensatz.PerformClick()
			Exit Sub
		End If
		' A caller form that set its return flag gets control back. Only the main-menu path saves
		' the address records here.
		If flag_Rücksprung_nach_Medikamente Then
			flag_Rücksprung_nach_Medikamente = False
			Me.Hide()
			frm_Medikamente.Show()
		Else
			If flag_Rücksprung_nach_Arztbesuche Then
				flag_Rücksprung_nach_Arztbesuche = False
				Me.Hide()
				frm_Arztbesuche.Show()
			Else
				ClassProgs.Adressen_speichern()

				Me.Hide()
				With frm_Hauptmenü
					.Show()
					.btn_Adressen.BackColor = Color.LightGray
					.Enabled = True
				End With
				If Kundendaten.Antragsteller_Name = "" Then
					MsgBox("Bitte erst Ihre persönlichen Daten eingeben," & lf2 & "dann Daten der Beihilfe und" & lf2 & "Daten der Versicherung.")
				End If
				Application.DoEvents()
			End If
		End If
	End Sub

	''' <summary>
	''' One handler serves many boxes. It colours ActiveControl rather than sender; each box's own
	''' Leave handler sets it back to white.
	''' </summary>
	Private Sub Textfeld_Färben(sender As System.Object, e As System.EventArgs) Handles tb_Adresse_Bemerkung.Enter, tb_Adresse_Fax.Enter, tb_Adresse_WebSite.Enter, tb_Adresse_Mail.Enter, tb_Adresse_Telefon.Enter, tb_Adresse_Handy.Enter, tb_Adresse_Weg.Enter, tb_Adresse_Ort.Enter, tb_Adresse_Name.Enter, tb_Adresse_Fachrichtung.Enter, tb_KM.Enter, tb_Öffnungszeiten.Enter, tb_Adresse_IBAN.Enter, tb_Adresse_Kontoinhaber.Enter, tb_Adresse_BIC.Enter
		' invertieren
		Dim bx As Control
		bx = ActiveControl
		If TypeOf bx Is TextBox Then
			bx.BackColor = Color.Yellow
			' No DoEvents here: under Mono it swallows the next mouse click, so every second box
			' clicked would not take the focus.
			bx.Focus()
		End If
	End Sub

	''' <summary>
	''' Shows the raw number from the record, not the currency text, so the user edits a plain
	''' value.
	''' </summary>
	Private Sub tb_Taxikosten_Enter(sender As Object, e As System.EventArgs) Handles tb_Taxikosten.Enter
		With tb_Taxikosten
			.BackColor = Color.Yellow
			.Text = CStr(Adresse(DS).dblTaxi)
			.SelectAll()
		End With
	End Sub

	''' <summary>
	''' Text that is not numeric is stored as 0. The box then shows the value in the current
	''' culture's currency format, e.g. "12,5" under a German culture becomes 12.5 and is shown as
	''' "12,50 €". The taxi transfer button is enabled only for a value above 0.
	''' </summary>
	Private Sub tb_Taxikosten_Leave(sender As Object, e As System.EventArgs) Handles tb_Taxikosten.Leave
		With tb_Taxikosten
			.BackColor = Color.White
			If Not IsNumeric(.Text) Then .Text = "0"
			Adresse(DS).dblTaxi = CDbl(.Text)
			.Text = Adresse(DS).dblTaxi.ToString("C")
			If Adresse(DS).dblTaxi > 0 Then
				btn_Fahrtkosten_Taxi_in_KV.Enabled = True
			Else
				btn_Fahrtkosten_Taxi_in_KV.Enabled = False
			End If
		End With
	End Sub

	''' <summary>
	''' Loads the raw public-transport fare into the box, as tb_Taxikosten_Enter does for the taxi
	''' fare.
	''' </summary>
	Private Sub tb_Öffi_Enter(sender As System.Object, e As System.EventArgs) Handles tb_Öffi.Enter
		With tb_Öffi
			.BackColor = Color.Yellow
			.SelectAll()
			.Text = CStr(Adresse(DS).dblÖPNV)
		End With
	End Sub

	''' <summary>
	''' Same rule as the taxi box: non-numeric text becomes 0, the value goes into the record and is
	''' shown as currency, and the transfer button is enabled only above 0.
	''' </summary>
	Private Sub tb_Öffentl_Leave(sender As Object, e As EventArgs) Handles tb_Öffi.Leave
		With tb_Öffi
			.BackColor = Color.White
			If Not IsNumeric(.Text) Then .Text = "0"
			Adresse(DS).dblÖPNV = CDbl(.Text)
			.Text = Adresse(DS).dblÖPNV.ToString("C")
			If Adresse(DS).dblÖPNV > 0 Then
				btn_Fahrtkosten_ÖPNV_in_KV.Enabled = True
			Else
				btn_Fahrtkosten_ÖPNV_in_KV.Enabled = False
			End If
		End With
	End Sub


	''' <summary>
	''' The distance goes into the record at once; the car transfer button is enabled only for more
	''' than 0 km.
	''' </summary>
	Private Sub tb_KM_Leave(sender As Object, e As EventArgs) Handles tb_KM.Leave
		tb_KM.BackColor = Color.White
		If Not IsNumeric(tb_KM.Text) Then tb_KM.Text = "0"
		Adresse(DS).intKM = CInt(tb_KM.Text)
		If Adresse(DS).intKM > 0 Then
			btn_Fahrtkosten_PKW_in_KV.Enabled = True
		Else
			btn_Fahrtkosten_PKW_in_KV.Enabled = False
		End If
	End Sub

	Private Sub tb_Adresse_Handy_Leave(sender As Object, e As EventArgs) Handles tb_Adresse_Handy.Leave
		tb_Adresse_Handy.BackColor = Color.White
	End Sub

	Private Sub tb_Adresse_Bemerkung_Leave(sender As Object, e As EventArgs) Handles tb_Adresse_Bemerkung.Leave
		tb_Adresse_Bemerkung.BackColor = Color.White
	End Sub

	''' <summary>
	''' Leaving the name, place or specialty box enables saving even when nothing was typed.
	''' </summary>
	Private Sub tb_Adresse_Name_Leave(sender As Object, e As EventArgs) Handles tb_Adresse_Name.Leave
		tb_Adresse_Name.BackColor = Color.White
		tb_Adresse_Name.BackColor = Color.White
		btn_Adresse_speichern.Enabled = True
	End Sub

	Private Sub tb_ÖffnungszeitenLeave(sender As Object, e As EventArgs) Handles tb_Öffnungszeiten.Leave
		tb_Öffnungszeiten.BackColor = Color.White
	End Sub

	Private Sub tb_Adresse_Fax_Leave(sender As Object, e As EventArgs) Handles tb_Adresse_Fax.Leave
		tb_Adresse_Fax.BackColor = Color.White
	End Sub

	Private Sub tb_Adresse_Mail_Leave(sender As Object, e As EventArgs) Handles tb_Adresse_Mail.Leave
		tb_Adresse_Mail.BackColor = Color.White
	End Sub

	Private Sub tb_Adresse_Ort_Leave(sender As Object, e As EventArgs) Handles tb_Adresse_Ort.Leave
		tb_Adresse_Ort.BackColor = Color.White
		tb_Adresse_Ort.BackColor = Color.White
		btn_Adresse_speichern.Enabled = True
	End Sub

	Private Sub tb_Adresse_Telefon_Leave(sender As Object, e As EventArgs) Handles tb_Adresse_Telefon.Leave
		tb_Adresse_Telefon.BackColor = Color.White
	End Sub

	Private Sub tb_Adresse_Weg_Leave(sender As Object, e As EventArgs) Handles tb_Adresse_Weg.Leave
		tb_Adresse_Weg.BackColor = Color.White
		tb_Adresse_Weg.BackColor = Color.White
	End Sub

	Private Sub tb_Fachrichtung_Leave(sender As Object, e As EventArgs) Handles tb_Adresse_Fachrichtung.Leave
		tb_Adresse_Fachrichtung.BackColor = Color.White
		tb_Adresse_Fachrichtung.BackColor = Color.White
		btn_Adresse_speichern.Enabled = True
	End Sub

	''' <summary>
	''' Upper-cases the text, then lets ClassProgs.funcIBAN_drucken format it for display; an empty
	''' box is left empty.
	''' </summary>
	Private Sub tb_Adresse_IBAN_Leave(sender As Object, e As EventArgs) Handles tb_Adresse_IBAN.Leave
		With tb_Adresse_IBAN
			.BackColor = Color.White
			.Text = UCase(.Text)
			If .Text <> "" Then
				.Text = ClassProgs.funcIBAN_drucken(.Text)
			End If
		End With
	End Sub

	''' <summary>
	''' Only lengths 8 and 11 are kept, upper-cased. Any other non-empty entry, e.g. 10 characters,
	''' brings up a message and clears the box.
	''' </summary>
	Private Sub tb_Adresse_BIC_leave(sender As Object, e As EventArgs) Handles tb_Adresse_BIC.Leave
		With tb_Adresse_BIC
			.BackColor = Color.White
			If .Text <> "" Then
				If Len(.Text) = 8 Or Len(.Text) = 11 Then
					.Text = UCase(.Text)
				Else
					MsgBox("Falsche Länge der BIC." & lf2 & "Die BIc ist entweder 8 oder 11 Stellen lang.", MsgBoxStyle.Information, strPA)
					.Text = ""
				End If
			End If
		End With
	End Sub

	Private Sub tb_Adresse_Kontoinhaber_Leave(sender As Object, e As EventArgs) Handles tb_Adresse_Kontoinhaber.Leave
		tb_Adresse_Kontoinhaber.BackColor = Color.White
	End Sub

	''' <summary>
	''' The grid size follows the screen: 1920 × 1080 gives a grid of 1820 × 860.
	''' </summary>
	Private Sub frm_Adressen_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
		With grp_Adressen ' NameGruppen
			.Location = New Point(250, 50)
			.Size = New Size(1000, 500)
		End With

		With DaGr_Adressen.ColumnHeadersDefaultCellStyle
			.BackColor = Color.Navy
			.ForeColor = Color.White
			.Font = New Font(DaGr_Adressen.Font, FontStyle.Bold)
		End With

		With DaGr_Adressen
			.Location = New System.Drawing.Point(84, 8)
			.Size = New System.Drawing.Size(ScreenWidth - 100, ScreenHeight - 220)
			.Name = "Tabelle"

			.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
			.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
			.CellBorderStyle = DataGridViewCellBorderStyle.Single
			.GridColor = Color.Black
			.RowHeadersVisible = False
			.SelectionMode = DataGridViewSelectionMode.FullRowSelect
			.MultiSelect = False
		End With

	End Sub

	''' <summary>
	''' maxAdressen is an index, so with indices 0 to 4 a new entry is still allowed and with index
	''' 5 in use it is refused.
	''' </summary>
	Private Sub btn_NeuerDatensatz_Click(sender As Object, e As EventArgs) Handles btn_NeuerDatensatz.Click
		If ((maxAdressen > 4) And Not flag_Vollversion) Then
			MsgBox("In der DEMO-Version sind nur 4 Adressen möglich.", MsgBoxStyle.Information, strPI)
			Exit Sub
		End If
		' The fare and delete buttons are hidden because no record index exists yet for the new
		' address.
		btn_Fahrtkosten_PKW_in_KV.Visible = False
		btn_Fahrtkosten_Taxi_in_KV.Visible = False
		btn_Fahrtkosten_ÖPNV_in_KV.Visible = False
		btn_Löschen.Visible = False
		flag_neu = True ' für Speichern-Query

		' aktuellen Datensatz in Adresse_Neueingabe merken
		Adresse_Neueingabe = Adresse(DS)

		' Specialty, place, street, km, public-transport fare and opening hours are pre-filled
		' from the shown record; the other boxes are cleared.
		With Adresse(DS)
			tb_Adresse_Bemerkung.Text = ""
			tb_Adresse_Fachrichtung.Text = .Fachrichtung
			tb_Adresse_Fax.Text = ""
			tb_Adresse_Name.Text = ""
			tb_Adresse_Ort.Text = .Ort
			tb_Adresse_Telefon.Text = ""
			tb_Adresse_Weg.Text = .Weg
			tb_KM.Text = CStr(.intKM)
			tb_Öffi.Text = CStr(.dblÖPNV)
			tb_Öffnungszeiten.Text = .Öffnungszeiten
			tb_Adresse_Mail.Text = ""
			tb_Adresse_WebSite.Text = ""
			tb_Adresse_IBAN.Text = ""
			tb_Adresse_Kontoinhaber.Text = ""
			tb_Adresse_BIC.Text = ""
			tb_Adresse_Name.Focus()
			tb_Adresse_Name.SelectAll()
			grp_Adressen.Text = "neue Adresse eingeben"
			grp_Adressen.Visible = True
		End With

	End Sub

	''' <summary>
	''' Rebuilds all rows from Adresse, skipping "|" slots. Column 0 holds the array index k that
	''' the rest of the form reads back as DS. Nothing happens while no record exists.
	''' </summary>
	Sub GridAdressen_füllen()
		If maxAdressen >= 0 Then
			Dim k As Integer
			DaGr_Adressen.Rows.Clear()
			For k = 0 To maxAdressen
				With Adresse(k)
					If .Name <> "|" Then
						DaGr_Adressen.Rows.Add(k, .Name, .Fachrichtung, .Ort, Adresse(k).Weg, .Telefon, .Handy, .WebSite, .Email, .inKV, .intKM, .dblÖPNV.ToString("C"), .dblTaxi.ToString("C"), .flag_Kontodaten, .Bemerkung)
					End If
				End With
			Next
			' Rows are ordered by name (column 1), so a row number is not a record index.
			DaGr_Adressen.Sort(DaGr_Adressen.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

			' aktuelle Zeile markieren ' nach neueingabe und löschen nur ersten setzen
			If Not flag_Löschen Or Not flag_neu Then
				DaGr_Adressen.Rows(aktuelle_Zeile).Selected = True
			Else
				DS = CType(DaGr_Adressen.Item(0, DaGr_Adressen.CurrentRow.Index).Value, Integer)
				DaGr_Adressen.ClearSelection()
				grp_Adressen.Visible = False
			End If
			' Both flags are cleared on every refill, so each one lasts for a single refill only.
			flag_Löschen = False
			flag_neu = False
			Application.DoEvents()
		End If
	End Sub

	''' <summary>
	''' The parameter ds hides the form field DS, because Visual Basic names ignore case; everything
	''' in here uses the argument. -1 means no record and changes nothing.
	''' </summary>
	Sub Datensatz_setzen(ByVal ds As Integer)
		If ds <> -1 Then
			grp_Adressen.Visible = True
			grp_Adressen.Text = " DS " & CStr(ds) & "    Adresse  " & Adresse(ds).Name
			btn_Fahrtkosten_PKW_in_KV.Visible = True
			btn_Fahrtkosten_Taxi_in_KV.Visible = True
			btn_Fahrtkosten_ÖPNV_in_KV.Visible = True

			With Adresse(ds)
				tb_Adresse_Name.Text = .Name
				lbl_letzter_Besuch_Datum.Text = ""
				lbl_letzter_Besuch_Patient.Text = ""
				Dim dtBesuch(1000) As Date

				' A local i, so that this loop leaves the print cursor field i alone.
				Dim i As Integer
				For i = 0 To maxBesuche
					dtBesuch(i) = Besuche(i).Besuchsdatum
				Next
				Array.Sort(dtBesuch)
				' Walks Besuche from the highest index down to 0. It takes the first visit to this
				' name dated before today.
				For i = maxBesuche To 0 Step -1
					If Besuche(i).Besuchbei = Adresse(ds).Name Then
						If Besuche(i).Besuchsdatum.Date < Date.Today Then
							lbl_letzter_Besuch_Datum.Text = CStr(Besuche(i).Besuchsdatum)
							lbl_letzter_Besuch_Patient.Text = Besuche(i).BesuchPatient
							Exit For
						End If
					End If
				Next

				tb_Adresse_Fachrichtung.Text = .Fachrichtung
				tb_Adresse_Handy.Text = .Handy
				tb_Adresse_Ort.Text = .Ort
				tb_Adresse_Weg.Text = .Weg
				tb_Adresse_Telefon.Text = .Telefon
				tb_Adresse_Fax.Text = .Fax
				tb_Adresse_Mail.Text = .Email
				tb_Adresse_Bemerkung.Text = .Bemerkung
				tb_KM.Text = CStr(.intKM)
				' Each fare button is enabled only when its value is above 0, as the Leave
				' handlers do.
				If Adresse(ds).intKM > 0 Then
					btn_Fahrtkosten_PKW_in_KV.Enabled = True
				Else
					btn_Fahrtkosten_PKW_in_KV.Enabled = False
				End If
				tb_Öffi.Text = .dblÖPNV.ToString("C")
				If Adresse(ds).dblÖPNV > 0 Then
					btn_Fahrtkosten_ÖPNV_in_KV.Enabled = True
				Else
					btn_Fahrtkosten_ÖPNV_in_KV.Enabled = False
				End If
				tb_Taxikosten.Text = .dblTaxi.ToString("C")
				If Adresse(ds).dblTaxi > 0 Then
					btn_Fahrtkosten_Taxi_in_KV.Enabled = True
				Else
					btn_Fahrtkosten_Taxi_in_KV.Enabled = False
				End If
				tb_Öffnungszeiten.Text = "" ' immer leeren, sonst steht manchmal der vorherige Text noch im Feld
				tb_Adresse_WebSite.Text = .WebSite
				tb_Adresse_IBAN.Text = ClassProgs.funcIBAN_drucken(.IBAN)
				tb_Adresse_Kontoinhaber.Text = .Kontoinhaber
				tb_Adresse_BIC.Text = .BIC

				' The record itself keeps only a marker; the opening-hours text lives in
				' RTB_<index>.txt in the data folder, e.g. RTB_7.txt for record 7. It is read with
				' the system default encoding, the same one the save writes with.
				If File.Exists(ProgVariablen.PfadDaten_allgemein & "RTB_" & CStr(ds) & ".txt") Then
					Dim strÖffnungszeiten As String() = File.ReadAllLines(ProgVariablen.PfadDaten_allgemein & "RTB_" & CStr(ds) & ".txt", System.Text.Encoding.Default)
					tb_Öffnungszeiten.Lines = strÖffnungszeiten
				End If

				' Filling the boxes above raised TextChanged, which turns the save button red and
				' enables it. It is reset here, after all boxes are filled, so a freshly loaded
				' record shows as unchanged.
				btn_Adresse_speichern.BackColor = System.Drawing.Color.Gainsboro
				btn_Adresse_speichern.Enabled = False
				' flag_Fahrtkosten_Change is cleared last, so that only date or patient changes
				' made after loading count.
				flag_neu = False
				flag_Fahrtkosten_Change = False
			End With
		End If
	End Sub

	''' <summary>
	''' Header clicks (row -1) are ignored. The row's column 0 gives the record index, and the save
	''' button is enabled again after Datensatz_setzen disabled it.
	''' </summary>
	Private Sub DaGr_Adressen_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DaGr_Adressen.CellClick
		If Not e.RowIndex = -1 Then
			If DaGr_Adressen.RowCount > 0 Then
				DS = CType(DaGr_Adressen.Item(0, e.RowIndex).Value, Integer)
				Datensatz_setzen(DS)
				btn_Adresse_speichern.Enabled = True ' nach bearbeitung
				aktuelle_Zeile = e.RowIndex
			End If
			grp_Adressen.Visible = True
			btn_Löschen.Visible = True
		End If
	End Sub

	Private Sub btn_adresse_speichern_freigeben(sender As Object, e As EventArgs) Handles tb_Adresse_Fachrichtung.TextChanged, tb_Adresse_Bemerkung.TextChanged, tb_Adresse_Fax.TextChanged
		btn_Adresse_speichern.Enabled = True
	End Sub

	''' <summary>
	''' Prepares the landscape address list by default.
	''' </summary>
	Private Sub btn_Drucke_Click(sender As System.Object, e As System.EventArgs) Handles btn_Drucke.Click
		Druckhandler_löschen()
		AddHandler PD.PrintPage, AddressOf Adressenliste_drucken

		With PD
			.DocumentName = "Adressenliste"
			.PrinterSettings.PrinterName = frm_Hauptmenü.cbo_Drucker.Text
			.DefaultPageSettings.Landscape = True
		End With
		' Mit einer gezeigten Adresse druckt der Knopf deren Umschlag C4 statt der Liste.
		If grp_Adressen.Visible And Not flag_neu Then
			' Only one handler may stay attached, so the list handler is removed before the
			' envelope handler is added.
			Druckhandler_löschen()
			AddHandler PD.PrintPage, AddressOf Druck_Umschlag_C4
			PD.DocumentName = "Umschlag C4"
			PD.DefaultPageSettings.Landscape = False
		End If

		' A new preview dialog is built for every print, on the chosen document. Printing happens
		' only when the dialog returns OK.
		If PrintPreviewDialog1 IsNot Nothing Then PrintPreviewDialog1.Dispose()
		PrintPreviewDialog1 = New PrintPreviewDialog
		With PrintPreviewDialog1
			.Size = New Size(PrintviewWidth, printviewHeight)
			.Text = PD.DocumentName
			.MinimumSize = New Size(375, 250)
			.Document = PD
			pr.Druckknopf(PrintPreviewDialog1, True)
			If .ShowDialog() = DialogResult.OK Then PD.Print()
		End With

	End Sub

	''' <summary>
	''' Called once per page. Rows are drawn from the saved cursor i while PY stays at or below 190.
	''' A full page leaves the loop with i on the first row not yet drawn and sets HasMorePages.
	''' Reaching RowCount draws the footer text and resets i and page for the next printout. Hidden
	''' (filtered) rows are skipped.
	''' </summary>
	Sub Adressenliste_drucken(sender As Object, e As Drawing.Printing.PrintPageEventArgs)
		' Eigenes DS: das der gezeigten Adresse bleibt für Speichern und Löschen.
		Dim DS As Integer
		ClassProgs.Kopf_Drucken(e, 1, page, "", "")
		ClassProgs.DemoDruck(e, True, False)
		PX = 15
		pr.Millimeter(e.Graphics)
		page += 1
		With DaGr_Adressen
			' The upper bound is RowCount, one past the last row; that extra step is the
			' end-of-list case.
			For i = i To .RowCount
				If i = .RowCount Then
					e.HasMorePages = False
					e.Graphics.DrawString(strWerbung, pr.Font8, Brushes.Black, PX, 200)
					i = 0
					page = 0
					Exit Sub
				Else
					If PY > 190 Then
						Exit For
					Else
						If .Rows(i).Visible = True Then
							' The record index comes from column 0, so the printout follows the
							' grid's sort and filter.
							DS = CType(.Item(0, i).Value, Integer)
							' Kundennummer steht vor der Adresse
							pr.Right(CStr(DS), PX, PY, pr.Font10, e)
							With e.Graphics
								' Adressdaten
								.DrawString(Adresse(DS).Name, pr.Font8, pr.FColor, PX + 2, PY) ' ein bischen Einrücken
								.DrawString(Adresse(DS).Fachrichtung, pr.Font8, pr.FColor, PX + 45, PY) ' ein bischen Einrücken
								.DrawString(Adresse(DS).Ort, pr.Font8, pr.FColor, PX + 96, PY)
								.DrawString(Adresse(DS).Weg, pr.Font8, pr.FColor, PX + 126, PY)
								.DrawString(Adresse(DS).Telefon, pr.Font8, pr.FColor, PX + 172, PY)
								.DrawString(Adresse(DS).Fax, pr.Font8, pr.FColor, PX + 196, PY)
								.DrawString(Adresse(DS).Email, pr.Font8, pr.FColor, PX + 220, PY)
								.DrawString(Adresse(DS).WebSite, pr.Font8, pr.FColor, PX + 220, PY + 3)
								.DrawString(Adresse(DS).Bemerkung, pr.Font8, pr.FColor, PX + 220, PY + 6)
								' The second line of an entry shows distance and fares only when
								' they are above 0.
								If Adresse(DS).intKM > 0 Then
									.DrawString("Entfernung: " & Adresse(DS).intKM & " km", pr.Font8, pr.FColor, PX + 2, PY + 3)
								End If
								If Adresse(DS).dblÖPNV > 0 Then
									.DrawString("öffentl. Verkehrsmittel: " & Adresse(DS).dblÖPNV.ToString("C"), pr.Font8, pr.FColor, PX + 45, PY + 3)
								End If
								If Adresse(DS).dblTaxi > 0 Then
									.DrawString("Taxi: " & Adresse(DS).dblTaxi.ToString("C"), pr.Font8, pr.FColor, PX + 96, PY + 3)
								End If
								' Each entry takes 10 units of height, with a separating rule at
								' 9.5.
								pr.LineH(10, PY + 9.5, 275, e)
								PY = PY + 10
							End With
						End If
					End If
				End If
			Next
		End With
		e.HasMorePages = True
	End Sub

	' Adresse wird gelöscht
	Private Sub btn_Löschen_Click(sender As System.Object, e As System.EventArgs) Handles btn_Löschen.Click
		' Counts grid rows, so hidden "|" slots do not count; the last visible address cannot be
		' deleted.
		If DaGr_Adressen.Rows.Count = 1 Then
			Beep()
			MsgBox("Eine Adresse muss aus technischen Gründen im Programm verbleiben.", MsgBoxStyle.Exclamation, strPA)
			grp_Adressen.Visible = False
			Exit Sub
		End If
		Dim varResult As MsgBoxResult
		' No is the default button; any answer other than No goes on with the delete.
		varResult = MsgBox("Soll die Adresse " & tb_Adresse_Name.Text & " gelöscht werden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, strPA)
		If varResult <> MsgBoxResult.No Then


			With Adresse(DS)
				' The record is not removed. Its name becomes the "|" marker and its fields are
				' cleared, so the grid skips it and the next new address reuses the index.
				.Name = "|"
				.Fachrichtung = ""
				.Ort = ""
				.Weg = ""
				.Telefon = ""
				.Handy = ""
				.Fax = ""
				.Email = ""
				.Bemerkung = ""
				.intKM = 0
				.dblÖPNV = 0.0
				.dblTaxi = 0.0
				.Öffnungszeiten = ""
				.WebSite = ""
				.IBAN = ""
				' The opening-hours file belongs to the index; it is deleted so a later address in
				' this slot does not inherit it.
				If File.Exists(ProgVariablen.PfadDaten_allgemein & "RTB_" & CStr(DS) & ".txt") Then
					File.Delete(ProgVariablen.PfadDaten_allgemein & "RTB_" & CStr(DS) & ".txt")
				End If

				' The records are saved and read back before the grid is rebuilt from them.
				ClassProgs.Adressen_speichern()
				ClassProgs.Adressen_einlesen()
				' With flag_Löschen set and aktuelle_Zeile at 0, the refill selects the first row;
				' that selection is then cleared and the panel closed.
				flag_Löschen = True
				aktuelle_Zeile = 0
				GridAdressen_füllen()
				DaGr_Adressen.ClearSelection()
				btn_Adresse_schließen.PerformClick()
			End With
		End If
	End Sub

	''' <summary>
	''' Closes only the edit panel. Like the form's close button it forces a new entry when no
	''' record exists, and it returns to a caller form whose return flag is set.
	''' </summary>
	Private Sub btn_Adresse_schließen_Click(sender As System.Object, e As System.EventArgs) Handles btn_Adresse_schließen.Click
		If maxAdressen = -1 Then
			Beep()
			MsgBox("Das Programm benötigt einen Rechnungsgeber." & lf2 & "Bitte geben Sie nun erst einen Rechnungsgeber/Adresse ein.", MsgBoxStyle.Exclamation, strPI)
			btn_NeuerDatensatz.PerformClick()
			Exit Sub
		End If
		grp_Adressen.Visible = False
		FK_zurücksetzen()
		If flag_Rücksprung_nach_Medikamente Then
			flag_Rücksprung_nach_Medikamente = False
			Me.Hide()
			frm_Medikamente.Show()
		Else
			If flag_Rücksprung_nach_Arztbesuche Then
				flag_Rücksprung_nach_Arztbesuche = False
				Me.Hide()
				frm_Arztbesuche.Show()
			End If
		End If
	End Sub

	Private Sub btn_Adresse_speichern_Click(sender As System.Object, e As System.EventArgs) Handles btn_Adresse_speichern.Click

		' A name that is empty or only spaces is refused; the box is marked and focused.
		If Trim(tb_Adresse_Name.Text) = "" Then
			MsgBox("Ein Name muss angegeben werden", MsgBoxStyle.Exclamation, strPI)
			tb_Adresse_Name.BackColor = Color.Yellow
			tb_Adresse_Name.Focus()
			Exit Sub
		Else
			If flag_neu = True Then
				' The km and fare boxes wrote into the record shown before "neu" (Adresse(DS)); it gets
				' back the copy taken then. The new address takes these values from the boxes below.
				Adresse(DS) = Adresse_Neueingabe
				Dim varResult As MsgBoxResult
				varResult = MsgBox("Soll die Adresse " & tb_Adresse_Name.Text & " neu aufgenommen werden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, strPA)
				' The first "|" slot gets the new address; without one the array grows by one.
				' E.g. with slot 3 free, DS = 3; with none free and maxAdressen = 5, it becomes 6
				' and DS = 6.
				If varResult = MsgBoxResult.Yes Then
					Dim x As Integer ' für Trenner
					Dim bollTrenner As Boolean
					For x = 0 To maxAdressen
						If Adresse(x).Name = "|" Then
							bollTrenner = True
							DS = x ' nutzen des Trenner zum neuen Name und für Neueingabe
							Exit For
						End If
					Next

					If bollTrenner = False Then
						maxAdressen += 1
						DS = maxAdressen
					End If
					grp_Adressen.Visible = False

				Else
					' Declining ends "new" without writing anything; the refill also clears
					' flag_neu.
					grp_Adressen.Visible = False
					GridAdressen_füllen()
					DaGr_Adressen.ClearSelection()
					Exit Sub
				End If
			End If
		End If

		' Writes every box into the record at DS, an existing one or the slot chosen above.
		With Adresse(DS)
			.Name = tb_Adresse_Name.Text
			.Fachrichtung = tb_Adresse_Fachrichtung.Text
			.Handy = tb_Adresse_Handy.Text
			.Ort = tb_Adresse_Ort.Text
			.Weg = tb_Adresse_Weg.Text
			.Telefon = tb_Adresse_Telefon.Text
			.Fax = tb_Adresse_Fax.Text
			.Email = tb_Adresse_Mail.Text
			.Bemerkung = tb_Adresse_Bemerkung.Text
			.Öffnungszeiten = tb_Öffnungszeiten.Text
			.intKM = CInt(tb_KM.Text)
			.dblÖPNV = CDbl(tb_Öffi.Text)
			.dblTaxi = CDbl(tb_Taxikosten.Text)
			.WebSite = tb_Adresse_WebSite.Text
			.Kontoinhaber = tb_Adresse_Kontoinhaber.Text
			.IBAN = tb_Adresse_IBAN.Text
			.BIC = tb_Adresse_BIC.Text
			.flag_Kontodaten = False
			' Bank data counts as present only when account holder, BIC and IBAN are all filled.
			If .Kontoinhaber <> "" And .BIC <> "" And .IBAN <> "" Then .flag_Kontodaten = True

			' The record gets the marker "ja" while the text goes to RTB_<DS>.txt, which is
			' overwritten each time. An empty box deletes the file.
			If tb_Öffnungszeiten.Text <> "" Then
				Adresse(DS).Öffnungszeiten = "ja"
				Dim strPfad As String = ProgVariablen.PfadDaten_allgemein & "RTB_" & CStr(DS) & ".txt"
				Dim sw As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(strPfad, False, System.Text.Encoding.Default)
				sw.WriteLine(tb_Öffnungszeiten.Text)
				sw.Close()
			Else
				If File.Exists(ProgVariablen.PfadDaten_allgemein & "RTB_" & CStr(DS) & ".txt") Then
					File.Delete(ProgVariablen.PfadDaten_allgemein & "RTB_" & CStr(DS) & ".txt")
				End If
			End If

			' All records are written before the grid is rebuilt. The save button turns grey until
			' the next change.
			ClassProgs.Adressen_speichern()
			GridAdressen_füllen()
			flag_neu = False
			btn_Adresse_speichern.BackColor = System.Drawing.Color.Gainsboro
			btn_Adresse_speichern.Enabled = False
		End With
	End Sub

	''' <summary>
	''' An empty address passes. An invalid one keeps the focus in the box until it is fixed or
	''' emptied.
	''' </summary>
	Private Sub tb_Adresse_Mail_Validating1(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tb_Adresse_Mail.Validating
		If Trim(tb_Adresse_Mail.Text) = "" Then
			e.Cancel = False
		Else
			If ClassProgs.funcIsValidEmail(tb_Adresse_Mail.Text) = False Then
				MsgBox("keine gültige E-Mail Adresse", MsgBoxStyle.Critical, strPI)
				e.Cancel = True
			End If
		End If
	End Sub

	''' <summary>
	''' Builds a mailto link: %0D%0A is a URL-encoded line break, so the body gets a greeting, seven
	''' line breaks, a closing line and the applicant's name, address, phone and the current time.
	''' Process.Start hands the link to the default mail program after the user confirms.
	''' </summary>
	Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click
		If ClassProgs.funcIsValidEmail(tb_Adresse_Mail.Text) Then
			Dim varResult As MsgBoxResult
			Dim strBody As String = "Sehr geehrte Frau Dr. / Herr Dr. ,"
			For i As Byte = 0 To 6
				strBody &= "%0D%0A"
			Next
			strBody &= "Mit freundlichem Gruß"

			strBody &= "%0D%0A" & Kundendaten.Antragsteller_Vorname & " " & Kundendaten.Antragsteller_Name & "%0D%0A"

			strBody &= "%0D%0A" & Kundendaten.Antragsteller_PLZ & " " & Kundendaten.Antragsteller_Ort & ", " & Kundendaten.Antragsteller_Weg & "%0D%0A"
			strBody &= "%0D%0ATel.: " & Kundendaten.Antragsteller_Telefon & "%0D%0A"

			strBody &= "%0D%0A" & Date.Now.ToString

			varResult = MsgBox("Es wird jetzt Ihr Standard E-Mail-Programm aufgerufen." & ControlChars.Lf &
							   "Sie können dann die E-Mail bearbeiten.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, strPA)
			If varResult = MsgBoxResult.Ok Then System.Diagnostics.Process.Start("mailto:" & tb_Adresse_Mail.Text & "?subject=Anfrage/Mitteilung &Body=" & strBody)


		Else
			MsgBox("Keine gültige E-Mail Adresse eingetragen.", MsgBoxStyle.OkOnly, "Programminfo")
		End If
	End Sub

	Private Sub cmd_Hilfe_Click(sender As System.Object, e As System.EventArgs) Handles cmd_Hilfe.Click
		Help.ShowHelp(Me, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "25")
	End Sub

	''' <summary>
	''' Any edit, typed or set by code, marks unsaved changes with a red, enabled save button.
	''' </summary>
	Private Sub TexteChanged(sender As Object, e As EventArgs) Handles tb_Adresse_Mail.TextChanged, tb_Adresse_Telefon.TextChanged, tb_Adresse_Name.TextChanged, tb_Adresse_Ort.TextChanged, tb_Adresse_Weg.TextChanged, tb_Adresse_IBAN.TextChanged, tb_Öffnungszeiten.TextChanged, tb_Adresse_WebSite.TextChanged, tb_Adresse_Kontoinhaber.TextChanged, tb_Adresse_Kontoinhaber.TextChanged, tb_Adresse_Bemerkung.TextChanged, tb_Adresse_Fachrichtung.TextChanged, tb_Adresse_Fax.TextChanged, tb_Adresse_Handy.TextChanged, tb_Öffi.TextChanged, tb_KM.TextChanged, tb_Taxikosten.TextChanged, tb_Adresse_BIC.TextChanged
		btn_Adresse_speichern.BackColor = System.Drawing.Color.Tomato
		btn_Adresse_speichern.Enabled = True
	End Sub

	Private Sub tb_Adresse_WebSite_Leave(sender As Object, e As EventArgs) Handles tb_Adresse_WebSite.Leave
		tb_Adresse_WebSite.BackColor = Color.White
	End Sub

	''' <summary>
	''' Each fare button stores its type code and leaves the button green until FK_zurücksetzen sets
	''' it back to coral.
	''' </summary>
	Private Sub btn_Fahrtkosten_PKW_in_KV_Click(sender As Object, e As EventArgs) Handles btn_Fahrtkosten_PKW_in_KV.Click
		btn_Fahrtkosten_PKW_in_KV.BackColor = Color.LightGreen
		byFahrtkostenArt = 3
		Fahrtkosten_in_KV_setzen()
	End Sub
	Private Sub btn_Fahrtkosten_ÖPNV_in_KV_Click(sender As Object, e As EventArgs) Handles btn_Fahrtkosten_ÖPNV_in_KV.Click
		btn_Fahrtkosten_ÖPNV_in_KV.BackColor = Color.LightGreen
		byFahrtkostenArt = 1
		Fahrtkosten_in_KV_setzen()
	End Sub
	Private Sub btn_Fahrtkosten_Taxi_in_KV_Click(sender As Object, e As EventArgs) Handles btn_Fahrtkosten_Taxi_in_KV.Click
		btn_Fahrtkosten_Taxi_in_KV.BackColor = Color.LightGreen
		byFahrtkostenArt = 2
		Fahrtkosten_in_KV_setzen()
	End Sub

	''' <summary>
	''' Creates one Kosten record from the shown address. It reuses the first Kosten slot whose
	''' receipt number is "|", or appends one after maxKosten. The slot becomes DSKosten, and all
	''' Kosten records are saved.
	''' </summary>
	Private Sub Fahrtkosten_in_KV_setzen()
		Dim strText As String = ""
		If Not flag_Fahrtkosten_Change Then
			strText = "Dieser Fahrtkostenbeleg ist bereits vorhanden." & lf2 & "trotzdem als zweite Fahrt in die Kostenverwaltung übernehmen?"
		Else
			strText = "Die Fahrtkosten in die Kostenverwaltung übernehmen?"
		End If
		Beep()
		Dim varResult As MsgBoxResult
		varResult = MsgBox(strText, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, strPI)
		' Declining also resets the fare buttons, date and patient.
		If varResult = MsgBoxResult.No Then
			FK_zurücksetzen()
			Exit Sub
		End If
		Dim i As Integer
		Dim blnBelegtrenner As Boolean
		For i = 0 To maxKosten
			If Kosten(i).strBelegNr = "|" Then
				blnBelegtrenner = True
				Exit For
			End If
		Next

		If Not blnBelegtrenner Then
			maxKosten += 1
			i = maxKosten
		End If

		DSKosten = i
		With Kosten(i)
			Select Case byFahrtkostenArt
				Case 1
					.dblKosten = CDbl(tb_Öffi.Text)
					.byFahrtkostenArt = 1
					.Belegart = "ÖPNV"
				Case 2
					.dblKosten = CDbl(tb_Taxikosten.Text)
					.byFahrtkostenArt = 2
					.Belegart = "Taxi"
				Case 3
					' Car costs are kilometres times the rate from the settings, e.g. 12 km at
					' 0.30 gives 3.60.
					.dblKosten = CDbl(tb_KM.Text) * Einstellungen.dbl_KM_Pauschale
					.byFahrtkostenArt = 3
					.Belegart = "PKW"
			End Select
			' DS_Quelle and byQuelle 3 link the cost record back to this address;
			' DS_von_Kosten_setzen uses that link to come back here.
			.DS_Quelle = DS
			.BelegNr = CInt(i)
			.Entfernung = CInt(tb_KM.Text)
			.byQuelle = 3
			.Rechnungsgeber = tb_Adresse_Name.Text
			.KostenArt = "Fahrtkosten"
			.KostenGrund = "Fahrt zu " & tb_Adresse_Name.Text
			.Patient = cbo_Patient.Text
			' This is the cost turned negative, e.g. 12.50 becomes 12.50 - 25.00 = -12.50.
			.dblKosten_nichterstattet = .dblKosten - (.dblKosten * 2)
			.Bemerkung = tb_Adresse_Bemerkung.Text

			' The round trip through the short date string drops the time of day.
			.dtDatum = CDate(dtp_Datum.Value.ToShortDateString)
			.Jahr = .dtDatum.Year
			.Beihilfeberechtigter = strNutzer
			' The receipt number is the user number, "-F-" and the slot, e.g. user 1 in slot 42
			' gives "1-F-42".
			.strBelegNr = byNutzer_im_Programm & "-F-" & i
		End With
		ClassProgs.Kosten_speichern()
		MsgBox("Der Beleg: " & Kosten(i).strBelegNr & " wurde in die ""Kostenverwaltung"" übernommen." & lf2 & "Bitte eventuell noch weiter bearbeiten.", MsgBoxStyle.Information, strPI)
		' Only the in-memory record is marked; the address records are written on the next address
		' save or when the form is closed to the main menu.
		Adresse(DS).inKV = "Ja"
		FK_zurücksetzen()
	End Sub

	''' <summary>
	''' Hides every row whose cell in the chosen column is not exactly equal to the search text.
	''' Rows that are already hidden stay hidden, so each further right-click narrows the list. The
	''' grid is hidden while rows are changed.
	''' </summary>
	Sub GridAdressen_Filtern()
		With DaGr_Adressen
			.Visible = False
			Application.DoEvents()
			If .RowCount > 0 Then
				Cursor = Cursors.WaitCursor
				Application.DoEvents()
				For z As Integer = 0 To .RowCount - 1 ' Zählen Sie das Grid durch
					If strSuchbegriff <> CType(DaGr_Adressen.Item(Spalte_Grid_erwerber, z).Value, String) Then ' entspricht die Spalte nicht der Suche
						.Rows(z).Visible = False
					End If
				Next
			End If
			.ClearSelection()
		End With
		DaGr_Adressen.Visible = True
		Cursor = Cursors.Default
		Application.DoEvents()
	End Sub

	''' <summary>
	''' Shows all rows again, then rebuilds the grid, which sorts it by name once more.
	''' </summary>
	Private Sub btn_Reset_Grid_Click(sender As Object, e As EventArgs) Handles btn_Reset_Grid.Click
		With DaGr_Adressen
			If .RowCount > 0 Then
				For x As Integer = 0 To .RowCount - 1
					.Rows(x).Visible = True
				Next
			End If
			.Sort(DaGr_Adressen.Columns(2), System.ComponentModel.ListSortDirection.Descending)
			GridAdressen_füllen()
			.ClearSelection()
			btn_Reset_Grid.Enabled = False
			btn_Reset_Grid.BackColor = Color.Gainsboro
		End With
	End Sub

	Private Sub btn_Hilfe_tabelle_Click(sender As Object, e As EventArgs) Handles btn_Hilfe_tabelle.Click
		MessageBox.Show("Ein Mausklick in die Kopfzeile sortiert die Tabelle." & ControlChars.Lf &
						"ein Mausklick in eine Zeile setzt den Datensatz." & lf2 &
						"Mausklick mit der rechten Maustaste in eine Zelle," & ControlChars.Lf &
						"filtert die Tabelle nach dem Inhalt der Zelle." & lf2 &
						"mit ""Tabelle Reset"" wird die Tabelle wieder hergestellt.", strPI, MessageBoxButtons.OK,
						MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, 0, ProgVariablen.PfadHilfedatei, HelpNavigator.TopicId, "28")
	End Sub

	Private Sub website_aufrufen_Click(sender As Object, e As EventArgs) Handles lbl_website_aufrufen.Click
		If tb_Adresse_WebSite.Text <> "" Then
			lbl_website_aufrufen.BackColor = Color.GreenYellow
			Application.DoEvents()
			System.Diagnostics.Process.Start("http://" & tb_Adresse_WebSite.Text)
			lbl_website_aufrufen.BackColor = Color.Bisque
			Application.DoEvents()
		Else
			MsgBox("Sie haben keine Website eingegeben", MsgBoxStyle.Exclamation, strPI)
		End If
	End Sub

	''' <summary>
	''' A right-click on a data cell makes that cell's value and column the filter.
	''' </summary>
	Private Sub DaGr_Adressen_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DaGr_Adressen.CellMouseClick
		If Not e.RowIndex = -1 Then ' Click in Kopfzeile
			With DaGr_Adressen
				If e.Button = Windows.Forms.MouseButtons.Right Then
					If .RowCount > 0 Then ' rechte Maustaste soll filtern
						strSuchbegriff = CType(DaGr_Adressen.Item(e.ColumnIndex, e.RowIndex).Value, String) ' Wert ist in diesem Feld
						strSortierung = .Columns(e.ColumnIndex).HeaderText  ' Spaltenname setzen
						Spalte_Grid_erwerber = e.ColumnIndex ' aktuelle Spalte einlesen
					End If

					GridAdressen_Filtern()
					.ClearSelection()
					btn_Reset_Grid.Enabled = True
					btn_Reset_Grid.BackColor = Color.LightGreen
				End If
			End With
			Application.DoEvents()
		End If
	End Sub

	''' <summary>
	''' Called with an address index while DSKosten already points at a fare record. It shows that
	''' record's date, patient and receipt number, turns the button of its fare type green, then
	''' looks for the grid row whose column 0 equals the index. Only when that row is found is it
	''' scrolled into view and loaded; a filtered-out address is not loaded.
	''' </summary>
	Public Sub DS_von_Kosten_setzen(ByVal DSvonkosten As Integer)
		DS = DSvonkosten
		dtp_Datum.Text = CStr(Kosten(DSKosten).dtDatum)
		cbo_Patient.Text = Kosten(DSKosten).Patient
		lbl_BelegNr.Text = Kosten(DSKosten).strBelegNr
		Select Case Kosten(DSKosten).byFahrtkostenArt
			Case 3
				btn_Fahrtkosten_PKW_in_KV.BackColor = Color.LightGreen
			Case 2
				btn_Fahrtkosten_Taxi_in_KV.BackColor = Color.LightGreen
			Case 1
				btn_Fahrtkosten_ÖPNV_in_KV.BackColor = Color.LightGreen
		End Select

		' Adresse aus Grid suchen
		With DaGr_Adressen
			If .RowCount > 0 Then
				For i As Integer = 0 To .RowCount - 1
					If DaGr_Adressen.Item(0, i).Value = DS Then
						'Grid scrollen bis zur Position
						.FirstDisplayedScrollingRowIndex = i
						.Rows(i).Selected = True ' Zeile auswählen
						Datensatz_setzen(DS)
						Application.DoEvents()
						Exit For
					End If
				Next
			End If
		End With
	End Sub

	''' <summary>
	''' A new date or patient marks the next transfer as a new trip, so the prompt no longer warns
	''' about an existing receipt.
	''' </summary>
	Private Sub dtp_Datum_ValueChanged(sender As Object, e As EventArgs) Handles dtp_Datum.ValueChanged, cbo_Patient.TextChanged
		flag_Fahrtkosten_Change = True
	End Sub

	Private Sub cbo_Patient_Enter(sender As Object, e As EventArgs) Handles cbo_Patient.Enter
		With cbo_Patient
			.BackColor = Color.Yellow
			' Opens the list at once, but only when there are patients to choose from.
			If .Items.Count > 0 Then .DroppedDown = True
		End With
	End Sub

	''' <summary>
	''' Sets the return flag so the visits form can come back here, and shows all visits, archive
	''' included, filtered by this name in column 4.
	''' </summary>
	Private Sub btn_Besuche_anzeigen_Click(sender As Object, e As EventArgs) Handles btn_Besuche_anzeigen.Click
		flag_Rücksprung_nach_Adressen = True
		Me.Hide()
		With frm_Arztbesuche
			.Show()
			.Grid_Besuche_füllen()
			.chk_Archiv_anzeigen.Checked = True
			.GridBesuche_Filtern(tb_Adresse_Name.Text, 4)
		End With
	End Sub

	'________________________________________________________________________________
	' Druckteil C4 - Umschlag
	'________________________________________________________________________________
	Private Sub Druck_Umschlag_C4(sender As Object, e As PrintPageEventArgs)

		' Positions are given before rotation: PX = 40 picks the sender line and PY = 50 the
		' distance along it.
		PX = 40
		PY = 50
		pr.Millimeter(e.Graphics)
		Dim rRechnungsDaten As New System.Drawing.Font("Comics Sans MS", 8, Drawing.FontStyle.Bold)
		Dim stringformat1 As New StringFormat()
		' Vertical text: sender line at x 40 mm, name at 35 and street at 30, side by side for the
		' envelope window.
		' StringFormatFlags.DirectionVertical zeichnet Monos libgdiplus nicht: die Seite wird um 90° gedreht,
		' ein Punkt (x, y) liegt dann bei (y, -x), und jede Zeile steht rechts von ihrem x wie senkrechter Text.
		stringformat1.LineAlignment = StringAlignment.Far
		e.Graphics.RotateTransform(90)
		With Adresse(DS)
			e.Graphics.DrawString(Kundendaten.Antragsteller_Name & " * " & Kundendaten.Antragsteller_Vorname & ", " & Kundendaten.Antragsteller_PLZ & " * " & Kundendaten.Antragsteller_Ort, pr.Font8, pr.FColor, PY, -PX, stringformat1)
			' Draws the rule at the same point as the sender line.
			pr.LineH(PY, -PX, 65, e)

			e.Graphics.DrawString(.Name, pr.Font12, pr.FColor, PY, -(PX - 5), stringformat1)
			e.Graphics.DrawString(.Weg, pr.Font12, pr.FColor, PY, -(PX - 10), stringformat1)
		End With
		' The envelope always takes exactly one page.
		e.HasMorePages = False
	End Sub

	Private Sub cbo_Patient_Leave(sender As Object, e As EventArgs) Handles cbo_Patient.Leave
		cbo_Patient.BackColor = Color.White
	End Sub

	''' <summary>
	''' Puts the fare buttons back to coral and resets receipt number, patient and date to today.
	''' Setting date and patient can raise their change handler and so set flag_Fahrtkosten_Change.
	''' </summary>
	Private Sub FK_zurücksetzen()
		btn_Fahrtkosten_PKW_in_KV.BackColor = Color.Coral
		btn_Fahrtkosten_ÖPNV_in_KV.BackColor = Color.Coral
		btn_Fahrtkosten_Taxi_in_KV.BackColor = Color.Coral
		lbl_BelegNr.Text = ""
		cbo_Patient.Text = ""
		dtp_Datum.Text = DateTime.Now.ToShortDateString
	End Sub

End Class
