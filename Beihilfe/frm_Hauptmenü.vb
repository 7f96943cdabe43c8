' Declares part of the main form: its controls as Friend WithEvents fields that the rest of the
' assembly can reach, plus a few private state fields. Because the class is Partial, these members
' merge with the form's other partial declarations into one class. WithEvents lets handlers bind
' through Handles clauses, and rebinds them whenever a field is assigned a new control instance.
Option Explicit On
Imports Microsoft

''' <summary>
''' Hauptformular des Programms
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Hauptmenü
    Inherits System.Windows.Forms.Form

    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Like every control field here, this is Nothing until an instance is assigned, so reading its
    ''' members before then throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents tb_Weg As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents tb_Telefon As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents tb_Fax As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents tb_Mail As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Mail_Versicherung As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btn_Medikamente As System.Windows.Forms.Button
    Friend WithEvents btn_Prognose As System.Windows.Forms.Button
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents cbo_Drucker As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Selber_Suchen As System.Windows.Forms.Button
    Friend WithEvents tb_Beihilfe_Mindestsumme As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents lbl_Beihilfe_möglich As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents lbl_Vers_möglich As System.Windows.Forms.Label
    ''' <summary>
    ''' There is one check box for the spouse and one for each of five children; they are separate
    ''' fields rather than an array, so per-child code has to name each one.
    ''' </summary>
    Friend WithEvents chk_Ehegatte_BH_berechtigt As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Kind1_Beihilfeberechtigt As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Kind2_Beihilfeberechtigt As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Kind3_Beihilfeberechtigt As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Kind4_Beihilfeberechtigt As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Kind5_Beihilfeberechtigt As System.Windows.Forms.CheckBox
    Friend WithEvents DaGr_Anträge As System.Windows.Forms.DataGridView
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents lbl_PK_Hilfe As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_Beihilfe_Adresse1 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents tb_Beihilfe_Adresse_Zusatz As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents tb_Beihilfe_Adresse_Weg As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents tb_Beihilfe_Adresse_Ort As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents tb_Beihilfe_Mail As System.Windows.Forms.TextBox
    Friend WithEvents tb_Beihilfe_Fax As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents tb_Beihilfe_Telefon As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents tb_Beihilfe_Sachbearbeiter As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents lbl_EMail_Beihilfe As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents rdb_Beihilfebereich_Bundesbank As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' This field is Private, and the Dim fields below are Private by default inside a class, so
    ''' all six are visible only within this form. Boolean flags start as False until something
    ''' assigns them.
    ''' </summary>
    Private Flag_Suche_Benden As Boolean
    Dim lgGefunden As Integer
    Dim Flag_Internetaufrufen As Boolean
    ''' <summary>
    ''' Holds a PrintDocument reference that is Nothing until assigned. It is declared with Dim
    ''' rather than WithEvents, so its events can't use Handles clauses and need AddHandler instead.
    ''' </summary>
    Dim PD As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Byte holds only 0 to 255 and starts at 0. With VB's default overflow checking, assigning 256
    ''' or a negative value raises an OverflowException.
    ''' </summary>
    Dim byneuePKVFür As Byte
    Dim flag_Impfen As Boolean

End Class 'frm_Hauptmenue
