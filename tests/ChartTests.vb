Imports System.Windows.Forms.DataVisualization.Charting

Public Class ChartTests

    ''' <summary>
    ''' Each series as "name: label=y label=y", one line per series.
    ''' </summary>
    Private Shared Function Points(chart As Chart) As String
        ' A whole Double joined with & prints with no decimals, so a count of 2 reads "=2".
        Return String.Join(vbLf, chart.Series.Select(Function(s) s.Name & ":" &
            String.Concat(s.Points.Select(Function(p) " " & p.AxisLabel & "=" & p.YValues(0)))))
    End Function

    <Fact>
    Public Sub SmallChartShowsAllTimeThenTheYearOfTheClickedRow()
        Using form As Form1 = Start(DataFile("two-years.adi"))
            ' Start ticks AllTime, so the small chart first holds one "All time" point per mode,
            ' matching DataGridView2's row: CW 2, FT4 1 and so on up to Others 1, ten in all.
            Assert.Equal("CW: All time=2" & vbLf & "FT4: All time=1" & vbLf & "FT8: All time=2" & vbLf & "PSK: All time=1" & vbLf &
                         "RTTY: All time=1" & vbLf & "SSB: All time=2" & vbLf & "Others: All time=1", Points(form.Chart1))
            Assert.All(form.Chart1.Series, Sub(s) Assert.Equal(SeriesChartType.StackedBar, s.ChartType))

            ' Unticking the box switches the chart to the grid's current row, row 0, which is 2021
            ' because the yearly grid lists the newest year first.
            ClickOn(form.CheckBox1)
            Assert.False(form.CheckBox1.Checked)
            Assert.Equal("CW: 2021=0" & vbLf & "FT4: 2021=1" & vbLf & "FT8: 2021=1" & vbLf & "PSK: 2021=1" & vbLf &
                         "RTTY: 2021=0" & vbLf & "SSB: 2021=2" & vbLf & "Others: 2021=1", Points(form.Chart1))

            ' Row 1 is 2020, whose CW 2, FT8 1 and RTTY 1 make up its four QSOs.
            form.DataGridView1.CurrentCell = form.DataGridView1.Rows(1).Cells(0)
            ClickOn(form.DataGridView1)
            Assert.Equal("CW: 2020=2" & vbLf & "FT4: 2020=0" & vbLf & "FT8: 2020=1" & vbLf & "PSK: 2020=0" & vbLf &
                         "RTTY: 2020=1" & vbLf & "SSB: 2020=0" & vbLf & "Others: 2020=0", Points(form.Chart1))

            ' The empty new-entry row has no year to show, so the chart stays as it was.
            Dim shown As String = Points(form.Chart1)
            form.DataGridView1.CurrentCell = form.DataGridView1.Rows(form.DataGridView1.NewRowIndex).Cells(0)
            ClickOn(form.DataGridView1)
            Assert.Equal(shown, Points(form.Chart1))
        End Using
    End Sub

    <Fact>
    Public Sub YearlyChartHasOneStackedColumnPerYearOldestFirst()
        Using form As Form1 = Start(DataFile("two-years.adi"))
            form.ShowChartToolStripMenuItem.PerformClick()
            Dim yearly As Form2 = Global.SummaryQSObyMode.My.MyProject.Forms.Form2
            Assert.True(yearly.Visible)
            Assert.Equal("QSOs by Mode/Year", yearly.Chart1.Titles(0).Text)
            ' Unlike the grid, the yearly chart orders its points oldest first, 2020 then 2021,
            ' with one point per year in every series.
            Assert.Equal("CW: 2020=2 2021=0" & vbLf & "FT4: 2020=0 2021=1" & vbLf & "FT8: 2020=1 2021=1" & vbLf & "PSK: 2020=0 2021=1" & vbLf &
                         "RTTY: 2020=1 2021=0" & vbLf & "SSB: 2020=0 2021=2" & vbLf & "Others: 2020=0 2021=1", Points(yearly.Chart1))
            ' StackedColumn selects the stub chart's vertical drawing, while the StackedBar of the
            ' small chart selects its horizontal one.
            Assert.All(yearly.Chart1.Series, Sub(s) Assert.Equal(SeriesChartType.StackedColumn, s.ChartType))
            yearly.Close()
        End Using
    End Sub

End Class
