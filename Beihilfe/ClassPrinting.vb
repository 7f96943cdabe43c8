Imports System.Drawing.Printing

''' <summary>
''' Druckhilfe für alle Listen und Formulare. Alle Maße in mm, die Aufrufer rufen vorher
''' Millimeter(e.Graphics) auf.
''' </summary>
Public Class ClassPrinting

    Public FColor As Brush = Brushes.Black

    Public Font6 As Font = Schrift(6)
    Public Font7 As Font = Schrift(7)
    Public Font8 As Font = Schrift(8)
    Public Font8B As Font = Schrift(8, FontStyle.Bold)
    Public Font9 As Font = Schrift(9)
    Public Font9B As Font = Schrift(9, FontStyle.Bold)
    Public Font10 As Font = Schrift(10)
    Public Font10B As Font = Schrift(10, FontStyle.Bold)
    Public Font12 As Font = Schrift(12)
    Public Font12B As Font = Schrift(12, FontStyle.Bold)
    Public Font14 As Font = Schrift(14)
    Public Font14B As Font = Schrift(14, FontStyle.Bold)

    Private Stift As New Pen(Color.Black, 0.1)

    ''' <summary>Arial in Punkt, gemessen in mm (World), passend zu Millimeter.</summary>
    Public Shared Function Schrift(Punkt As Single, Optional Stil As FontStyle = FontStyle.Regular) As Font
        Return New Font("Arial", Punkt * 25.4F / 72, Stil, GraphicsUnit.World)
    End Function

    ''' <summary>
    ''' Maße in mm, statt PageUnit = Millimeter: damit setzt libgdiplus (Mono) Texte an ihren
    ''' Zahlenwert in Geräteeinheiten, auf Monos Druckerseite (leere VisibleClipBounds) in Punkt,
    ''' in der Vorschau in Pixel. Mit dieser Einheit und dem Maßstab auf mm liegen Text, Linien und
    ''' Bilder hier wie unter .NET richtig.
    ''' </summary>
    Public Sub Millimeter(g As Graphics)
        Dim Punkt As Boolean = g.VisibleClipBounds.IsEmpty
        g.PageUnit = If(Punkt, GraphicsUnit.Point, GraphicsUnit.Pixel)
        g.ResetTransform()
        g.ScaleTransform(If(Punkt, 72, g.DpiX) / 25.4F, If(Punkt, 72, g.DpiY) / 25.4F)
    End Sub

    ''' <summary>
    ''' Blendet den Druckknopf der Vorschau ein oder aus. Monos Vorschau hat eine ToolBar statt der
    ''' ToolStrip, ihr Druckknopf druckt nicht, und das Dokument behält danach die Vorschau als
    ''' PrintController: dort druckt der Knopf hier, und das Schließen gibt dem Dokument wieder
    ''' einen StandardPrintController.
    ''' </summary>
    Public Sub Druckknopf(Vorschau As PrintPreviewDialog, Sichtbar As Boolean)
        If TypeOf Vorschau.Controls(0) Is ToolBar Then
            Dim Leiste As ToolBar = Vorschau.Controls(0)
            Leiste.Buttons(0).Visible = Sichtbar
            AddHandler Leiste.ButtonClick, Sub(s, a)
                                               If a.Button Is Leiste.Buttons(0) Then Vorschau.Document.PrintController = New StandardPrintController : Vorschau.Document.Print()
                                           End Sub
            AddHandler Vorschau.FormClosed, Sub() Vorschau.Document.PrintController = New StandardPrintController
        Else
            CType(Vorschau.Controls(1), ToolStrip).Items(0).Visible = Sichtbar
        End If
    End Sub

    ''' <summary>Rechtsbündig: das Ende des Textes steht bei x.</summary>
    Public Sub Right(Text As String, X As Single, Y As Single, F As Font, e As PrintPageEventArgs)
        Using sf As New StringFormat With {.Alignment = StringAlignment.Far}
            e.Graphics.DrawString(Text, F, FColor, X, Y, sf)
        End Using
    End Sub

    ''' <summary>Zentriert: die Mitte des Textes steht bei x.</summary>
    Public Sub Center(Text As String, X As Single, Y As Single, F As Font, e As PrintPageEventArgs)
        Using sf As New StringFormat With {.Alignment = StringAlignment.Center}
            e.Graphics.DrawString(Text, F, FColor, X, Y, sf)
        End Using
    End Sub

    ''' <summary>Waagerechte Linie ab (x, y) mit der Länge.</summary>
    Public Sub LineH(X As Single, Y As Single, Länge As Single, e As PrintPageEventArgs)
        e.Graphics.DrawLine(Stift, X, Y, X + Länge, Y)
    End Sub

    ''' <summary>Senkrechte Linie ab (x, y) mit der Länge.</summary>
    Public Sub LineV(X As Single, Y As Single, Länge As Single, e As PrintPageEventArgs)
        e.Graphics.DrawLine(Stift, X, Y, X, Y + Länge)
    End Sub

End Class
