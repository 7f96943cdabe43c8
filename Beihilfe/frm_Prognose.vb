' Declares the controls and private state of a Windows Forms window that shows three evaluations
' (BRE, Beihilfe and Versicherung), each with its own group box, DataGridView and summary labels,
' plus a chart panel and print preview. Each control is a Friend WithEvents field, so any method
' in the class can receive its events through a Handles clause. The fields after the region are
' shared working state: flags, running sums, percentages and arrays that every evaluation reads
' and writes. All of them start at their language defaults (False, 0 or Nothing), so each value
' must be set before it is used.
Imports System.IO.Directory
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.VisualBasic.PowerPacks


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Prognose
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"
    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly, not only from this
    ''' form.
    ''' </summary>
    Friend WithEvents btn_schließen As System.Windows.Forms.Button
    Friend WithEvents grp_BRE As System.Windows.Forms.GroupBox
    Friend WithEvents DaGr_BRE As System.Windows.Forms.DataGridView
    Friend WithEvents btn_Auswertung_Beihilfe As System.Windows.Forms.Button
    Friend WithEvents btn_BRE As System.Windows.Forms.Button
    Friend WithEvents btn_Drucke As System.Windows.Forms.Button
    ''' <summary>
    ''' Shows a PrintDocument on screen before printing, so the document it is given must already be
    ''' created and set up.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents grp_Beihilfe As System.Windows.Forms.GroupBox
    Friend WithEvents DaGr_Beihilfe As System.Windows.Forms.DataGridView
    Friend WithEvents grp_BRE2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Art_Hilfe As System.Windows.Forms.Label
    ''' <summary>
    ''' The three rdb_BRE radio buttons form one choice, and their Checked states are read to pick
    ''' the BRE mode.
    ''' </summary>
    Friend WithEvents rdb_BRE2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_BRE1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_BRE0 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Rechnungsumme As System.Windows.Forms.Label
    Friend WithEvents lbl_Von_Beihilfe As System.Windows.Forms.Label
    Friend WithEvents lbl_Prozent_von_Beihilfe As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Erstattung_Beihilfe As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl_Hilfe_art2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Selbstbehalt_Vers As System.Windows.Forms.Label
    Friend WithEvents lbl_Summe_von_Vers As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_Erstattung_Vers As System.Windows.Forms.Label
    Friend WithEvents lbl_Prozent_von_Vers As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbl_Info_Prognose_Beihilfe As System.Windows.Forms.Label
    Friend WithEvents btn_Grafik As System.Windows.Forms.Button
    ''' <summary>
    ''' This group box holds the chart together with its own print, close and year-range buttons, so
    ''' the whole chart view can be shown or hidden as one unit.
    ''' </summary>
    Friend WithEvents grp_Grafik As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Grafik_schließen As System.Windows.Forms.Button
    Friend WithEvents btn_Grafik_drucken As System.Windows.Forms.Button
    Friend WithEvents btn_alle_Jahre As System.Windows.Forms.Button
    Friend WithEvents btn_aktuelles_Jahr As System.Windows.Forms.Button
    ''' <summary>
    ''' The patient selectors, from rdb_alle through rdb_Kind5, sit next to the chart controls, so
    ''' the chart can be filtered by one person or by all of them.
    ''' </summary>
    Friend WithEvents rdb_Kind5 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Kind4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Kind3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Kind2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Kind1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Ehegatte As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Antragsteller As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_alle As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The field is named Chart, the same as its type, so inside this class the bare word Chart
    ''' means this control and the type needs its full namespace.
    ''' </summary>
    Friend WithEvents Chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents grp_BRE_Auswahl_Patienten As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_BRE_Kind5 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_BRE_Kind4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_BRE_Rechnungsumme As System.Windows.Forms.Label
    Friend WithEvents lbl_BRE_Summe_ohne_Vers As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btn_Auswertung_Versicherung As System.Windows.Forms.Button
    Friend WithEvents grp_Vers As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Vers_Prozent_erstattet As System.Windows.Forms.Label
    Friend WithEvents lbl_Vers_erstattet As System.Windows.Forms.Label
    Friend WithEvents lbl_Vers_RE_Summe As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents DaGr_Vers As System.Windows.Forms.DataGridView
    Friend WithEvents lbl_Vers_erwartet_Summe As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The columns with the xx prefix and the columns with the x prefix are two separate column
    ''' sets, and each name is the handle for one cell value in a grid row.
    ''' </summary>
    Friend WithEvents xxVers_erwartet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xxAnspruch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xxVers_Erstattet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xxVers_erstattet_Prozent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xxDiff As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xxJahr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbl_Vers_Diff As System.Windows.Forms.Label
    Friend WithEvents lbl_Beihilfe_erwartet As System.Windows.Forms.Label
    Friend WithEvents xDSnr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xBei_beantragtam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xredatum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xBeihilfe_ReSumme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xBeihilfe_Abzug As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xBeihilfe_beihilfefähig As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xBeihilfe_erwartet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xBeihilfe_erstattet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xBeihilfe_Anspruch_prozent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xBeihilfe_erst_prozent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xJahr As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These two check boxes decide whether the Selbstbehalt and BRE amounts are included in a
    ''' calculation.
    ''' </summary>
    Friend WithEvents chk_mit_SB As System.Windows.Forms.CheckBox
    Friend WithEvents chk_mit_BRE As System.Windows.Forms.CheckBox
#End Region

    ''' <summary>
    ''' The array stays Nothing until it is assigned, so reading its Length or looping over it
    ''' before then throws a NullReferenceException.
    ''' </summary>
    Private ERW() As Start.Rechungen1
    ''' <summary>
    ''' Also Nothing until created, so printing or previewing needs an instance assigned here first.
    ''' </summary>
    Private PD As PrintDocument

    'Markierung ob eine Prognose erstellt wurde
    Private flag_Prognose As Boolean
    ''' <summary>
    ''' Like flag_Prognose, these flags start as False and stay False until the matching evaluation
    ''' runs and sets them.
    ''' </summary>
    Private flag_Beihilfe_auswertung As Boolean
    Private flag_Vers_Auswertung As Boolean

    'Für die Prognose
    Private dblBRESumme As Double
    ''' <summary>
    ''' This sum starts at 0 and is never reset here, so it holds whatever was last stored until
    ''' code clears it again.
    ''' </summary>
    Private dblSelbstbehaltSumme As Double
    ''' <summary>
    ''' One As clause covers both names, so both are String, and both start as Nothing rather than
    ''' as text.
    ''' </summary>
    Private strDiagrammtitel, strSuchbegriff As String

    'Für Auswertung
    Private Monat() As String
    ''' <summary>
    ''' Monat is an array that is Nothing until it is filled, and strGrafikart is a string that is
    ''' Nothing until it is set.
    ''' </summary>
    Private strGrafikart As String
    ''' <summary>
    ''' This is the only Public field, so code outside the form can set it before the chart is
    ''' built.
    ''' </summary>
    Public flag_Grafik_mit_Archiv As Boolean

    'Für die Auswertung Beihilfe
    Private dbl_BRE1, dbl_BRE2, dbl_BRE3, dbl_Selbstbehalt1, dbl_Selbstbehalt2, dbl_Selbstbehalt3 As Double
    ''' <summary>
    ''' In VB.NET one As clause at the end of a comma list types every name in it, so all three are
    ''' Double and start at 0.
    ''' </summary>
    Private dblSumme_Rechnungen_Beihilfe, dblBeihilfe_Abzug, dbl_Beihilfe_beihilfefähig As Double
    Private dbl_Beihilfe_erstattet, dbl_Beihilfe_erwartet As Double
    ''' <summary>
    ''' As Integer, the percentage keeps only whole numbers, so a Double assigned to it is rounded
    ''' (CInt rounds halves to even, so 62.5 becomes 62).
    ''' </summary>
    Private intBeihilfe_erstattet_Prozent, Anzahl_Positionen As Integer

    'Für die Auswertung Versicherung
    Private dblSumme_Rechnungen_Vers, dbl_Vers_erwartet_Summe, dbl_Vers_erstattet, dbl_Vers_Diff As Double
    ''' <summary>
    ''' Same rule as the Beihilfe percentage: the value is a whole number, and halves round to even.
    ''' </summary>
    Private intVers_erstattet_Prozent As Integer
    ''' <summary>
    ''' Keeps a date as text rather than a Date, so comparing or sorting it compares characters, not
    ''' dates.
    ''' </summary>
    Private strBeantragtam As String

End Class
