' Shows a startup reminder grid of unpaid, unarchived invoices whose due date has passed, gathered
' from up to four text files under two base folders, and quits the application outright when none
' are found. Form_Load styles the grid, then for each existing file calls Rechnungen_einlesen,
' which fills the shared Rechnungen array from index 0 and sets maxAlleRechnungen. Form_Load then
' adds a user heading row and that file's overdue records. Each read replaces the previous file's
' entries, so every listing loop must run right after its own read.
Imports System.IO
Imports System.Text

Public Class Form
	''' <summary>
	''' Set once any file contributes an overdue row and never reset, so a hit in any one file keeps
	''' the form open.
	''' </summary>
	Dim flag_gefunden As Boolean
	''' <summary>
	''' Holds the first line of the file read last, shown in that file's heading row.
	''' </summary>
	Dim strNutzer As String


	Private Sub btn_Ende_Click(sender As System.Object, e As System.EventArgs) Handles btn_Ende.Click
		End
	End Sub

	''' <summary>
	''' Expects a header line, then blocks of eight lines per invoice in field order. Reading stops
	''' only at end of stream, and any read or conversion error ends the whole application.
	''' </summary>
	Sub Rechnungen_einlesen(strPfad)
		Try
			Dim file As System.IO.StreamReader
			Dim z As Integer = 0

			file = My.Computer.FileSystem.OpenTextFileReader(strPfad, Encoding.Default)

			strNutzer = file.ReadLine

			While Not file.EndOfStream

				With Rechnungen(z)
					.intDSNr = file.ReadLine
					' The number read from the file is replaced by the array position, so intDSNr
					' always equals the record's index.
					.intDSNr = z
					.dtReDatum = file.ReadLine
					.dtRefälligam = file.ReadLine
					.dblReSumme = file.ReadLine
					.ReNummer = file.ReadLine
					.ReGeber = file.ReadLine
					.RePatient = file.ReadLine
					.flag_Archiv = file.ReadLine
				End With
				z = z + 1
			End While
			' Example: a header plus 16 lines gives z = 2 and an upper bound of 1. A header-only
			' file gives -1, so the caller's loop does not run.
			maxAlleRechnungen = z - 1
			file.Close()

		Catch ex As Exception
			End
		End Try
	End Sub

	Private Sub Form_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
		lbl_Info.Text = "Ihr Beihilfeprogramm informiert. Rechnungen sind zu zahlen am:"
		lbl_Datum.Text = "  heute ist der: " & DateTime.Now.ToShortDateString
		lbl_Version.Text = Application.ProductVersion()

		'-----------------------Tabelle aufbereiten-------------------
		With Me.DaGr_Rechnungen.ColumnHeadersDefaultCellStyle
			.BackColor = Color.Gray
			.ForeColor = Color.White
		End With

		With Me.DaGr_Rechnungen
			.Name = "Tabelle"
			.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
			.CellBorderStyle = DataGridViewCellBorderStyle.Single
			.GridColor = Color.Black
			.RowHeadersVisible = False
			.Columns.Item(0).ValueType = GetType(Date)
			.MultiSelect = False  'Verhindert das mehrer Zeilen angeklickt werden     
		End With

		Dim strReadDatei As String

		' Erste Datei einlesen und ausgeben.
		'---------------1.-------------
		strReadDatei = Start.ProgVariablen.PfadDaten & "Rechnungen_Terminüberwachung1.txt"
		If File.Exists(strReadDatei) Then

			Rechnungen_einlesen(strReadDatei)

			'---------------------------------------neue Zeile erzeugen--------------------------------
			DaGr_Rechnungen.Rows.Add(" für", strNutzer, "", "", "")

			'-------------------------------- Rechnungen auflisten--------------------

			For i = 0 To maxAlleRechnungen
				With Rechnungen(i)
					If .flag_Archiv = False Then
						' Skips records whose due date equals the Date default value, meaning no
						' date was stored.
						If .dtRefälligam <> Nothing Then
							' Strictly earlier than the current time. A due date of today at
							' midnight counts as overdue once the day has begun, while a future
							' date is left out.
							If DateTime.Compare(.dtRefälligam, Now) < 0 = True Then

								Me.DaGr_Rechnungen.Rows.Add(.dtRefälligam, .dblReSumme, .ReNummer, .dtReDatum.ToShortDateString, .ReGeber)
								flag_gefunden = True
							End If
						End If
					End If
				End With
			Next
			' A blank row separates this block from the next. Only files 1 and 3 get one.
			DaGr_Rechnungen.Rows.Add("", "", "", "", "")

		End If 'einlesen 1.

		'------------------------------2.---------------
		strReadDatei = Start.ProgVariablen.PfadDaten & "Rechnungen_Terminüberwachung2.txt"
		If File.Exists(strReadDatei) Then
			Rechnungen_einlesen(strReadDatei)

			'---------------------------------------neue Zeile erzeugen--------------------------------
			DaGr_Rechnungen.Rows.Add(" für", strNutzer, "", "", "")

			'-------------------------------- Rechnungen auflisten--------------------
			For i = 0 To maxAlleRechnungen
				With Rechnungen(i)
					If .flag_Archiv = False Then
						If .dtRefälligam <> Nothing Then
							If DateTime.Compare(.dtRefälligam, Now) < 0 = True Then

								Me.DaGr_Rechnungen.Rows.Add(.dtRefälligam, .dblReSumme, .ReNummer, .dtReDatum.ToShortDateString, .ReGeber)
								flag_gefunden = True
							End If
						End If
					End If
				End With
			Next
		End If '2. Datei

		'----------------------------------------3. -----------------------
		strReadDatei = Start.ProgVariablen.PfadFirma & "Beihilfe\Rechnungen_Terminüberwachung1.txt"
		' Same read-and-list steps as above, now for the company folder.
		If File.Exists(strReadDatei) Then

			Rechnungen_einlesen(strReadDatei)

			'---------------------------------------neue Zeile erzeugen--------------------------------
			DaGr_Rechnungen.Rows.Add(" für", strNutzer, "", "", "")

			'-------------------------------- Rechnungen auflisten--------------------

			For i = 0 To maxAlleRechnungen
				With Rechnungen(i)
					If .flag_Archiv = False Then
						If .dtRefälligam <> Nothing Then
							If DateTime.Compare(.dtRefälligam, Now) < 0 = True Then

								Me.DaGr_Rechnungen.Rows.Add(.dtRefälligam, .dblReSumme, .ReNummer, .dtReDatum.ToShortDateString, .ReGeber)
								flag_gefunden = True
							End If
						End If
					End If
				End With
			Next
			DaGr_Rechnungen.Rows.Add("", "", "", "", "")
		End If 'einlesen 3.

		'------------------------------4.---------------
		strReadDatei = Start.ProgVariablen.PfadFirma & "Beihilfe\Rechnungen_Terminüberwachung2.txt"
		If File.Exists(strReadDatei) Then
			Rechnungen_einlesen(strReadDatei)

			'---------------------------------------neue Zeile erzeugen--------------------------------
			DaGr_Rechnungen.Rows.Add(" für", strNutzer, "", "", "")

			'-------------------------------- Rechnungen auflisten--------------------
			For i = 0 To maxAlleRechnungen
				With Rechnungen(i)
					If .flag_Archiv = False Then
						If .dtRefälligam <> Nothing Then
							If DateTime.Compare(.dtRefälligam, Now) < 0 = True Then

								Me.DaGr_Rechnungen.Rows.Add(.dtRefälligam, .dblReSumme, .ReNummer, .dtReDatum.ToShortDateString, .ReGeber)
								flag_gefunden = True
							End If
						End If
					End If
				End With
			Next
		End If '4

		' Ending here closes the program before the form is shown when no file had anything
		' overdue.
		If flag_gefunden = False Then End
		DaGr_Rechnungen.ClearSelection()
	End Sub

	Private Sub btn_Programmstart_Click(sender As System.Object, e As System.EventArgs) Handles btn_Programmstart.Click
		' A separator is inserted between PfadProgramm and the file name, so PfadProgramm is
		' expected to have no trailing separator.
		System.Diagnostics.Process.Start(Start.ProgVariablen.PfadProgramm & IO.Path.DirectorySeparatorChar & "Beihilfe" & ".exe")
		End
	End Sub
End Class
