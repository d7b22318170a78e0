' Stand-in for the .NET Framework chart control (System.Windows.Forms.DataVisualization), which
' Mono lacks. It binds a DataSet the way SummaryQSObyMode asks; it draws nothing yet.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection
        Public ReadOnly Property Titles As New TitleCollection
        Public Property DataSource As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Gives every series one point per row of the DataSource's first table: its label from
        ''' XValueMember, its Y from YValueMembers.
        ''' </summary>
        Public Sub DataBind()
            Dim table As DataTable = CType(DataSource, DataSet).Tables(0)
            For Each s As Series In Series
                s.Points.Clear()
                For Each row As DataRow In table.Rows
                    s.Points.Add(New DataPoint With {.AxisLabel = row(s.XValueMember).ToString(), .YValues = {CDbl(row(s.YValueMembers))}})
                Next
            Next
        End Sub

    End Class

End Namespace
