''' <summary>
''' Writes small ADIF logs with WriteLog, starts Form1 on each through Start, and checks what the
''' parse leaves in the yearly, all-time and award grids, in Label1 and in the error window. Each
''' test builds its own temporary file, so no test depends on another's log. Where a record lacks a
''' call or date, a Modal is created before Start, so the warning box raised while the log loads is
''' answered and its text kept for the assertion. Rows are read through RowOf as trimmed text, with
''' column 0 holding the year or "All time".
''' </summary>
Public Class RecordTests

    <Fact>
    Public Sub LabelListsEachPskSubmodeAndEachOtherModeOnce()
        Dim log As String = WriteLog(
            "<CALL:5>G4ABC <QSO_DATE:8:D>20200101 <MODE:3>PSK <SUBMODE:5>PSK31",
            "<CALL:5>G4ABD <QSO_DATE:8:D>20200102 <MODE:3>PSK <SUBMODE:5>PSK63",
            "<CALL:5>G4ABE <QSO_DATE:8:D>20200103 <MODE:3>PSK <SUBMODE:5>PSK31",
            "<CALL:5>G4ABF <QSO_DATE:8:D>20200104 <MODE:4>JT65",
            "<CALL:5>G4ABG <QSO_DATE:8:D>20200105 <MODE:4>HELL",
            "<CALL:5>G4ABH <QSO_DATE:8:D>20200106 <MODE:4>JT65")
        Using form As Form1 = Start(log)
            ' Each PSK submode is written after two spaces and each other mode before two, once
            ' each in the order first met, so the repeated PSK31 and JT65 add nothing.
            Assert.Equal("PSK:  PSK31  PSK63     Others: JT65  HELL  ", form.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RecordsLackingCallOrDateAreSkippedAndListed()
        Dim log As String = WriteLog(
            "<CALL:5>K1ABC <QSO_DATE:8:D>20200101 <MODE:2>CW",
            "<CALL:5>K1ABD <MODE:2>CW",
            "<QSO_DATE:8:D>20200102 <MODE:2>CW")
        Using modal As New Modal()
            Using form As Form1 = Start(log)
                ' One message box is shown for both faulty records together.
                Assert.Equal({"There are something wrong in the records, unexpected CR/LF, CR etc" & vbCrLf &
                              "These records are not counted. Click Show error records to see details"}, modal.Answered)
                ' Only the complete K1ABC record counts, giving CW 1 and Total 1.
                Assert.Equal({"All time", "1", "0", "0", "0", "0", "0", "0", "1"}, RowOf(form.DataGridView2, 0))
                Assert.True(form.ShowErrorRecordsToolStripMenuItem.Enabled)

                form.ShowErrorRecordsToolStripMenuItem.PerformClick()
                Dim errors As Form3 = Global.SummaryQSObyMode.My.MyProject.Forms.Form3
                Assert.True(errors.Visible)
                ' Each skipped record appears as it stood in the file, closed by <EOR> and CR LF
                ' as WriteLog wrote it.
                Assert.Equal("<CALL:5>K1ABD <MODE:2>CW <EOR>" & vbCrLf & "<QSO_DATE:8:D>20200102 <MODE:2>CW <EOR>" & vbCrLf, errors.TextBox1.Text)
                errors.Close()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub RecordsOverSeveralLinesCountAndMfskCountsOnlyAsFt4()
        Dim log As String = WriteLog(
            "<CALL:5>K1ABC" & vbCrLf & vbCrLf & "<QSO_DATE:8:D>20200101" & vbCrLf & "<MODE:3>SSB",
            "<CALL:5>K1ABD <QSO_DATE:8:D>20200102 <MODE:4>MFSK <SUBMODE:3>JS8",
            "<CALL:5>K1ABE <QSO_DATE:8:D>20200103 <MODE:4>MFSK <SUBMODE:3>FT4")
        Using form As Form1 = Start(log)
            ' The total counts all three records, yet the mode columns sum to two: MFSK with JS8
            ' goes to no column, not even Others, and Label1 names it nowhere.
            Assert.Equal({"2020", "0", "1", "0", "0", "0", "1", "0", "3"}, RowOf(form.DataGridView1, 0))
            Assert.Equal("PSK:     Others: ", form.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AwardValuesArePaddedCutAndUpperCasedAndStatesComeOnlyFromTheirCountries()
        Dim log As String = WriteLog(
            "<CALL:5>K1ABC <QSO_DATE:8:D>20200101 <MODE:3>FT8 <DXCC:3>291 <CQZ:2>15 <STATE:2>MA <GRIDSQUARE:6>FN42ab <CONT:2>NA",
            "<CALL:5>K1ABD <QSO_DATE:8:D>20200102 <MODE:3>FT8 <DXCC:3>291 <CQZ:1>5 <STATE:2>ma <GRIDSQUARE:6>FN42cd <CONT:2>??",
            "<CALL:5>K1ABE <QSO_DATE:8:D>20200103 <MODE:3>FT8 <DXCC:1>1 <CQZ:1>5 <GRIDSQUARE:4>FN42 <CONT:2>NA",
            "<CALL:5>K1ABF <QSO_DATE:8:D>20200104 <MODE:4>MFSK <SUBMODE:3>FT4 <DXCC:3>230 <CQZ:2>14 <CONT:2>EU",
            "<CALL:5>K1ABG <QSO_DATE:8:D>20200105 <MODE:3>FT8 <QSL_RCVD:1>Y")
        Using form As Form1 = Start(log)
            Dim grids As DataGridView() = {form.DataGridView3, form.DataGridView4, form.DataGridView5, form.DataGridView6, form.DataGridView7}
            ' FT8 worked: DXCC 291 and 001; zones 15 and 05; one state; one grid square; one continent.
            Assert.Equal("2 2 1 1 1", String.Join(" ", grids.Select(Function(g) RowOf(g, 2)(1))))
            ' The confirmed FT8 record has no DXCC, zone, state, square or continent of its own.
            Assert.Equal("0 0 0 0 0", String.Join(" ", grids.Select(Function(g) RowOf(g, 2)(2))))
            ' The FT4 record is German: no state, though the record before it had one.
            Assert.Equal("0", RowOf(form.DataGridView5, 1)(1))
        End Using
    End Sub

End Class
