Public Class StartTests

    <Fact>
    Public Sub ReadsTheSavedLogIntoTheYearlyTableAndTheAllTimeRow()
        Using form As Form1 = Start(DataFile("two-years.adi"))
            Assert.Equal("SummaryQSObyMode ver1.06    10 QSOs in two-years.adi", form.Text)
            ' Year, CW, FT4, FT8, PSK, RTTY, SSB, Others, Total; newest first.
            Assert.Equal({"2021", "0", "1", "1", "1", "0", "2", "1", "6"}, RowOf(form.DataGridView1, 0))
            Assert.Equal({"2020", "2", "0", "1", "0", "1", "0", "0", "4"}, RowOf(form.DataGridView1, 1))
            Assert.Equal(3, form.DataGridView1.Rows.Count)
            Assert.Equal({"All time", "2", "1", "2", "1", "1", "2", "1", "10"}, RowOf(form.DataGridView2, 0))
        End Using
    End Sub

End Class
