Imports System.Drawing.Printing

''' <summary>
''' Druckhilfe für alle Listen und Formulare. Alle Maße in mm, die Aufrufer setzen
''' PageUnit = Millimeter vor dem Aufruf.
''' </summary>
Public Class ClassPrinting

    Public FColor As Brush = Brushes.Black

    Public Font6 As New Font("Arial", 6)
    Public Font7 As New Font("Arial", 7)
    Public Font8 As New Font("Arial", 8)
    Public Font8B As New Font("Arial", 8, FontStyle.Bold)
    Public Font9 As New Font("Arial", 9)
    Public Font9B As New Font("Arial", 9, FontStyle.Bold)
    Public Font10 As New Font("Arial", 10)
    Public Font10B As New Font("Arial", 10, FontStyle.Bold)
    Public Font12 As New Font("Arial", 12)
    Public Font12B As New Font("Arial", 12, FontStyle.Bold)
    Public Font14 As New Font("Arial", 14)
    Public Font14B As New Font("Arial", 14, FontStyle.Bold)

    Private Stift As New Pen(Color.Black, 0.1)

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
