Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Kosten
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates every control field declared below, and until it returns they
    ''' are all Nothing. Any setup that reads or changes a control must therefore come after this
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Container-owned components are only touched when disposing is True. On the finalizer
            ' path, where it is False, they may already be finalized. The components field stays
            ' Nothing when no component was placed in a container, which is why the check is
            ' needed.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in Finally so the base form always releases its window handle and child
            ' controls, even when disposing the component list throws. Skipping it would leak the
            ' handle.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents chk_Archiv As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Archiv_anzeigen As System.Windows.Forms.CheckBox
    Friend WithEvents btn_für_Archiv_auswählen As System.Windows.Forms.Button
    Friend WithEvents btn_Ins_Archiv_verschieben As System.Windows.Forms.Button
    Friend WithEvents tb_Summe_nicht_erstattet As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btn_spezial As System.Windows.Forms.Button
    Friend WithEvents btn_zum_Rechnungsgeber As System.Windows.Forms.Button
    Friend WithEvents datennr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xJahr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xBeihilfeberechtigter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xDatum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xBeleg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xBelegart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xSumme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xoffen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xsteuerrelevant As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents xZuzahlungrelevant As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents xKosten As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xGrund As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xPatient As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xRechnungsgeber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xBemerkung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xQuelle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xDSQuelle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xArchiv As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents xScans As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents lbl_Moment_bitte As System.Windows.Forms.Label

    ''' <summary> Wird bei Aufruf der Form aus einer anderen Form mit einer Vorgabe befüllt</summary>
    Public Vorgabe_Kostenart As String
    ''' <summary> Wird bei Aufruf der Form aus einer anderen Form mit einer Vorgabe befüllt</summary>
    Public Vorgabe_Kostengrund As String
    ''' <summary> Wird bei Aufruf der Form aus einer anderen Form mit einer Vorgabe befüllt. Der Patient wird nur als einzelne und ungeänderte Vorgabe angezeigt.</summary>
    Public Vorgabe_Patient As String
    ''' <summary> Enthält einen Suchbegriff zB. zur Anzeige aller Brillen im Grid</summary>
    Dim strSuchbegriff As String
    ''' <summary> Datensatznummer # aktuell angewählter Datensatz</summary>
    Dim DS As Integer
    ''' <summary> Flag dient der Kalkulation der zumutbaren Belastung und Anzeige für die Splitting-Tabelle</summary>
    Dim flag_neu As Boolean
    ''' <summary> Flag steuert, ob eine Rechnung für die Berechnung der Zuzahlung berücksichtigt wird</summary>
    Dim flag_Rechnung_berücksichtigen(3000) As Boolean
    ''' <summary> Dient der direkten Druckausgabe eines Belegs ohne Preview</summary>
    Dim PD As New PrintDocument

    ''' <summary>
    ''' These totals are instance fields, so each new form starts them at 0.0 and sums never carry
    ''' over from an earlier opening. If a recalculation adds rows onto them, they must be reset
    ''' first, or rows are counted twice.
    ''' </summary>
    Dim dbl_Gesamtsumme As Double
    Dim dbl_Steuersumme As Double
    Dim dbl_Zuzahlungssumme As Double
    Dim dbl_nichterstattet As Double

    ''' <summary>
    ''' This flag starts False for every new form instance and is not set anywhere in this part of
    ''' the class.
    ''' </summary>
    Dim flag_Fahrtkosteneingabe As Boolean

    ''' <summary>
    ''' This flag also starts False for every new form instance, so nothing here changes its value
    ''' before other code does.
    ''' </summary>
    Dim flag_Datensatz_setzen As Boolean
    ''' <summary> Fließt in alle Selektionswege ein, deren Anzeige nur archivierte Belege enthalten soll.</summary>
    Dim flag_Modus_archiv As Boolean
End Class
