' Stand-in for the .NET Framework chart control (System.Windows.Forms.DataVisualization), whose
' Mono build throws NotImplementedException from DataBind. It binds a DataSet the way
' SummaryQSObyMode asks and draws a plain stacked bar chart.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' One colour per series, in series order.
        ''' </summary>
        Private Shared ReadOnly Palette As Brush() = {Brushes.SteelBlue, Brushes.Orange, Brushes.ForestGreen, Brushes.Crimson,
            Brushes.MediumPurple, Brushes.Sienna, Brushes.Gray, Brushes.Gold}

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection
        Public ReadOnly Property Titles As New TitleCollection
        Public Property DataSource As Object

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Gives every series one point per row of the DataSource's first table: its label from
        ''' XValueMember, its Y from YValueMembers.
        ''' </summary>
        Public Sub DataBind()
            ' Only a DataSet is accepted here, and only its first table; the library's Chart also
            ' binds a DataTable, DataView or other enumerable source, which would throw
            ' InvalidCastException in this stub.
            Dim table As DataTable = CType(DataSource, DataSet).Tables(0)
            For Each s As Series In Series
                s.Points.Clear()
                For Each row As DataRow In table.Rows
                    ' YValueMembers is taken as one column name here, whereas the library accepts
                    ' a comma-separated list of members.
                    s.Points.Add(New DataPoint With {.AxisLabel = row(s.XValueMember).ToString(), .YValues = {CDbl(row(s.YValueMembers))}})
                Next
            Next
            Invalidate()
        End Sub

        ''' <summary>
        ''' Draws the titles, a legend row, then one stacked bar per X value, scaled to the
        ''' largest stack: horizontal for Bar and StackedBar, vertical for StackedColumn.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.Clear(Color.White)
            Dim lineHeight As Single = Font.GetHeight(g)
            Dim top As Single = 2
            For Each t As Title In Titles
                Dim titleFont As Font = If(t.Font, Font)
                Using brush As New SolidBrush(t.ForeColor)
                    g.DrawString(t.Text, titleFont, brush, (Width - g.MeasureString(t.Text, titleFont).Width) / 2, top)
                End Using
                top += titleFont.GetHeight(g) + 2
            Next

            Dim left As Single = 4
            For i = 0 To Series.Count - 1
                g.FillRectangle(Palette(i Mod Palette.Length), left, top + (lineHeight - 10) / 2, 10, 10)
                g.DrawString(Series(i).Name, Font, Brushes.Black, left + 12, top)
                left += 20 + g.MeasureString(Series(i).Name, Font).Width
            Next
            top += lineHeight + 4
            If Series.Count = 0 OrElse Series(0).Points.Count = 0 Then Return

            Dim count As Integer = Series(0).Points.Count
            Dim largest As Double = 0
            Dim labelWidth As Single = 0
            For j = 0 To count - 1
                Dim stack As Double = 0
                For Each s As Series In Series
                    stack += s.Points(j).YValues(0)
                Next
                largest = Math.Max(largest, stack)
                labelWidth = Math.Max(labelWidth, g.MeasureString(Series(0).Points(j).AxisLabel, Font).Width)
            Next
            If largest <= 0 Then largest = 1

            ' Bar is drawn stacked exactly like StackedBar here, while the library draws Bar
            ' series side by side.
            Dim horizontal As Boolean = Series(0).ChartType <> SeriesChartType.StackedColumn
            Dim bottom As Single = Height - If(horizontal, 2, lineHeight + 4)
            Dim slot As Single = If(horizontal, (bottom - top) / count, (Width - 8) / count)
            Dim span As Single = If(horizontal, Width - labelWidth - 12, bottom - top)
            For j = 0 To count - 1
                Dim label As String = Series(0).Points(j).AxisLabel
                Dim start As Single = If(horizontal, top + j * slot, 4 + j * slot)
                Dim position As Single = If(horizontal, labelWidth + 8, bottom)
                If horizontal Then
                    g.DrawString(label, Font, Brushes.Black, 2, start + (slot - lineHeight) / 2)
                Else
                    g.DrawString(label, Font, Brushes.Black, start + (slot - g.MeasureString(label, Font).Width) / 2, bottom + 2)
                End If
                For i = 0 To Series.Count - 1
                    Dim length As Single = CSng(span * Series(i).Points(j).YValues(0) / largest)
                    If horizontal Then
                        g.FillRectangle(Palette(i Mod Palette.Length), position, start + slot * 0.15F, length, slot * 0.7F)
                        position += length
                    Else
                        position -= length
                        g.FillRectangle(Palette(i Mod Palette.Length), start + slot * 0.15F, position, slot * 0.7F, length)
                    End If
                Next
            Next
        End Sub
    End Class

End Namespace
