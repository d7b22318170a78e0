Imports System.IO

Public Class StartTests

    <Fact>
    Public Sub ReadsTheSavedLogIntoTheYearlyTableAndTheAllTimeRow()
        Using form As Form1 = Start(DataFile("two-years.adi"))
            ' The title carries the record count, 10 here, and the file title that Start stored in
            ' the settings.
            Assert.Equal("SummaryQSObyMode ver1.06    10 QSOs in two-years.adi", form.Text)
            ' Year, CW, FT4, FT8, PSK, RTTY, SSB, Others, Total; newest first.
            Assert.Equal({"2021", "0", "1", "1", "1", "0", "2", "1", "6"}, RowOf(form.DataGridView1, 0))
            Assert.Equal({"2020", "2", "0", "1", "0", "1", "0", "0", "4"}, RowOf(form.DataGridView1, 1))
            ' Two years plus the grid's empty new-entry row make three rows.
            Assert.Equal(3, form.DataGridView1.Rows.Count)
            ' The all-time row sums the two years column by column, for example CW 0 + 2 = 2 and
            ' Total 6 + 4 = 10.
            Assert.Equal({"All time", "2", "1", "2", "1", "1", "2", "1", "10"}, RowOf(form.DataGridView2, 0))
        End Using
    End Sub

    <Fact>
    Public Sub GoneLogAndCancelledDialogEndInTheMessageAndEmptyTables()
        Using modal As New Modal(cancel:=True)
            Using form As Form1 = Start(Path.Combine(Path.GetTempPath(), "gone.adi"))
                ' The open dialog comes first and is cancelled, and only then does the not-found
                ' message show, so the order of Answered matters.
                Assert.Equal({"Open", "Logbook ADIF Not found. Open correct Logbook ADIF."}, modal.Answered)
                ' Only the new-entry row remains, and the all-time row holds no counts.
                Assert.Equal(1, form.DataGridView1.Rows.Count)
                Assert.Null(form.DataGridView2.Rows(0).Cells(1).Value)
                Assert.False(form.ShowErrorRecordsToolStripMenuItem.Enabled)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub OpenFileStoresTheChosenLogAndClosesSoTheNextStartReadsIt()
        Dim chosen As String = WriteLog("<CALL:5>K1ABC <QSO_DATE:8:D>20220101 <MODE:2>CW")
        Using modal As New Modal()
            Using form As Form1 = Start(DataFile("two-years.adi"))
                form.OpenFileDialog1.FileName = chosen
                ' The dialog opens with FileName already set, so Modal's Open accepts the chosen
                ' log; Form1 then asks for a restart and is closed.
                form.OpenFileToolStripMenuItem.PerformClick()
                Assert.Equal({"Open", "Re-open SummaryQSObyMode"}, modal.Answered)
                Assert.True(form.IsDisposed)
            End Using
            Assert.Equal(chosen, Global.SummaryQSObyMode.My.MySettings.Default.Filename)
            Assert.Equal(Path.GetFileName(chosen), Global.SummaryQSObyMode.My.MySettings.Default.Filetitle)

            modal.Answered.Clear()
            ' A plain New Form1 with no Start reads the stored Filename and Filetitle, so no
            ' dialog opens and the 2022 record is counted.
            Using form As New Form1()
                form.Show()
                Assert.Empty(modal.Answered)
                Assert.Equal("SummaryQSObyMode ver1.06    1 QSOs in " & Path.GetFileName(chosen), form.Text)
                Assert.Equal({"2022", "1", "0", "0", "0", "0", "0", "0", "1"}, RowOf(form.DataGridView1, 0))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowClosesTheChartAndErrorWindows()
        Using modal As New Modal()
            ' The second record lacks a date, which both raises a message box for Modal to answer
            ' and gives the error window a record to show.
            Using form As Form1 = Start(WriteLog("<CALL:5>K1ABC <QSO_DATE:8:D>20220101 <MODE:2>CW", "<CALL:5>K1ABD <MODE:2>CW"))
                form.ShowChartToolStripMenuItem.PerformClick()
                form.ShowErrorRecordsToolStripMenuItem.PerformClick()
                Dim chart As Form2 = Global.SummaryQSObyMode.My.MyProject.Forms.Form2
                Dim errors As Form3 = Global.SummaryQSObyMode.My.MyProject.Forms.Form3
                Assert.True(chart.Visible And errors.Visible)
                form.Close()
                Assert.True(chart.IsDisposed And errors.IsDisposed)
            End Using
        End Using
    End Sub

End Class
