' Stand-in for the chart control of System.Windows.Forms.DataVisualization (namespace
' System.Windows.Forms.DataVisualization.Charting). Mono's build of that assembly throws
' NotImplementedException in ChartAreas.Add, Series.Add and BeginInit, so a form that holds a chart
' can't even be made. This assembly, of the same name, holds only the members that Beihilfe's
' frm_Prognose and its designer call, and draws the chart for real in OnPaint (so DrawToBitmap and
' printing show it too): the title, the column series as grouped columns per X label, the X labels,
' a Y axis with value marks and grid lines, and the legend.
' As the chart does for series that name no area or legend, every series is drawn in the first
' chart area and the first legend lists every series. Points are placed one after the other and
' their X value is their label, as the chart does for text X values.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Column = 10
    End Enum

    ''' <summary>
    ''' A list of chart parts; every change redraws the chart.
    ''' </summary>
    Public Class ChartElementCollection(Of T)
        Inherits Collection(Of T)

        Private ReadOnly _Geändert As Action

        Friend Sub New(geändert As Action)
            _Geändert = geändert
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            _Geändert?.Invoke()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            _Geändert?.Invoke()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _Geändert?.Invoke()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _Geändert?.Invoke()
        End Sub
    End Class

    Public Class Title
        Public Property Text As String = ""
    End Class

    Public Class TitleCollection
        Inherits ChartElementCollection(Of Title)

        Friend Sub New(geändert As Action)
            MyBase.New(geändert)
        End Sub

        Public Overloads Function Add(text As String) As Title
            Dim Titel As New Title With {.Text = text}
            Add(Titel)
            Return Titel
        End Function
    End Class

    Public Class LabelStyle
        Public Property Font As Font
    End Class

    Public Class Axis
        Public ReadOnly Property LabelStyle As New LabelStyle()
        ''' <summary>Every how many points an X label is drawn; 0 means as many as fit.</summary>
        Public Property Interval As Double
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public ReadOnly Property AxisX As New Axis()
        Public ReadOnly Property AxisY As New Axis()
    End Class

    Public Class Legend
        Public Property Name As String = ""
    End Class

    Public Class DataPoint
        Friend ReadOnly AxisLabel As String
        Friend ReadOnly YWert As Double

        Friend Sub New(xWert As Object, yWert As Double)
            AxisLabel = Convert.ToString(xWert)
            Me.YWert = yWert
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits ChartElementCollection(Of DataPoint)

        Friend Sub New()
            MyBase.New(Nothing)
        End Sub

        Public Function AddXY(xValue As Object, yValue As Double) As Integer
            Add(New DataPoint(xValue, yValue))
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public ReadOnly Property Points As New DataPointCollection()
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderColor As Color = Color.Empty
        Public Property ChartType As SeriesChartType = SeriesChartType.Column

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ' The first colours of the chart's own palette, for series without a colour.
        Private Shared ReadOnly Palette As Color() = {Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10), Color.FromArgb(5, 100, 146)}

        Private _Initialisierung As Boolean

        Public ReadOnly Property ChartAreas As ChartElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As ChartElementCollection(Of Legend)
        Public ReadOnly Property Series As ChartElementCollection(Of Series)
        Public ReadOnly Property Titles As TitleCollection

        Public Sub New()
            ChartAreas = New ChartElementCollection(Of ChartArea)(AddressOf Neu_zeichnen)
            Legends = New ChartElementCollection(Of Legend)(AddressOf Neu_zeichnen)
            Series = New ChartElementCollection(Of Series)(AddressOf Neu_zeichnen)
            Titles = New TitleCollection(AddressOf Neu_zeichnen)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Private Sub Neu_zeichnen()
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _Initialisierung = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _Initialisierung = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _Initialisierung Then Exit Sub
            Dim g As Graphics = e.Graphics
            Dim Fläche As New RectangleF(5, 5, Width - 10, Height - 10)

            ' Titel oben in der Mitte
            For Each Titel As Title In Titles
                Dim Größe As SizeF = g.MeasureString(Titel.Text, Font)
                g.DrawString(Titel.Text, Font, Brushes.Black, Fläche.Left + (Fläche.Width - Größe.Width) / 2, Fläche.Top)
                Fläche.Y += Größe.Height + 3
                Fläche.Height -= Größe.Height + 3
            Next
            If ChartAreas.Count = 0 Then Exit Sub

            ' Legende rechts oben: Farbkästchen und Name jeder Reihe
            If Legends.Count > 0 AndAlso Series.Count > 0 Then
                Dim Zeile As Single = Font.Height + 4
                Dim Breite As Single = 0
                For Each Reihe As Series In Series
                    Breite = Math.Max(Breite, g.MeasureString(Reihe.Name, Font).Width)
                Next
                Breite += Zeile + 12
                Dim Kasten As New RectangleF(Fläche.Right - Breite, Fläche.Top, Breite, Series.Count * Zeile + 6)
                g.DrawRectangle(Pens.Gray, Kasten.X, Kasten.Y, Kasten.Width, Kasten.Height)
                For s As Integer = 0 To Series.Count - 1
                    Dim Farbkästchen As New RectangleF(Kasten.Left + 5, Kasten.Top + 3 + s * Zeile + 2, Zeile - 4, Zeile - 4)
                    Using Pinsel As New SolidBrush(Reihenfarbe(s))
                        g.FillRectangle(Pinsel, Farbkästchen)
                    End Using
                    g.DrawRectangle(Pens.Black, Farbkästchen.X, Farbkästchen.Y, Farbkästchen.Width, Farbkästchen.Height)
                    g.DrawString(Series(s).Name, Font, Brushes.Black, Farbkästchen.Right + 4, Kasten.Top + 3 + s * Zeile + 2)
                Next
                Fläche.Width -= Breite + 8
            End If

            ' Wertebereich der Y-Achse, mit der Null und runden Marken
            Dim Bereich As ChartArea = ChartAreas(0)
            Dim SchriftX As Font = If(Bereich.AxisX.LabelStyle.Font, Font)
            Dim SchriftY As Font = If(Bereich.AxisY.LabelStyle.Font, Font)
            Dim anzPunkte As Integer = 0
            Dim yMin As Double = 0
            Dim yMax As Double = 0
            For Each Reihe As Series In Series
                anzPunkte = Math.Max(anzPunkte, Reihe.Points.Count)
                For Each Punkt As DataPoint In Reihe.Points
                    yMin = Math.Min(yMin, Punkt.YWert)
                    yMax = Math.Max(yMax, Punkt.YWert)
                Next
            Next
            If yMax = yMin Then yMax = yMin + 1
            Dim Schritt As Double = Schrittweite((yMax - yMin) / 5)
            Dim Unten As Double = Math.Floor(yMin / Schritt) * Schritt
            Dim Oben As Double = Math.Ceiling(yMax / Schritt) * Schritt
            Dim anzMarken As Integer = CInt(Math.Round((Oben - Unten) / Schritt))

            Dim Rand As Single = 0
            For k As Integer = 0 To anzMarken
                Rand = Math.Max(Rand, g.MeasureString((Unten + k * Schritt).ToString(), SchriftY).Width)
            Next
            Dim Plot As New RectangleF(Fläche.Left + Rand + 6, Fläche.Top + SchriftY.Height / 2.0F,
                                      Fläche.Width - Rand - 6, Fläche.Height - SchriftY.Height / 2.0F - SchriftX.Height - 6)
            If Plot.Width < 10 OrElse Plot.Height < 10 Then Exit Sub
            Dim Y = Function(Wert As Double) CSng(Plot.Bottom - (Wert - Unten) / (Oben - Unten) * Plot.Height)

            ' Gitterlinien und Beschriftung der Y-Achse
            Using Gitter As New Pen(Color.LightGray)
                For k As Integer = 0 To anzMarken
                    Dim Wert As Double = Unten + k * Schritt
                    Dim Text As String = Wert.ToString()
                    Dim Größe As SizeF = g.MeasureString(Text, SchriftY)
                    g.DrawLine(Gitter, Plot.Left, Y(Wert), Plot.Right, Y(Wert))
                    g.DrawLine(Pens.Black, Plot.Left - 3, Y(Wert), Plot.Left, Y(Wert))
                    g.DrawString(Text, SchriftY, Brushes.Black, Plot.Left - 4 - Größe.Width, Y(Wert) - Größe.Height / 2)
                Next
            End Using

            If anzPunkte > 0 Then
                ' Säulen: je X-Wert eine Gruppe, darin die Reihen nebeneinander
                Dim Gruppe As Single = Plot.Width / anzPunkte
                Dim Säule As Single = Gruppe * 0.8F / Series.Count
                For s As Integer = 0 To Series.Count - 1
                    With Series(s)
                        For i As Integer = 0 To .Points.Count - 1
                            Dim yWert As Single = Y(.Points(i).YWert)
                            Dim Rechteck As New RectangleF(Plot.Left + i * Gruppe + Gruppe * 0.1F + s * Säule, Math.Min(Y(0), yWert), Säule, Math.Abs(yWert - Y(0)))
                            Using Pinsel As New SolidBrush(Reihenfarbe(s))
                                g.FillRectangle(Pinsel, Rechteck)
                            End Using
                            If .BorderWidth > 0 AndAlso Not .BorderColor.IsEmpty Then
                                Using Stift As New Pen(.BorderColor, .BorderWidth)
                                    g.DrawRectangle(Stift, Rechteck.X, Rechteck.Y, Rechteck.Width, Rechteck.Height)
                                End Using
                            End If
                        Next
                    End With
                Next

                ' Beschriftung der X-Achse unter der Mitte jeder Gruppe; ohne Intervall so dicht wie Platz ist
                Dim Beschriftung(anzPunkte - 1) As String
                Dim Textbreite As Single = 0
                For i As Integer = 0 To anzPunkte - 1
                    For Each Reihe As Series In Series
                        If i < Reihe.Points.Count Then
                            Beschriftung(i) = Reihe.Points(i).AxisLabel
                            Exit For
                        End If
                    Next
                    Textbreite = Math.Max(Textbreite, g.MeasureString(Beschriftung(i), SchriftX).Width)
                Next
                Dim Intervall As Integer = CInt(Math.Round(Bereich.AxisX.Interval))
                If Intervall < 1 Then Intervall = Math.Max(1, CInt(Math.Ceiling(Textbreite / Gruppe)))
                For i As Integer = 0 To anzPunkte - 1 Step Intervall
                    Dim Mitte As Single = Plot.Left + (i + 0.5F) * Gruppe
                    Dim Größe As SizeF = g.MeasureString(Beschriftung(i), SchriftX)
                    g.DrawLine(Pens.Black, Mitte, Plot.Bottom, Mitte, Plot.Bottom + 3)
                    g.DrawString(Beschriftung(i), SchriftX, Brushes.Black, Mitte - Größe.Width / 2, Plot.Bottom + 4)
                Next
            End If

            ' Achsen
            g.DrawLine(Pens.Black, Plot.Left, Plot.Top, Plot.Left, Plot.Bottom)
            g.DrawLine(Pens.Black, Plot.Left, Plot.Bottom, Plot.Right, Plot.Bottom)
        End Sub

        Private Function Reihenfarbe(s As Integer) As Color
            If Series(s).Color.IsEmpty Then Return Palette(s Mod Palette.Length)
            Return Series(s).Color
        End Function

        ''' <summary>
        ''' The round step (1, 2 or 5 times a power of ten) not below the given rough step.
        ''' </summary>
        Private Shared Function Schrittweite(Roh As Double) As Double
            Dim Zehnerpotenz As Double = Math.Pow(10, Math.Floor(Math.Log10(Roh)))
            For Each Faktor As Double In {1, 2, 5}
                If Faktor * Zehnerpotenz >= Roh Then Return Faktor * Zehnerpotenz
            Next
            Return 10 * Zehnerpotenz
        End Function
    End Class

End Namespace
