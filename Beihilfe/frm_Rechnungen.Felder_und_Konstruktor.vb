Imports System.Drawing.Printing

Partial Public Class frm_Rechnungen
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 1001 invoice entries, indexes 0 to 1000.
    ''' </summary>
    Dim ERW(1000) As Start.Rechungen1 'Deklaration als Feld von Strukturen
    Dim PD As New PrintDocument()

    'Zur kürzeren Listbox
    Dim listPosAntragsteller As New List(Of String)
    Dim listPosEhegatte As New List(Of String)
    Dim listPosKinder As New List(Of String)
    Dim strNameBeleg(10) As String
    Dim strName(10) As String
    ''' <summary>
    ''' Inclusive bounds make this a 9 by 6 grid, indexes 0 to 8 and 0 to 5.
    ''' </summary>
    Dim anzPos(8, 5) As Integer
    '20100217
    Dim flag_Antrag_kurz As Boolean = True

    'Message Box zum Bestaetigen der Daten
    Dim strSumme_von_anderer_Seite As String = ""

    'Hier wird Summe aus erstattungsfähigen Betrag und Selbstbehalt gespeichert, da nur das hier ausgedruckt wird
    Dim strSumme_BeihilfeSelbstbehalt As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is still disposed if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
