Imports System.Drawing

''' <summary>
''' Each test reads the award grids DataGridView3 to DataGridView7 after Form1 has loaded a log: row
''' 0 is the header, and the mode rows follow in FT4, FT8, PSK31 order.
''' </summary>
Public Class AwardTests

    ''' <summary>
    ''' The grid's four rows, cells joined by "|", one line per row.
    ''' </summary>
    Private Shared Function Table(grid As DataGridView) As String
        ' Exactly rows 0 to 3 are read, the header plus three mode rows; a grid with fewer rows
        ' makes Rows(index) throw, and any further row is ignored.
        Return String.Join(vbLf, Enumerable.Range(0, 4).Select(Function(r) String.Join("|", RowOf(grid, r))))
    End Function

    <Fact>
    Public Sub GridsCountDistinctEntitiesWorkedAndConfirmedPerMode()
        ' The MFSK record with submode FT4 lands in the FT4 row and the PSK one in PSK31; the
        ' other seven are FT8, each with its own DXCC, zone, square and continent.
        Dim log As String = WriteLog(
            "<CALL:5>G4ABC <QSO_DATE:8:D>20200101 <MODE:4>MFSK <SUBMODE:3>FT4 <DXCC:3>223 <CQZ:2>14 <GRIDSQUARE:4>IO91 <CONT:2>EU <QSL_RCVD:1>Y",
            "<CALL:5>F5ABC <QSO_DATE:8:D>20200102 <MODE:3>PSK <SUBMODE:5>PSK31 <DXCC:3>227 <CQZ:2>14 <GRIDSQUARE:4>JN18 <CONT:2>EU <QSL_RCVD:1>Y <eQSL_QSL_RCVD:1>Y",
            "<CALL:5>LU1AB <QSO_DATE:8:D>20200103 <MODE:3>FT8 <DXCC:3>100 <CQZ:2>13 <GRIDSQUARE:4>GF05 <CONT:2>SA <LOTW_QSL_RCVD:1>Y",
            "<CALL:5>DL1AB <QSO_DATE:8:D>20200104 <MODE:3>FT8 <DXCC:3>230 <CQZ:2>14 <GRIDSQUARE:4>JO62 <CONT:2>EU",
            "<CALL:5>ZS1AB <QSO_DATE:8:D>20200105 <MODE:3>FT8 <DXCC:3>462 <CQZ:2>38 <GRIDSQUARE:4>JF96 <CONT:2>AF",
            "<CALL:5>JA1AB <QSO_DATE:8:D>20200106 <MODE:3>FT8 <DXCC:3>339 <CQZ:2>25 <GRIDSQUARE:4>PM95 <CONT:2>AS",
            "<CALL:5>VK2AB <QSO_DATE:8:D>20200107 <MODE:3>FT8 <DXCC:3>150 <CQZ:2>30 <GRIDSQUARE:4>QF56 <CONT:2>OC",
            "<CALL:5>KC4AB <QSO_DATE:8:D>20200108 <MODE:3>FT8 <DXCC:2>13 <CQZ:2>39 <GRIDSQUARE:4>RB32 <CONT:2>AN",
            "<CALL:5>K1ABC <QSO_DATE:8:D>20200109 <MODE:3>FT8 <DXCC:3>291 <CQZ:1>5 <STATE:2>MA <GRIDSQUARE:4>FN42 <CONT:2>NA <LOTW_QSL_RCVD:1>Y <eQSL_QSL_RCVD:1>Y")

        Using form As Form1 = Start(log)
            ' FT8 shows LoTW 2 (LU1AB and K1ABC) and QSL & LoTW 2 with QSL 0, so that column
            ' counts entities confirmed either way; its eQSL 1 is K1ABC.
            Dim counts As String = "FT4|1|1|0|1|0" & vbLf & "FT8|7|0|2|2|1" & vbLf & "PSK31|1|1|0|1|1"
            Assert.Equal("DXCC|Worked|QSL|LoTW|QSL & LoTW|eQSL" & vbLf & counts, Table(form.DataGridView3))
            Assert.Equal("WAC|Worked|QSL|LoTW|QSL & LoTW|eQSL" & vbLf & counts, Table(form.DataGridView7))
            Assert.Equal("WAZ|Worked|QSL|LoTW|QSL & LoTW|eQSL" & vbLf & counts, Table(form.DataGridView4))
            Assert.Equal("GRID|Worked|QSL|LoTW|QSL & LoTW|eQSL" & vbLf & counts, Table(form.DataGridView6))
            ' Only K1ABC has a state, so WAS has one FT8 entity and zeros in every other mode.
            Assert.Equal("WAS|Worked|QSL|LoTW|QSL & LoTW|eQSL" & vbLf & "FT4|0|0|0|0|0" & vbLf & "FT8|1|0|1|1|1" & vbLf & "PSK31|0|0|0|0|0",
                         Table(form.DataGridView5))

            ' Seven continents worked on FT8 meet WAC; six on no other count do.
            Assert.Equal(Color.LightGreen, form.DataGridView7.Rows(2).Cells(1).Style.BackColor)
            Assert.NotEqual(Color.LightGreen, form.DataGridView3.Rows(2).Cells(1).Style.BackColor)
            Assert.NotEqual(Color.LightGreen, form.DataGridView7.Rows(2).Cells(3).Style.BackColor)
        End Using
    End Sub

End Class
