' Partial declaration of a Windows Forms form that holds its controls and form-level state: grid
' columns for the visit records, checkboxes, buttons, quarter-hour minute labels, flags, search
' text, time parts, a print document and a cost value. Dispose first releases the component
' container and then always hands over to the base form. All partial parts of the class share
' these fields, so code that reads one depends on code that sets it first.
Imports System.Windows
Imports Google.Apis
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Services


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Arztbesuche
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if releasing the components
        ' throws.
        Try
            ' When disposing is False, the call comes from the finalizer, so managed components
            ' are left alone. The field may also be Nothing, which is why it is checked.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose releases the window handle and the child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets Handles clauses attach to them. Assigning a new control
    ''' to such a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents Label9 As Label
    Friend WithEvents btn_Termin_löschen As Button
    Friend WithEvents chk_abgerechnet_Vers As CheckBox
    Friend WithEvents chk_abgerechnet_Beihilfe As CheckBox
    Friend WithEvents btn_Beleg_Fahrtkosten_drucken As Button
    Friend WithEvents tb_Bemerkung As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents btn_Fahrtkosten_neu_berechnen As Button
    Friend WithEvents lbl_Fahrtkosten As Label
    Friend WithEvents chk_Rechnung_erhalten As CheckBox
    Friend WithEvents grp_Minute As GroupBox
    Friend WithEvents tb_Minute As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents lbl_Minute45 As Label
    Friend WithEvents lbl_Minute30 As Label
    Friend WithEvents lbl_Minute15 As Label
    Friend WithEvents lbl_Minute00 As Label
    Friend WithEvents btn_GoogleCalendar As Button
    Friend WithEvents chk_geplante_Besuche As CheckBox
    Friend WithEvents btn_Arzt_anzeigen As Button
    Friend WithEvents lbl_Moment_bitte As Label
    Friend WithEvents xnr As DataGridViewTextBoxColumn
    Friend WithEvents xJahr As DataGridViewTextBoxColumn
    Friend WithEvents xdatum As DataGridViewTextBoxColumn
    Friend WithEvents xtermin As DataGridViewTextBoxColumn
    Friend WithEvents xbesuch As DataGridViewTextBoxColumn
    Friend WithEvents xpatient As DataGridViewTextBoxColumn
    Friend WithEvents xgrund As DataGridViewTextBoxColumn
    Friend WithEvents Bemerkung As DataGridViewTextBoxColumn
    Friend WithEvents xmedikamente As DataGridViewTextBoxColumn
    Friend WithEvents xKosten As DataGridViewTextBoxColumn
    Friend WithEvents xKV As DataGridViewCheckBoxColumn
    Friend WithEvents xScan As DataGridViewCheckBoxColumn
    Friend WithEvents xArchiv As DataGridViewCheckBoxColumn
    Friend WithEvents xabgVers As DataGridViewCheckBoxColumn
    Friend WithEvents xabgBeihilfe As DataGridViewCheckBoxColumn
    Friend WithEvents xRechnung_erhalten As DataGridViewCheckBoxColumn
    Friend WithEvents xBemerkung As DataGridViewTextBoxColumn
    Friend WithEvents xDS_Adresse As DataGridViewTextBoxColumn
    Friend WithEvents lbl_Spalte_Sortierung As Label
    Friend WithEvents tb_Suchen As TextBox
    Friend WithEvents lbl_PK_Hilfe As Label
    Friend WithEvents btn_Ins_Archiv_verschieben As Button
    Friend WithEvents tb_Fachrichtung As TextBox
    Friend WithEvents Label10 As Label

    Dim DS As Integer
    Dim Zeile As Integer

    'VARIABLEN

    Dim flag_Neu As Boolean
    Dim flag_Archiv_aktiv As Boolean
    Dim flag_Datensatz_setzen As Boolean

    ''' <summary>
    ''' Created once when the form instance is constructed, so all code in this form works with the
    ''' same PrintDocument object.
    ''' </summary>
    Dim PD As New Printing.PrintDocument

    Dim strSuchbegriff As String

    Dim strUhrzeitTermin As String
    ' Strings für Uhrzeit Termin (lbl_Minute00 bis 45) und Restminuten (lbl_Minute15, 30, 45)
    Dim strMinute As String
    Dim strStunde As String

    'Erweiterte Beihilfeeinträge lesen
    Dim ERW() As Start.Besuche1

    'Buttonarray Fahrtkosten PKW
    Dim btnArray_Geräte() As System.Windows.Forms.Button

    ''' <summary>
    ''' Held as a Double, so amounts stored here are binary floating-point values and can show small
    ''' rounding differences.
    ''' </summary>
    Dim FKosten As Double

End Class
