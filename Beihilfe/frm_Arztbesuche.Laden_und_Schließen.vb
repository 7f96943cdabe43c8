' Sets up the doctor-visits form when it loads and tears it down when it closes. Loading styles
' and fills the visits grid, places three group boxes and builds the time values. Closing detaches
' both print handlers from PD, sets DSKosten to -1, then returns either to the address form or,
' after saving the visits, to the main menu.
Imports System.Drawing.Printing

Partial Public Class frm_Arztbesuche
    Inherits System.Windows.Forms.Form

#Region "Verlassen der Form"
    Private Sub Druckhandler_löschen()
        ' A new delegate to the same method and instance counts as equal, so RemoveHandler still
        ' detaches the handler added earlier.
        RemoveHandler PD.PrintPage, New PrintPageEventHandler(AddressOf Arztbesuche_drucken)
        RemoveHandler PD.PrintPage, New PrintPageEventHandler(AddressOf Fahrtkosten_drucken)
    End Sub

    Private Sub bt_schließen_Click(sender As Object, e As EventArgs) Handles btn_schließen.Click
        Druckhandler_löschen()

        DSKosten = -1
        ' Returning to the address form skips saving the visits and leaves grp_Besuche visible.
        If flag_Rücksprung_nach_Adressen Then
            flag_Rücksprung_nach_Adressen = False
            Me.Hide()
            frm_Adressen.Show()
            Exit Sub
        End If

        grp_Besuche.Visible = False
        ClassProgs.Besuche_speichern()

        Me.Hide()

        frm_Hauptmenü.Show()
        frm_Hauptmenü.Enabled = True
        frm_Hauptmenü.btn_Arztbesuche.BackColor = Color.LightGray
    End Sub
#End Region

    Private Sub frm_Arztbesuche_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetupDataGridView()
        ClassProgs.Betragsspalten_sortieren(DaGr_Besuche)
        Grid_Besuche_füllen()
        With grp_Besuche
            .Location = New Point(460, 100)
            .Size = New Size(880, 600)
        End With
        With grp_Fahrtkosten
            .Location = New Point(226, 352)
            .Size = New Size(600, 140)
        End With
        With grp_Termin
            .Location = New Point(15, 500)
            .Size = New Size(805, 80)
        End With
        Uhrzeit_bilden()
    End Sub

    Private Sub SetupDataGridView()
        With DaGr_Besuche.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Gray
            .ForeColor = Color.White
            .Font = New Font(DaGr_Besuche.Font, FontStyle.Bold)
        End With

        With DaGr_Besuche
            .Location = New Point(78, 55)
            ' The grid size follows the screen size; for example, a 1920×1080 screen gives a
            ' 1820×960 grid.
            .Size = New Size(ScreenWidth - 100, ScreenHeight - 120)
            .Name = "Tabelle Arztbesuche"
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = Color.Black
            .RowHeadersVisible = False
            ' This needs at least two columns to exist when the setup runs.
            .Columns(1).ValueType = GetType(Date)
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
        End With
    End Sub

End Class
