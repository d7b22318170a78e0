' Stand-in for the .NET Framework chart control (System.Windows.Forms.DataVisualization), whose
' Mono build does not work: the chart's parts that SummaryQSObyMode sets. Only Series,
' DataPoint and Title are read back, by Chart; the rest only hold what they are given.
Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Only three chart types exist here; the library's SeriesChartType has many more, such as
    ''' Line, Pie and Column.
    ''' </summary>
    Public Enum SeriesChartType
        Bar
        StackedBar
        StackedColumn
    End Enum

    <Flags>
    Public Enum LabelAutoFitStyles
        IncreaseFont = 1
        DecreaseFont = 2
    End Enum

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Property AxisLabel As String = ""

        Public Sub New()
        End Sub

        Public Sub New(xValue As Double, yValue As Double)
            Me.XValue = xValue
            YValues = {yValue}
        End Sub
    End Class

    Public Class Series
        Private ReadOnly customProperties As New Dictionary(Of String, String)

        Public Property Name As String
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType
        Public Property Legend As String
        Public Property XValueMember As String
        Public Property YValueMembers As String
        Public Property Label As String
        Public Property Font As Font
        Public ReadOnly Property Points As New Collection(Of DataPoint)

        ''' <summary>
        ''' Custom properties such as DrawingStyle, kept by name.
        ''' </summary>
        Default Public Property Item(name As String) As String
            Get
                Return If(customProperties.ContainsKey(name), customProperties(name), Nothing)
            End Get
            Set(value As String)
                customProperties(name) = value
            End Set
        End Property
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Return Items.First(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    Public Class Title
        Public Property Text As String
        Public Property ForeColor As Color = Color.Black
        Public Property Font As Font
    End Class

    Public Class TitleCollection
        Inherits Collection(Of Title)

        Public Overloads Function Add(text As String) As Title
            Dim t As New Title With {.Text = text}
            Add(t)
            Return t
        End Function
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
    End Class

    Public Class Axis
        Public ReadOnly Property MajorGrid As New Grid
        ''' <summary>
        ''' MinorGrid starts enabled here, since Grid defaults Enabled to True; in the library an
        ''' axis's minor grid starts disabled.
        ''' </summary>
        Public ReadOnly Property MinorGrid As New Grid
        Public Property Interval As Double
        ''' <summary>
        ''' IsLabelAutoFit starts False here, while the library defaults it to True.
        ''' </summary>
        Public Property IsLabelAutoFit As Boolean
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public Property LabelAutoFitMaxFontSize As Integer
        Public Property LabelAutoFitMinFontSize As Integer
        Public Property TitleFont As Font
        Public Property TitleForeColor As Color
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property Font As Font
        Public Property IsTextAutoFit As Boolean
        Public ReadOnly Property Position As New ElementPosition
    End Class

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property Height As Single
        Public Property Width As Single
        Public Property Y As Single
    End Class

End Namespace
