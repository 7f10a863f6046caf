' Ersatz für System.Windows.Forms.DataVisualization.Charting (MS Chart) unter Mono, dessen Kopie
' im GAC nur NotImplementedException wirft. Hier die Datenhaltung: Bereiche, Achsen, Streifen,
' Serien mit ihren Punkten, Legenden und Titel, nur mit den Mitgliedern, die Diagramme1,
' Prozesseditor und WindowsApplication1 aufrufen. Gezeichnet wird in Chart.vb.

Public Enum SeriesChartType
    Column
    Line
    FastLine
    Spline
    StepLine
    Area
    SplineArea
    StackedArea
End Enum

Public Enum AxisType
    Primary
    Secondary
End Enum

Public Enum AxisEnabled
    Auto
    [True]
    [False]
End Enum

''' <summary>Gemeinsame Basis der Teile, die über ihren Namen gefunden werden.</summary>
Public MustInherit Class BenanntesElement
    Public Property Name As String = ""
    Friend Besitzer As Chart

    Friend Sub NeuZeichnen()
        If Besitzer IsNot Nothing AndAlso Besitzer.IsHandleCreated Then Besitzer.Invalidate()
    End Sub
End Class

''' <summary>Liste mit Zugriff über Position oder Namen, z.B. Chart1.Series("Strom") oder ChartAreas("ChartArea1").</summary>
Public Class BenannteListe(Of T As {BenanntesElement, New})
    Inherits System.Collections.ObjectModel.Collection(Of T)

    Private ReadOnly Besitzer As Chart

    Friend Sub New(besitzer As Chart)
        Me.Besitzer = besitzer
    End Sub

    Default Public Overloads ReadOnly Property Item(name As String) As T
        Get
            Dim i = IndexOf(name)
            If i < 0 Then Throw New ArgumentException("Kein " & GetType(T).Name & " mit dem Namen '" & name & "'.")
            Return Me(i)
        End Get
    End Property

    Public Overloads Function IndexOf(name As String) As Integer
        For i = 0 To Count - 1
            If Me(i).Name = name Then Return i
        Next
        Return -1
    End Function

    ''' <summary>Legt ein neues Element mit diesem Namen an und gibt es zurück.</summary>
    Public Overloads Function Add(name As String) As T
        Dim neu As New T With {.Name = name}
        Add(neu)
        Return neu
    End Function

    Protected Overrides Sub InsertItem(index As Integer, item As T)
        ' Ohne Namen wird durchnummeriert (Series1, Series2 ...), ein Name darf nur einmal vorkommen
        If item.Name = "" Then
            Dim nr = Count + 1
            Do While IndexOf(GetType(T).Name & nr) >= 0
                nr += 1
            Loop
            item.Name = GetType(T).Name & nr
        End If
        If IndexOf(item.Name) >= 0 Then Throw New ArgumentException("Der Name '" & item.Name & "' ist schon vergeben.")
        item.Besitzer = Besitzer
        MyBase.InsertItem(index, item)
        item.NeuZeichnen()
    End Sub

    Protected Overrides Sub RemoveItem(index As Integer)
        MyBase.RemoveItem(index)
        If Besitzer IsNot Nothing AndAlso Besitzer.IsHandleCreated Then Besitzer.Invalidate()
    End Sub

    Protected Overrides Sub ClearItems()
        MyBase.ClearItems()
        If Besitzer IsNot Nothing AndAlso Besitzer.IsHandleCreated Then Besitzer.Invalidate()
    End Sub
End Class

Public Class ChartArea
    Inherits BenanntesElement
    Public Property BackColor As Color = Color.Empty
    Public ReadOnly Property AxisX As New Axis
    Public ReadOnly Property AxisX2 As New Axis
    Public ReadOnly Property AxisY As New Axis
    Public ReadOnly Property AxisY2 As New Axis
End Class

''' <summary>Minimum/Maximum NaN und Interval 0 heissen: aus den Punkten bestimmen.</summary>
Public Class Axis
    Public Property Minimum As Double = Double.NaN
    Public Property Maximum As Double = Double.NaN
    Public Property Interval As Double
    Public Property Title As String = ""
    Public Property TitleForeColor As Color = Color.Black
    Public Property Enabled As AxisEnabled = AxisEnabled.Auto
    Public ReadOnly Property StripLines As New System.Collections.ObjectModel.Collection(Of StripLine)
End Class

''' <summary>Farbiger Streifen quer zur Achse: StripWidth breit, alle Interval wiederholt (0 = einmal), ab IntervalOffset.</summary>
Public Class StripLine
    Public Property BackColor As Color = Color.Empty
    Public Property StripWidth As Double
    Public Property Interval As Double
    Public Property IntervalOffset As Double
End Class

Public Class Series
    Inherits BenanntesElement

    Public Sub New()
        Points = New DataPointCollection(Me)
    End Sub

    Public Property ChartType As SeriesChartType = SeriesChartType.Column
    Public Property ChartArea As String = ""
    Public Property Legend As String = ""
    Public Property Color As Color = Color.Empty
    Public Property BorderColor As Color = Color.Empty
    Public Property BorderWidth As Integer = 1
    ' "Name=Wert, ..." - beim Zeichnen gelesen: PointWidth, MinPixelPointWidth, MaxPixelPointWidth
    Public Property CustomProperties As String = ""
    Public Property YValuesPerPoint As Integer = 1
    Public Property XAxisType As AxisType = AxisType.Primary
    Public Property YAxisType As AxisType = AxisType.Primary
    ' True: die Punkte stehen nach ihrer Reihenfolge (1, 2, 3 ...) statt nach ihrem X-Wert
    Public Property IsXValueIndexed As Boolean
    Public Property IsVisibleInLegend As Boolean = True
    Public ReadOnly Property Points As DataPointCollection
End Class

Public Class DataPoint
    Public Property XValue As Double
    Public Property YValues As Double()
End Class

Public Class DataPointCollection
    Inherits System.Collections.ObjectModel.Collection(Of DataPoint)

    Private ReadOnly Serie As Series

    Friend Sub New(serie As Series)
        Me.Serie = serie
    End Sub

    ''' <summary>Hängt einen Punkt an und gibt seine Position zurück.</summary>
    Public Function AddXY(xValue As Object, yValue As Object) As Integer
        Add(New DataPoint With {.XValue = CDbl(xValue), .YValues = {CDbl(yValue)}})
        Return Count - 1
    End Function

    ''' <summary>Punkt ohne X-Wert (X = 0); solche Serien stehen beim Zeichnen nach ihrer Reihenfolge.</summary>
    Public Function AddY(yValue As Object) As Integer
        Return AddXY(0, yValue)
    End Function

    Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
        MyBase.InsertItem(index, item)
        Serie.NeuZeichnen()
    End Sub

    Protected Overrides Sub ClearItems()
        MyBase.ClearItems()
        Serie.NeuZeichnen()
    End Sub
End Class

Public Class Legend
    Inherits BenanntesElement
End Class

Public Class Title
    Inherits BenanntesElement
    Public Property Text As String = ""
End Class
