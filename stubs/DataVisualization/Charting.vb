' Stand-in for System.Windows.Forms.DataVisualization.Charting (.NET Framework's chart control), which Mono holds only
' as a shell that throws: the members that statisticheBANDA and statisticheEntità set and call. The chart draws each
' series' points as bars side by side per X label, or a Pie series as slices, with the values and a legend.

Public Class Chart
    Inherits Control
    Implements Global.System.ComponentModel.ISupportInitialize

    Private Shared ReadOnly Colori As Color() = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.IndianRed, Color.MediumPurple, Color.Goldenrod}

    Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
    Public ReadOnly Property Legends As New Collection(Of Legend)
    Public ReadOnly Property Series As SeriesCollection

    Public Sub New()
        Series = New SeriesCollection(Me)
        BackColor = Color.White
        DoubleBuffered = True
        ResizeRedraw = True
    End Sub

    Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g = e.Graphics
        Dim voci As New List(Of KeyValuePair(Of String, Color))
        ' Only the Pie type is told apart here, so a StackedColumn series is drawn like Column,
        ' with its bar beside the others rather than stacked on them as the library's chart does.
        Dim torta = Series.FirstOrDefault(Function(s) s.ChartType = SeriesChartType.Pie)
        ' Every series is drawn in this one plot area, and the ChartArea and Legend names the
        ' series carry are ignored, whereas the library's chart plots each series in the chart
        ' area it names.
        Dim area As New Rectangle(10, 10, Width - 150, Height - 40)
        If area.Width < 10 OrElse area.Height < 10 Then Exit Sub
        If torta IsNot Nothing Then
            ' One slice per point, its share of the total, starting from the top.
            Dim totale = torta.Points.Sum(Function(p) p.YValues(0))
            Dim lato = Math.Min(area.Width, area.Height + 20)
            Dim cerchio As New Rectangle(area.X, area.Y, lato, lato)
            Dim inizio As Single = -90
            For i = 0 To torta.Points.Count - 1
                Dim punto = torta.Points(i)
                Dim colore = Colori(i Mod Colori.Length)
                Dim ampiezza = If(totale > 0, CSng(punto.YValues(0) / totale * 360), 0)
                Using pennello As New SolidBrush(colore)
                    g.FillPie(pennello, cerchio, inizio, ampiezza)
                End Using
                inizio += ampiezza
                voci.Add(New KeyValuePair(Of String, Color)(punto.AxisLabel & If(torta.IsValueShownAsLabel, ": " & punto.YValues(0), ""), colore))
            Next
        Else
            ' The X labels in the order the points came; each series has its bar beside the others under its label.
            Dim etichette = Series.SelectMany(Function(s) s.Points).Select(Function(p) p.AxisLabel).Distinct().ToList()
            Dim massimo = Math.Max(1, Series.SelectMany(Function(s) s.Points).Select(Function(p) p.YValues(0)).DefaultIfEmpty(0).Max())
            g.DrawLine(Pens.Gray, area.Left, area.Bottom, area.Right, area.Bottom)
            If etichette.Count > 0 Then
                Dim larghezzaGruppo = area.Width / etichette.Count
                Dim larghezzaBarra = larghezzaGruppo * 0.8 / Math.Max(1, Series.Count)
                For n = 0 To Series.Count - 1
                    Dim serie = Series(n)
                    Dim colore = Colori(n Mod Colori.Length)
                    For Each punto In serie.Points
                        Dim altezza = CSng(punto.YValues(0) / massimo * (area.Height - 15))
                        Dim x = CSng(area.Left + etichette.IndexOf(punto.AxisLabel) * larghezzaGruppo + larghezzaGruppo * 0.1 + n * larghezzaBarra)
                        Using pennello As New SolidBrush(colore)
                            g.FillRectangle(pennello, x, area.Bottom - altezza, CSng(larghezzaBarra), altezza)
                        End Using
                        If serie.IsValueShownAsLabel AndAlso punto.YValues(0) <> 0 Then g.DrawString(punto.YValues(0).ToString, Font, Brushes.Black, x, area.Bottom - altezza - Font.Height)
                    Next
                    voci.Add(New KeyValuePair(Of String, Color)(serie.Name, colore))
                Next
                For i = 0 To etichette.Count - 1
                    g.DrawString(etichette(i), Font, Brushes.Black, New RectangleF(CSng(area.Left + i * larghezzaGruppo), area.Bottom + 2, CSng(larghezzaGruppo), Font.Height * 2))
                Next
            End If
        End If
        ' The legend, right of the chart.
        For i = 0 To voci.Count - 1
            Using pennello As New SolidBrush(voci(i).Value)
                g.FillRectangle(pennello, area.Right + 10, area.Top + i * (Font.Height + 4), 10, 10)
            End Using
            g.DrawString(voci(i).Key, Font, Brushes.Black, area.Right + 24, area.Top + i * (Font.Height + 4) - 2)
        Next
    End Sub
End Class

Public Class ChartArea
    Public Property Name As String
End Class

Public Class Legend
    Public Property Name As String
End Class

Public Class SeriesCollection
    Inherits Collection(Of Series)

    Private ReadOnly grafico As Chart

    Friend Sub New(grafico As Chart)
        Me.grafico = grafico
    End Sub

    Protected Overrides Sub InsertItem(index As Integer, item As Series)
        item.Grafico = grafico
        MyBase.InsertItem(index, item)
    End Sub
End Class

Public Class Series
    Public Property ChartArea As String
    Public Property ChartType As SeriesChartType = SeriesChartType.Column
    Public Property CustomProperties As String
    Public Property IsValueShownAsLabel As Boolean
    Public Property Legend As String
    Public Property Name As String
    Public ReadOnly Property SmartLabelStyle As New SmartLabelStyle
    Public Property XValueMember As String
    Public Property XValueType As ChartValueType
    Public Property YValueMembers As String
    Public Property YValueType As ChartValueType
    Public ReadOnly Property Points As DataPointCollection
    Friend Grafico As Chart

    Public Sub New()
        Points = New DataPointCollection(Me)
    End Sub
End Class

Public Class SmartLabelStyle
    Public Property AllowOutsidePlotArea As LabelOutsidePlotAreaStyle = LabelOutsidePlotAreaStyle.[Partial]
    Public Property CalloutBackColor As Color
End Class

''' <summary>The points of a series; a change redraws the chart that holds the series.</summary>
Public Class DataPointCollection
    Inherits Collection(Of DataPoint)

    Private ReadOnly serie As Series

    Friend Sub New(serie As Series)
        Me.serie = serie
    End Sub

    ''' <summary>Adds a point with its X label and its Y values; returns its index.</summary>
    Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
        Add(New DataPoint With {.AxisLabel = CStr(xValue), .YValues = yValue.Select(Function(y) CDbl(y)).ToArray()})
        Return Count - 1
    End Function

    Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
        MyBase.InsertItem(index, item)
        serie.Grafico?.Invalidate()
    End Sub

    Protected Overrides Sub ClearItems()
        MyBase.ClearItems()
        serie.Grafico?.Invalidate()
    End Sub
End Class

Public Class DataPoint
    Public Property AxisLabel As String
    Public Property YValues As Double()
End Class

Public Enum SeriesChartType
    Column
    StackedColumn
    Pie
End Enum

Public Enum ChartValueType
    Auto
    Int32
    [String]
End Enum

Public Enum LabelOutsidePlotAreaStyle
    Yes
    No
    [Partial]
End Enum
