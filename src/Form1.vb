' Reads an ADIF log once, joins lines into records at each <EOR>, and counts QSOs per year and
' mode. For FT8, FT4 and PSK31 it also counts distinct DXCC entities, CQ zones, states, grid
' squares and continents, both worked and confirmed. Form1_Load lays out the grids and calls
' ReadADIF. For each FT8, FT4 or PSK31 record, ReadADIF runs ADIF_Check to load the record's
' fields into form-level variables, then the matching Check routine to update seen-lists and
' totals. ShowTable fills the grids and calls Chart for one year or all time, Form2 shows the
' yearly chart and Form3 the uncounted records. Nothing resets the counters.
Imports System.IO

Public Class Form1

    ''' <summary>
    ''' Holds one row per run of same-year records, in the order the runs appear in the log.
    ''' Form1_Load adds its columns without a type, so each value is stored as a string. ShowTable
    ''' copies the rows into DataGridView1 and sums them.
    ''' </summary>
    Dim DT1 As New DataTable

    Dim FileADIF, FileName, FileTitle As String
    ''' <summary>
    ''' Counts records that have both a CALL and a QSO_DATE tag. It drives the progress shown in the
    ''' title every 50 QSOs and the final title, and is never reset.
    ''' </summary>
    Dim numAll As Long

    ''' <summary>
    ''' Counters for the year run being read. ReadADIF writes them into a DT1 row and zeroes them
    ''' when the year changes. numYear counts every accepted record of the run, including MFSK
    ''' records that are not FT4, so it can be larger than the sum of the mode columns.
    ''' </summary>
    Dim numYearCW, numYearFT4, numYearFT8, numYearPSK, numYearRTTY, numYearSSB, numYearOthers, numYear As Long
    ''' <summary>
    ''' strTemp2 gathers the lines of a record until a line holding &lt;EOR&gt; arrives. tempYear
    ''' holds the year of the current run; it starts as Nothing, which VB compares equal to "", and
    ''' that is how ReadADIF spots the first record.
    ''' </summary>
    Dim strTemp, strTemp2, strLine, tempYear As String
    Dim posCall, lenCall As Integer
    Dim strCall As String
    Dim posDate As Integer
    Dim strDate, strYear As String

    Dim posMode, lenMode As Integer
    Dim strMode As String

    Dim posSubMode, lenSubMode As Integer
    Dim strSubMode As String

    ''' <summary>
    ''' Loop counter shared by ShowTable and GetDataYearly. Chart and ChartYearly declare a local i
    ''' of their own instead.
    ''' </summary>
    Dim i As Long
    ''' <summary>
    ''' Number of year rows in DataGridView1, set by the Show chart menu just before GetDataYearly
    ''' reads rows 0 to spanYear - 1.
    ''' </summary>
    Dim spanYear As Integer

    ''' <summary>
    ''' All-time sums built in ShowTable from the year rows. They are shown in DataGridView2 and
    ''' reused by GetData for the all-time chart.
    ''' </summary>
    Dim totalCW, totalFT4, totalFT8, totalPSK, totalRTTY, totalSSB, totalOthers, totalTotal As Long
    ''' <summary>
    ''' Distinct PSK submode names and other mode names, each followed by two spaces. ShowTable
    ''' shows them in Label1.
    ''' </summary>
    Dim tempPSK, tempOthers As String

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Load runs before the form first appears. Showing it here makes the window visible while
        ' ReadADIF works, so the progress written to the title can be seen.
        Show()
        ' Row 0 is the all-time row that ShowTable fills.
        DataGridView2.Rows.Add()
        ' Each award grid gets four rows. Row 0 holds the header labels, and rows 1 to 3 are FT4,
        ' FT8 and PSK31, which ShowTable fills by these fixed indexes, so the row order here must
        ' match ShowTable.
        With DataGridView3
            .Rows.Add()
            .Rows.Add()
            .Rows.Add()
            .Rows.Add()

            .Rows(0).Cells(0).Value = "DXCC"
            .Rows(0).Cells(1).Value = "Worked"
            .Rows(0).Cells(2).Value = "QSL"
            .Rows(0).Cells(3).Value = "LoTW"
            .Rows(0).Cells(4).Value = "QSL & LoTW"
            .Rows(0).Cells(5).Value = "eQSL"

            .Rows(1).Cells(0).Value = "FT4"
            .Rows(2).Cells(0).Value = "FT8"

            .Rows(3).Cells(0).Value = "PSK31"

            .Rows(0).DefaultCellStyle.BackColor = Color.FromArgb(192, 192, 255)

            .Rows(0).Cells(0).Style.BackColor = Color.SlateBlue
            .Rows(0).Cells(0).Style.ForeColor = Color.White

            For posColumn = 1 To 5
                .Rows(0).Cells(posColumn).Style.BackColor = Color.FromArgb(192, 192, 255)
            Next
            ' Removes the default current-cell highlight so no cell looks selected at start. The
            ' MouseUp handlers keep it cleared after clicks.
            .ClearSelection()
        End With

        ' Same four-row layout as DataGridView3, for the zone totals.
        With DataGridView4
            .Rows.Add()
            .Rows.Add()
            .Rows.Add()
            .Rows.Add()

            .Rows(0).Cells(0).Value = "WAZ"
            .Rows(0).Cells(1).Value = "Worked"
            .Rows(0).Cells(2).Value = "QSL"
            .Rows(0).Cells(3).Value = "LoTW"
            .Rows(0).Cells(4).Value = "QSL & LoTW"
            .Rows(0).Cells(5).Value = "eQSL"

            .Rows(1).Cells(0).Value = "FT4"
            .Rows(2).Cells(0).Value = "FT8"
            .Rows(3).Cells(0).Value = "PSK31"

            .Rows(0).Cells(0).Style.BackColor = Color.SlateBlue
            .Rows(0).Cells(0).Style.ForeColor = Color.White

            For posColumn = 1 To 5
                .Rows(0).Cells(posColumn).Style.BackColor = Color.FromArgb(192, 192, 255)
            Next
            .ClearSelection()
        End With

        ' Same layout, for the state totals.
        With DataGridView5
            .Rows.Add()
            .Rows.Add()
            .Rows.Add()
            .Rows.Add()

            .Rows(0).Cells(0).Value = "WAS"
            .Rows(0).Cells(1).Value = "Worked"
            .Rows(0).Cells(2).Value = "QSL"
            .Rows(0).Cells(3).Value = "LoTW"
            .Rows(0).Cells(4).Value = "QSL & LoTW"
            .Rows(0).Cells(5).Value = "eQSL"

            .Rows(1).Cells(0).Value = "FT4"
            .Rows(2).Cells(0).Value = "FT8"
            .Rows(3).Cells(0).Value = "PSK31"

            .Rows(0).Cells(0).Style.BackColor = Color.SlateBlue
            .Rows(0).Cells(0).Style.ForeColor = Color.White

            For posColumn = 1 To 5
                .Rows(0).Cells(posColumn).Style.BackColor = Color.FromArgb(192, 192, 255)
            Next
            .ClearSelection()

        End With

        ' Same layout, for the grid square totals, which ShowTable never shades.
        With DataGridView6
            .Rows.Add()
            .Rows.Add()
            .Rows.Add()
            .Rows.Add()

            .Rows(0).Cells(0).Value = "GRID"
            .Rows(0).Cells(1).Value = "Worked"
            .Rows(0).Cells(2).Value = "QSL"
            .Rows(0).Cells(3).Value = "LoTW"
            .Rows(0).Cells(4).Value = "QSL & LoTW"
            .Rows(0).Cells(5).Value = "eQSL"

            .Rows(1).Cells(0).Value = "FT4"
            .Rows(2).Cells(0).Value = "FT8"
            .Rows(3).Cells(0).Value = "PSK31"

            .Rows(0).Cells(0).Style.BackColor = Color.SlateBlue
            .Rows(0).Cells(0).Style.ForeColor = Color.White

            For posColumn = 1 To 5
                .Rows(0).Cells(posColumn).Style.BackColor = Color.FromArgb(192, 192, 255)
            Next
            .ClearSelection()
        End With

        ' Same layout, for the continent totals.
        With DataGridView7
            .Rows.Add()
            .Rows.Add()
            .Rows.Add()
            .Rows.Add()

            .Rows(0).Cells(0).Value = "WAC"
            .Rows(0).Cells(1).Value = "Worked"
            .Rows(0).Cells(2).Value = "QSL"
            .Rows(0).Cells(3).Value = "LoTW"
            .Rows(0).Cells(4).Value = "QSL & LoTW"
            .Rows(0).Cells(5).Value = "eQSL"

            .Rows(1).Cells(0).Value = "FT4"
            .Rows(2).Cells(0).Value = "FT8"
            .Rows(3).Cells(0).Value = "PSK31"

            .Rows(0).Cells(0).Style.BackColor = Color.SlateBlue
            .Rows(0).Cells(0).Style.ForeColor = Color.White

            For posColumn = 1 To 5
                .Rows(0).Cells(posColumn).Style.BackColor = Color.FromArgb(192, 192, 255)
            Next
            .ClearSelection()
        End With

        ' ShowTable reads these columns back by name, and ReadADIF's Rows.Add calls pass values in
        ' this column order, so a new column needs changes in both places.
        DT1.Columns.Add("Year")
        DT1.Columns.Add("CW")
        DT1.Columns.Add("FT4")
        DT1.Columns.Add("FT8")
        DT1.Columns.Add("PSK")
        DT1.Columns.Add("RTTY")
        DT1.Columns.Add("SSB")
        DT1.Columns.Add("Others")
        DT1.Columns.Add("Total")


        FileADIF = TextBox1.Text
        FileTitle = TextBox2.Text
        flagShow = False

        ' After ShowTable's descending sort, row 0 of DataGridView1 is the latest year, so the
        ' first chart shows that year.
        posYear = 0
        ' If the path in TextBox1 does not exist, OpenADIF asks for one. ReadADIF runs either way
        ' and shows a message if the file cannot be opened.
        If Not File.Exists(FileADIF) Then
            OpenADIF()
        End If

        ReadADIF()

    End Sub

    Private Sub OpenADIF()

        Try

            ' Whatever file name the dialog holds afterwards becomes FileADIF. It is also written
            ' to TextBox1 and TextBox2, the boxes Load reads the path and title from.
            OpenFileDialog1.ShowDialog()
            FileADIF = OpenFileDialog1.FileName
            FileTitle = Path.GetFileName(FileADIF)
            TextBox1.Text = FileADIF
            TextBox2.Text = FileTitle
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' QSO counts per mode and confirmation kind. Unlike the award totals below, they count every
    ''' matching record, not distinct values.
    ''' </summary>
    Dim totalQSOFT8, totalQSOFT4, totalQSOPSK31 As Integer

    Dim totalQSOFT8QSL, totalQSOFT4QSL, totalQSOPSK31QSL As Integer
    Dim totalQSOFT8LOTW, totalQSOFT4LOTW, totalQSOPSK31LOTW As Integer
    Dim totalQSOFT8EQSL, totalQSOFT4EQSL, totalQSOPSK31EQSL As Integer
    Dim totalQSOFT8QSL_LOTW, totalQSOFT4QSL_LOTW, totalQSOPSK31QSL_LOTW As Integer

    ''' <summary>
    ''' posDXCC, posQSL, posLoTW and posEQSL are set for each record by ADIF_Check and read by the
    ''' Check routines. A value of 0 means the tag or flag is absent.
    ''' </summary>
    Dim posDXCC, lenDXCC As Integer
    Dim strDXCC As String
    Dim posQSL, posLoTW, posEQSL As Integer
    ''' <summary>
    ''' Numbers of distinct DXCC codes per mode and confirmation kind, shown in DataGridView3.
    ''' </summary>
    Dim totalDXCCFT8, totalDXCCFT4, totalDXCCPSK31 As Integer

    Dim totalDXCCFT8QSL, totalDXCCFT4QSL, totalDXCCPSK31QSL As Integer
    Dim totalDXCCFT8LOTW, totalDXCCFT4LOTW, totalDXCCPSK31LOTW As Integer
    Dim totalDXCCFT8QSL_LOTW, totalDXCCFT4QSL_LOTW, totalDXCCPSK31QSL_LOTW As Integer
    Dim totalDXCCFT8EQSL, totalDXCCFT4EQSL, totalDXCCPSK31EQSL As Integer

    ''' <summary>
    ''' Seen-lists of DXCC codes, one per total above, with each code followed by CR/LF.
    ''' </summary>
    Dim tempDXCCFT8, tempDXCCFT4, tempDXCCPSK31 As String

    Dim tempDXCCFT8QSL, tempDXCCFT4QSL, tempDXCCPSK31QSL As String
    Dim tempDXCCFT8LOTW, tempDXCCFT4LOTW, tempDXCCPSK31LOTW As String
    Dim tempDXCCFT8QSL_LOTW, tempDXCCFT4QSL_LOTW, tempDXCCPSK31QSL_LOTW As String
    Dim tempDXCCFT8EQSL, tempDXCCFT4EQSL, tempDXCCPSK31EQSL As String

    ''' <summary>
    ''' Next progress step. The title is updated when numAll reaches 50 * n, and then n moves on.
    ''' </summary>
    Dim n As Integer = 1

    ''' <summary>
    ''' Distinct zone counts per mode and confirmation kind, shown in DataGridView4. posWAZ and
    ''' LenWAZ locate and size the CQZ tag.
    ''' </summary>
    Dim totalWAZFT8, totalWAZFT4, totalWAZPSK31 As Integer
    Dim totalWAZFT8QSL, totalWAZFT4QSL, totalWAZPSK31QSL As Integer
    Dim totalWAZFT8LOTW, totalWAZFT4LOTW, totalWAZPSK31LOTW As Integer
    Dim totalWAZFT8QSL_LOTW, totalWAZFT4QSL_LOTW, totalWAZPSK31QSL_LOTW As Integer
    Dim totalWAZFT8EQSL, totalWAZFT4EQSL, totalWAZPSK31EQSL As Integer
    Dim posWAZ, LenWAZ As Integer
    Dim strWAZ As String

    ''' <summary>
    ''' Seen-lists of two-digit zones matching the totals above.
    ''' </summary>
    Dim tempWAZFT8, tempWAZFT4, tempWAZPSK31 As String
    Dim tempWAZFT8QSL, tempWAZFT4QSL, tempWAZPSK31QSL As String
    Dim tempWAZFT8LOTW, tempWAZFT4LOTW, tempWAZPSK31LOTW As String
    Dim tempWAZFT8QSL_LOTW, tempWAZFT4QSL_LOTW, tempWAZPSK31QSL_LOTW As String
    Dim tempWAZFT8EQSL, tempWAZFT4EQSL, tempWAZPSK31EQSL As String

    ''' <summary>
    ''' Distinct continent counts per mode and confirmation kind, shown in DataGridView7.
    ''' </summary>
    Dim totalWACFT8, totalWACFT4, totalWACPSK31 As Integer
    Dim totalWACFT8QSL, totalWACFT4QSL, totalWACPSK31QSL As Integer
    Dim totalWACFT8LOTW, totalWACFT4LOTW, totalWACPSK31LOTW As Integer
    Dim totalWACFT8QSL_LOTW, totalWACFT4QSL_LOTW, totalWACPSK31QSL_LOTW As Integer
    Dim totalWACFT8EQSL, totalWACFT4EQSL, totalWACPSK31EQSL As Integer
    Dim posWAC As Integer
    Dim strWAC As String

    ''' <summary>
    ''' Seen-lists of two-letter continents matching the totals above.
    ''' </summary>
    Dim tempWACFT8, tempWACFT4, tempWACPSK31 As String
    Dim tempWACFT8QSL, tempWACFT4QSL, tempWACPSK31QSL As String
    Dim tempWACFT8LOTW, tempWACFT4LOTW, tempWACPSK31LOTW As String
    Dim tempWACFT8QSL_LOTW, tempWACFT4QSL_LOTW, tempWACPSK31QSL_LOTW As String
    Dim tempWACFT8EQSL, tempWACFT4EQSL, tempWACPSK31EQSL As String

    ''' <summary>
    ''' Distinct state counts per mode and confirmation kind, shown in DataGridView5.
    ''' </summary>
    Dim totalWASFT8, totalWASFT4, totalWASPSK31 As Integer
    Dim totalWASFT8QSL, totalWASFT4QSL, totalWASPSK31QSL As Integer
    Dim totalWASFT8LOTW, totalWASFT4LOTW, totalWASPSK31LOTW As Integer
    Dim totalWASFT8QSL_LOTW, totalWASFT4QSL_LOTW, totalWASPSK31QSL_LOTW As Integer
    Dim totalWASFT8EQSL, totalWASFT4EQSL, totalWASPSK31EQSL As Integer
    Dim posWAS, LenWAS As Integer
    Dim strWAS As String

    ''' <summary>
    ''' Seen-lists of uppercased two-letter states matching the totals above.
    ''' </summary>
    Dim tempWASFT8, tempWASFT4, tempWASPSK31 As String
    Dim tempWASFT8QSL, tempWASFT4QSL, tempWASPSK31QSL As String
    Dim tempWASFT8LOTW, tempWASFT4LOTW, tempWASPSK31LOTW As String
    Dim tempWASFT8QSL_LOTW, tempWASFT4QSL_LOTW, tempWASPSK31QSL_LOTW As String
    Dim tempWASFT8EQSL, tempWASFT4EQSL, tempWASPSK31EQSL As String
    ''' <summary>
    ''' Reads the log from start to end, builds the per-year rows in DT1 and the award totals
    ''' through ADIF_Check and the Check routines, then calls ShowTable. It builds on form fields
    ''' that start empty and are never cleared, so a second call would add onto the first.
    ''' </summary>
    Private Sub ReadADIF()

        Try
            ' File number 1 is used with the VB file functions, and FileClose(1) releases it at
            ' the end. If opening fails, the method returns before any counting, leaving the grids
            ' empty.
            FileOpen(1, FileADIF, OpenMode.Input)

        Catch ex As Exception
            MsgBox("Logbook ADIF Not found. Open correct Logbook ADIF.")
            Return

        End Try

        ' Lines are joined until one contains <EOR>. Any lines before the first <EOR>, such as the
        ' header, become part of the first record's text. Tags are found by searching, so that
        ' extra text is only scanned along with the record.
        While Not EOF(1)
            strTemp = ""
            strTemp = LineInput(1)

            ' Blank lines are skipped and do not end a record.
            If strTemp = "" Then

            ElseIf (InStr(strTemp, "<EOR>") = 0) Then
                ' Lines are joined with no separator, so a tag split across two lines is joined
                ' back together.
                strTemp2 = strTemp2 + strTemp

            Else
                strLine = strTemp2 + strTemp
                strTemp2 = ""

                ' Tags are found by plain text search of the whole record. Only the one character
                ' after the colon is read as the length, and the value is taken from offset 8,
                ' just past ">". A value longer than nine characters would be cut short. If CALL
                ' is missing, posCall is 0 and the record is rejected below.
                posCall = InStr(strLine, "<CALL:")
                lenCall = Val(Mid(strLine, posCall + 6, 1))
                strCall = Mid(strLine, posCall + 8, lenCall)

                '---Start Record Process---

                posDate = InStr(strLine, "<QSO_DATE:8:D>")

                ' The date tag is searched with its length 8 and type D included, so a date
                ' written any other way leaves posDate at 0. Such a record goes to the error list
                ' instead of being counted.
                If posCall <> 0 And posDate <> 0 Then 'Check there is no error on the record, It has reading QSOs

                    numAll += 1
                    ' Same parsing as CALL. For "<MODE:3>FT8", the digit at +6 gives lenMode 3,
                    ' and the three characters from +8 give "FT8".
                    posMode = InStr(strLine, "<MODE:")
                    lenMode = Val(Mid(strLine, posMode + 6, 1))
                    strMode = Mid(strLine, posMode + 8, lenMode)

                    ' strSubMode is cleared first so a record without SUBMODE does not keep the
                    ' previous record's value when the PSK and MFSK branches compare it.
                    strSubMode = ""
                    posSubMode = InStr(strLine, "<SUBMODE:")
                    If posSubMode <> 0 Then
                        ' "<SUBMODE:" is nine characters, so the length digit is at +9 and the
                        ' value at +11. For example, "<SUBMODE:5>PSK31" gives "PSK31".
                        lenSubMode = Val(Mid(strLine, posSubMode + 9, 1))
                        strSubMode = Mid(strLine, posSubMode + 11, lenSubMode)
                    End If


                    posDate = InStr(strLine, "<QSO_DATE:8:D>")
                    ' The eight characters after the fourteen-character tag are YYYYMMDD, and the
                    ' first four are the year. For example, 20210315 gives "2021".
                    strDate = Mid(strLine, posDate + 14, 8)
                    strYear = Mid(strDate, 1, 4)

                    ' Years are grouped by runs of consecutive records, so the log is expected in
                    ' date order. A year that comes back after another year gets a second DT1 row
                    ' of its own.
                    If tempYear = "" Then '----Start of first year----

                        numYear += 1
                        ' The three Select blocks in this method count modes the same way. A
                        ' change to how a mode is counted has to be made in all three.
                        Select Case strMode
                            Case "FT8"
                                numYearFT8 += 1
                                totalQSOFT8 += 1

                                ' ADIF_Check must run before CheckFT8, CheckFT4 or CheckPSK31,
                                ' because it loads strDXCC, strWAZ, strWAS, strGRID, strWAC and
                                ' the confirmation positions from the current strLine.
                                ADIF_Check()
                                CheckFT8()
                            Case "CW"
                                numYearCW += 1


                            ' Every PSK record counts in the PSK column whatever its submode. Only
                            ' the PSK31 submode also feeds the award tallies.
                            Case "PSK"
                                numYearPSK += 1
                                ' The list test is a substring search, so a submode whose name
                                ' already appears inside a listed name is not added again.
                                If InStr(tempPSK, strSubMode) = 0 Then
                                    tempPSK = tempPSK + strSubMode + "  "
                                End If
                                If strSubMode = "PSK31" Then
                                    totalQSOPSK31 += 1

                                    ADIF_Check()
                                    CheckPSK31()

                                End If

                            Case "RTTY"
                                numYearRTTY += 1
                            Case "SSB"
                                numYearSSB += 1
                            ' MFSK counts only when the submode is FT4, and then it goes to the
                            ' FT4 column and the FT4 award tallies. Any other MFSK record adds to
                            ' numYear but to no mode column.
                            Case "MFSK"
                                If strSubMode = "FT4" Then
                                    numYearFT4 += 1
                                    totalQSOFT4 += 1
                                    ADIF_Check()
                                    CheckFT4()
                                End If

                            ' Any mode not named above counts as Others, and its name is added
                            ' once to tempOthers by the same substring test.
                            Case Else
                                numYearOthers += 1
                                If InStr(tempOthers, strMode) = 0 Then
                                    tempOthers = tempOthers + strMode + "  "
                                End If

                        End Select
                        ' The year is stored only after the first record is counted, so each later
                        ' record is compared against it.
                        tempYear = strYear
                    Else

                        If strYear = tempYear Then '-----Following records process----
                            numYear += 1
                            ' A record in the same year as the run is counted exactly as in the
                            ' first-record block.
                            Select Case strMode
                                Case "FT8"
                                    numYearFT8 += 1
                                    totalQSOFT8 += 1
                                    ADIF_Check()

                                    CheckFT8()

                                Case "CW"
                                    numYearCW += 1

                                Case "PSK"
                                    numYearPSK += 1
                                    If InStr(tempPSK, strSubMode) = 0 Then
                                        tempPSK = tempPSK + strSubMode + "  "
                                    End If
                                    If strSubMode = "PSK31" Then
                                        totalQSOPSK31 += 1
                                        ADIF_Check()

                                        CheckPSK31()

                                    End If

                                Case "RTTY"
                                    numYearRTTY += 1
                                Case "SSB"
                                    numYearSSB += 1
                                Case "MFSK"
                                    If strSubMode = "FT4" Then
                                        numYearFT4 += 1
                                        totalQSOFT4 += 1
                                        ADIF_Check()
                                        CheckFT4()
                                    End If

                                Case Else
                                    numYearOthers += 1
                                    If InStr(tempOthers, strMode) = 0 Then
                                        tempOthers = tempOthers + strMode + "  "
                                    End If

                            End Select
                        Else ' End of a year
                            ' A different year closes the previous run. Its counters become a DT1
                            ' row and are zeroed before this record starts the new run. For
                            ' example, records dated 2020, 2020, 2021 write a 2020 row with a
                            ' total of 2 when the 2021 record is read.
                            DT1.Rows.Add(tempYear, numYearCW, numYearFT4, numYearFT8, numYearPSK, numYearRTTY, numYearSSB, numYearOthers, numYear)
                            tempYear = strYear
                            numYear = 0
                            numYearFT4 = 0 : numYearFT8 = 0 : numYearCW = 0
                            numYearPSK = 0 : numYearRTTY = 0 : numYearSSB = 0
                            numYearOthers = 0

                            '----Start new  year----
                            numYear += 1
                            Select Case strMode
                                Case "FT8"
                                    numYearFT8 += 1
                                    totalQSOFT8 += 1

                                    ADIF_Check()
                                    CheckFT8()

                                Case "CW"
                                    numYearCW += 1

                                Case "PSK"
                                    numYearPSK += 1
                                    If InStr(tempPSK, strSubMode) = 0 Then
                                        tempPSK = tempPSK + strSubMode + "  "
                                    End If
                                    If strSubMode = "PSK31" Then
                                        totalQSOPSK31 += 1
                                        ADIF_Check()
                                        CheckPSK31()
                                    End If

                                Case "RTTY"
                                    numYearRTTY += 1
                                Case "SSB"
                                    numYearSSB += 1
                                Case "MFSK"
                                    If strSubMode = "FT4" Then
                                        numYearFT4 += 1
                                        totalQSOFT4 += 1
                                        ADIF_Check()
                                        CheckFT4()
                                    End If

                                Case Else
                                    numYearOthers += 1
                                    If InStr(tempOthers, strMode) = 0 Then
                                        tempOthers = tempOthers + strMode + "  "
                                    End If

                            End Select
                        End If

                    End If


                Else

                    ' A record missing CALL or QSO_DATE is not counted. Its text is added to
                    ' strText, followed by CR/LF, for the error window.
                    If strLine <> "<EOH>" Then
                        strText = strText + strLine + vbCrLf
                    Else
                        strText = ""
                    End If


                End If
                ' Checked after every completed record. With n at 1, the title changes at the 50th
                ' QSO, then at 100, 150 and so on. Str puts a leading space before the number.
                If numAll = 50 * n Then
                    Text = "SummaryQSObyMode    " + Str(numAll) + " QSOs in " + FileTitle
                    n += 1
                End If
            End If
        End While

        ' The final run of years is written only here, since a row is otherwise added only when
        ' the next year begins. With no counted records, this still adds one row with no year and
        ' zero counts.
        DT1.Rows.Add(tempYear, numYearCW, numYearFT4, numYearFT8, numYearPSK, numYearRTTY, numYearSSB, numYearOthers, numYear)


        FileClose(1)


        ShowTable()
        ' A non-empty strText means at least one record lacked CALL or QSO_DATE. The menu item
        ' that shows those records is enabled only in that case.
        If strText <> "" Then

            MessageBox.Show("There are something wrong in the records, unexpected CR/LF, CR etc" & vbCrLf &
                            "These records are not counted. Click Show error records to see details", "Oops !")
            ShowErrorRecordsToolStripMenuItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Text of every uncounted record, separated by CR/LF, for Form3.
    ''' </summary>
    Dim strText As String
    ''' <summary>
    ''' Row index in the sorted DataGridView1 that GetData charts when CheckBox1 is unchecked. It is
    ''' set to 0 in Load and changed by clicks on DataGridView1.
    ''' </summary>
    Dim posYear As Integer

    ''' <summary>
    ''' Pulls the confirmation flags and award fields out of strLine into form fields for the Check
    ''' routines. Each pos value is recomputed for every record. strDXCC, strGRID and strWAS may
    ''' keep a stale or leftover value, so the Check routines test posDXCC, posGRID or posWAS before
    ''' using them.
    ''' </summary>
    Private Sub ADIF_Check()

        ' A flag is seen only when the tag has length 1 and the value Y, written exactly like
        ' this. A value of N, or no tag at all, leaves the position at 0.
        posQSL = InStr(strLine, "<QSL_RCVD:1>Y")
        posLoTW = InStr(strLine, "<LOTW_QSL_RCVD:1>Y")

        posEQSL = InStr(strLine, "<eQSL_QSL_RCVD:1>Y")

        posDXCC = InStr(strLine, "<DXCC:")

        ' The code is padded to three digits so every entry in a seen-list has the same width and
        ' InStr matches only whole codes. For example, 91 becomes "091", which is not found inside
        ' "291", while plain "91" would be. A value of "0" is left unpadded.
        lenDXCC = Val(Mid(strLine, posDXCC + 6, 1))
        strDXCC = Mid(strLine, posDXCC + 8, lenDXCC)

        If lenDXCC = 1 And strDXCC <> "0" Then
            strDXCC = "00" & strDXCC
        ElseIf lenDXCC = 2 Then
            strDXCC = "0" & strDXCC
        End If
        ' A record without CQZ gets zone "00", which the Check routines do not count.
        strWAZ = "00"
        posWAZ = InStr(strLine, "<CQZ:")
        If posWAZ <> 0 Then
            ' "<CQZ:" is five characters, so the length digit is at +5 and the value at +7. A
            ' one-digit zone is padded, so "<CQZ:1>5" gives "05", which is not matched inside a
            ' list that already holds "15".
            LenWAZ = Val(Mid(strLine, posWAZ + 5, 1))
            If LenWAZ = 1 Then
                strWAZ = "0" & Mid(strLine, posWAZ + 7, 1)
            Else
                strWAZ = Mid(strLine, posWAZ + 7, 2)
            End If
        End If

        ' The state is read only for these three DXCC codes. A record from elsewhere has none, so
        ' it does not count the previous record's state.
        posWAS = 0
        If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then
            ' The tag is searched with its length 2 included, so LenWAS reads the "2" at +7 and
            ' the value starts at +9. Uppercasing makes "ab" and "AB" count as one state.
            posWAS = InStr(strLine, "<STATE:2>")
            If posWAS <> 0 Then
                LenWAS = Val(Mid(strLine, posWAS + 7, 1))
                If LenWAS = 2 Then
                    strWAS = Mid(strLine, posWAS + 9, LenWAS)
                    strWAS = UCase(strWAS)
                End If
            End If

        End If

        ' "<GRIDSQUARE:" is twelve characters, so the length digit is at +12 and the value at +14.
        ' Only the first four characters are kept, so "<GRIDSQUARE:6>AB12cd" counts as "AB12".
        posGRID = InStr(strLine, "<GRIDSQUARE:")
        If posGRID <> 0 Then
            LenGRID = Val(Mid(strLine, posGRID + 12, 1))
            strGRID = Mid(strLine, posGRID + 14, LenGRID)
            strGRID = Mid(strGRID, 1, 4)
        End If

        ' The continent tag must have length 2, and a value of "??" is ignored. Without one,
        ' strWAC stays empty and the Check routines do not count it.
        strWAC = ""
        ' "<CONT:2>" is eight characters, so the two-letter value starts at +8.
        posWAC = InStr(strLine, "<CONT:2>")
        If posWAC <> 0 And Mid(strLine, posWAC + 8, 2) <> "??" Then
            strWAC = Mid(strLine, posWAC + 8, 2)
        End If
    End Sub
    ''' <summary>
    ''' CheckFT8 adds the current FT8 record to the worked lists, then to the QSL, LoTW, QSL-or-LoTW
    ''' and eQSL lists as its flags allow.
    ''' </summary>
    Private Sub CheckFT8()

        ' Each temp... string is a seen-list of values joined by CR/LF. A value is counted only
        ' the first time InStr fails to find it, so each total... is a count of distinct values.
        ' A record without a DXCC tag counts no entity.
        If posDXCC <> 0 And InStr(tempDXCCFT8, strDXCC) = 0 Then
            tempDXCCFT8 = tempDXCCFT8 & strDXCC & vbCrLf
            totalDXCCFT8 += 1
        End If

        ' Zone "00" comes from a CQZ of 0, or from no CQZ, and is not counted.
        If strWAZ <> "00" And InStr(tempWAZFT8, strWAZ) = 0 Then
            tempWAZFT8 = tempWAZFT8 & strWAZ & vbCrLf
            totalWAZFT8 += 1
        End If

        ' posWAS is non-zero only for the three DXCC codes ADIF_Check tests, so the worked list
        ' needs no DXCC test of its own.
        If posWAS <> 0 And InStr(tempWASFT8, strWAS) = 0 Then
            tempWASFT8 = tempWASFT8 & strWAS & vbCrLf
            totalWASFT8 += 1
        End If

        ' Grid squares are compared by their first four characters, so two squares that differ
        ' only after that count once.
        If posGRID <> 0 And InStr(tempGRIDFT8, strGRID) = 0 Then
            tempGRIDFT8 = tempGRIDFT8 & strGRID & vbCrLf
            totalGRIDFT8 += 1
        End If

        ' A continent counts only when CONT was present and not "??".
        If strWAC <> "" And InStr(tempWACFT8, strWAC) = 0 Then
            tempWACFT8 = tempWACFT8 & strWAC & vbCrLf
            totalWACFT8 += 1
        End If

        '----QSL----
        If posQSL <> 0 Then

            ' Counts confirmed QSOs, not distinct values. Each award block below keeps its own
            ' seen-list, separate from the worked lists.
            totalQSOFT8QSL += 1

            If posDXCC <> 0 And InStr(tempDXCCFT8QSL, strDXCC) = 0 Then
                tempDXCCFT8QSL = tempDXCCFT8QSL & strDXCC & vbCrLf
                totalDXCCFT8QSL += 1
            End If

            If strWAZ <> "00" And InStr(tempWAZFT8QSL, strWAZ) = 0 Then
                tempWAZFT8QSL = tempWAZFT8QSL & strWAZ & vbCrLf
                totalWAZFT8QSL += 1
            End If

            If posWAS <> 0 And InStr(tempWASFT8QSL, strWAS) = 0 Then
                If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then
                    tempWASFT8QSL = tempWASFT8QSL & strWAS & vbCrLf
                    totalWASFT8QSL += 1
                End If
            End If

            If posGRID <> 0 And InStr(tempGRIDFT8QSL, strGRID) = 0 Then
                tempGRIDFT8QSL = tempGRIDFT8QSL & strGRID & vbCrLf
                totalGRIDFT8QSL += 1
            End If


            If strWAC <> "" And InStr(tempWACFT8QSL, strWAC) = 0 Then
                tempWACFT8QSL = tempWACFT8QSL & strWAC & vbCrLf
                totalWACFT8QSL += 1
            End If

        End If

        '----LoTW ----

        If posLoTW <> 0 Then

            totalQSOFT8LOTW += 1

            If posDXCC <> 0 And InStr(tempDXCCFT8LOTW, strDXCC) = 0 Then
                tempDXCCFT8LOTW = tempDXCCFT8LOTW & strDXCC & vbCrLf
                totalDXCCFT8LOTW += 1
            End If



            If strWAZ <> "00" And InStr(tempWAZFT8LOTW, strWAZ) = 0 Then
                tempWAZFT8LOTW = tempWAZFT8LOTW & strWAZ & vbCrLf
                totalWAZFT8LOTW += 1
            End If

            If posWAS <> 0 And InStr(tempWASFT8LOTW, strWAS) = 0 Then
                If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then
                    tempWASFT8LOTW = tempWASFT8LOTW & strWAS & vbCrLf
                    totalWASFT8LOTW += 1
                End If
            End If


            If posGRID <> 0 And InStr(tempGRIDFT8LOTW, strGRID) = 0 Then
                tempGRIDFT8LOTW = tempGRIDFT8LOTW & strGRID & vbCrLf
                totalGRIDFT8LOTW += 1
            End If


            If strWAC <> "" And InStr(tempWACFT8LOTW, strWAC) = 0 Then
                tempWACFT8LOTW = tempWACFT8LOTW & strWAC & vbCrLf
                totalWACFT8LOTW += 1
            End If

        End If

        '----QSL or LoTW ----

        If posQSL <> 0 Or posLoTW <> 0 Then

            ' A record with both QSL and LoTW flags is counted once here, so these totals never
            ' exceed the QSL total plus the LoTW total. ShowTable puts them in the column headed
            ' "QSL & LoTW".
            totalQSOFT8QSL_LOTW += 1

            If posDXCC <> 0 And InStr(tempDXCCFT8QSL_LOTW, strDXCC) = 0 Then
                tempDXCCFT8QSL_LOTW = tempDXCCFT8QSL_LOTW & strDXCC & vbCrLf
                totalDXCCFT8QSL_LOTW += 1
            End If

            If strWAZ <> "00" And InStr(tempWAZFT8QSL_LOTW, strWAZ) = 0 Then
                tempWAZFT8QSL_LOTW = tempWAZFT8QSL_LOTW & strWAZ & vbCrLf
                totalWAZFT8QSL_LOTW += 1
            End If

            If posWAS <> 0 And InStr(tempWASFT8QSL_LOTW, strWAS) = 0 Then
                If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then
                    tempWASFT8QSL_LOTW = tempWASFT8QSL_LOTW & strWAS & vbCrLf
                    totalWASFT8QSL_LOTW += 1
                End If
            End If

            If posGRID <> 0 And InStr(tempGRIDFT8QSL_LOTW, strGRID) = 0 Then
                tempGRIDFT8QSL_LOTW = tempGRIDFT8QSL_LOTW & strGRID & vbCrLf
                totalGRIDFT8QSL_LOTW += 1
            End If

            If strWAC <> "" And InStr(tempWACFT8QSL_LOTW, strWAC) = 0 Then
                tempWACFT8QSL_LOTW = tempWACFT8QSL_LOTW & strWAC & vbCrLf
                totalWACFT8QSL_LOTW += 1
            End If

        End If

        '----eQSL ----
        If posEQSL <> 0 Then
            ' eQSL is tallied on its own and does not feed the QSL-or-LoTW totals above.
            totalQSOFT8EQSL += 1

            If posDXCC <> 0 And InStr(tempDXCCFT8EQSL, strDXCC) = 0 Then
                tempDXCCFT8EQSL = tempDXCCFT8EQSL & strDXCC & vbCrLf
                totalDXCCFT8EQSL += 1
            End If

            If strWAZ <> "00" And InStr(tempWAZFT8EQSL, strWAZ) = 0 Then
                tempWAZFT8EQSL = tempWAZFT8EQSL & strWAZ & vbCrLf
                totalWAZFT8EQSL += 1
            End If

            If posWAS <> 0 And InStr(tempWASFT8EQSL, strWAS) = 0 Then
                If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then
                    tempWASFT8EQSL = tempWASFT8EQSL & strWAS & vbCrLf
                    totalWASFT8EQSL += 1
                End If
            End If

            If posGRID <> 0 And InStr(tempGRIDFT8EQSL, strGRID) = 0 Then
                tempGRIDFT8EQSL = tempGRIDFT8EQSL & strGRID & vbCrLf
                totalGRIDFT8EQSL += 1
            End If


            If strWAC <> "" And InStr(tempWACFT8EQSL, strWAC) = 0 Then
                tempWACFT8EQSL = tempWACFT8EQSL & strWAC & vbCrLf
                totalWACFT8EQSL += 1
            End If

        End If

    End Sub
    ''' <summary>
    ''' CheckFT4 makes the same tallies as CheckFT8, kept in separate FT4 lists and totals.
    ''' </summary>
    Private Sub CheckFT4()

        ' FT4 lists are separate from FT8's, so an entity worked on both modes counts once in
        ' each.
        If posDXCC <> 0 And InStr(tempDXCCFT4, strDXCC) = 0 Then
            tempDXCCFT4 = tempDXCCFT4 & strDXCC & vbCrLf
            totalDXCCFT4 += 1
        End If

        If strWAZ <> "00" And InStr(tempWAZFT4, strWAZ) = 0 Then
            tempWAZFT4 = tempWAZFT4 & strWAZ & vbCrLf
            totalWAZFT4 += 1
        End If

        If posWAS <> 0 And InStr(tempWASFT4, strWAS) = 0 Then
            tempWASFT4 = tempWASFT4 & strWAS & vbCrLf
            totalWASFT4 += 1
        End If

        If posGRID <> 0 And InStr(tempGRIDFT4, strGRID) = 0 Then
            tempGRIDFT4 = tempGRIDFT4 & strGRID & vbCrLf
            totalGRIDFT4 += 1
        End If

        If strWAC <> "" And InStr(tempWACFT4, strWAC) = 0 Then
            tempWACFT4 = tempWACFT4 & strWAC & vbCrLf
            totalWACFT4 += 1
        End If

        '----QSL----

        If posQSL <> 0 Then

            totalQSOFT4QSL += 1

            If posDXCC <> 0 And InStr(tempDXCCFT4QSL, strDXCC) = 0 Then
                tempDXCCFT4QSL = tempDXCCFT4QSL & strDXCC & vbCrLf
                totalDXCCFT4QSL += 1
            End If

            If strWAZ <> "00" And InStr(tempWAZFT4QSL, strWAZ) = 0 Then
                tempWAZFT4QSL = tempWAZFT4QSL & strWAZ & vbCrLf
                totalWAZFT4QSL += 1
            End If


            If posWAS <> 0 And InStr(tempWASFT4QSL, strWAS) = 0 Then
                If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then
                    tempWASFT4QSL = tempWASFT4QSL & strWAS & vbCrLf
                    totalWASFT4QSL += 1
                End If
            End If


            If posGRID <> 0 And InStr(tempGRIDFT4QSL, strGRID) = 0 Then
                tempGRIDFT4QSL = tempGRIDFT4QSL & strGRID & vbCrLf
                totalGRIDFT4QSL += 1
            End If


            If strWAC <> "" And InStr(tempWACFT4QSL, strWAC) = 0 Then
                tempWACFT4QSL = tempWACFT4QSL & strWAC & vbCrLf
                totalWACFT4QSL += 1
            End If

        End If

        '----LoTW ----

        If posLoTW <> 0 Then

            totalQSOFT4LOTW += 1


            If posDXCC <> 0 And InStr(tempDXCCFT4LOTW, strDXCC) = 0 Then
                tempDXCCFT4LOTW = tempDXCCFT4LOTW & strDXCC & vbCrLf
                totalDXCCFT4LOTW += 1
            End If


            If strWAZ <> "00" And InStr(tempWAZFT4LOTW, strWAZ) = 0 Then
                tempWAZFT4LOTW = tempWAZFT4LOTW & strWAZ & vbCrLf
                totalWAZFT4LOTW += 1
            End If

            If posWAS <> 0 And InStr(tempWASFT4LOTW, strWAS) = 0 Then
                If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then
                    tempWASFT4LOTW = tempWASFT4LOTW & strWAS & vbCrLf
                    totalWASFT4LOTW += 1
                End If
            End If

            If posGRID <> 0 And InStr(tempGRIDFT4LOTW, strGRID) = 0 Then
                tempGRIDFT4LOTW = tempGRIDFT4LOTW & strGRID & vbCrLf
                totalGRIDFT4LOTW += 1
            End If


            If strWAC <> "" And InStr(tempWACFT4LOTW, strWAC) = 0 Then
                tempWACFT4LOTW = tempWACFT4LOTW & strWAC & vbCrLf
                totalWACFT4LOTW += 1
            End If

        End If

        '----QSL or LoTW ----

        If posQSL <> 0 Or posLoTW <> 0 Then

            totalQSOFT4QSL_LOTW += 1

            If posDXCC <> 0 And InStr(tempDXCCFT4QSL_LOTW, strDXCC) = 0 Then
                tempDXCCFT4QSL_LOTW = tempDXCCFT4QSL_LOTW & strDXCC & vbCrLf
                totalDXCCFT4QSL_LOTW += 1
            End If


            If strWAZ <> "00" And InStr(tempWAZFT4QSL_LOTW, strWAZ) = 0 Then
                tempWAZFT4QSL_LOTW = tempWAZFT4QSL_LOTW & strWAZ & vbCrLf
                totalWAZFT4QSL_LOTW += 1
            End If

            If posWAS <> 0 And InStr(tempWASFT4QSL_LOTW, strWAS) = 0 Then
                If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then
                    tempWASFT4QSL_LOTW = tempWASFT4QSL_LOTW & strWAS & vbCrLf
                    totalWASFT4QSL_LOTW += 1
                End If
            End If

            If posGRID <> 0 And InStr(tempGRIDFT4QSL_LOTW, strGRID) = 0 Then
                tempGRIDFT4QSL_LOTW = tempGRIDFT4QSL_LOTW & strGRID & vbCrLf
                totalGRIDFT4QSL_LOTW += 1
            End If

            If strWAC <> "" And InStr(tempWACFT4QSL_LOTW, strWAC) = 0 Then
                tempWACFT4QSL_LOTW = tempWACFT4QSL_LOTW & strWAC & vbCrLf
                totalWACFT4QSL_LOTW += 1
            End If

        End If

        '----eQSL ----
        If posEQSL <> 0 Then

            totalQSOFT4EQSL += 1

            If posDXCC <> 0 And InStr(tempDXCCFT4EQSL, strDXCC) = 0 Then
                tempDXCCFT4EQSL = tempDXCCFT4EQSL & strDXCC & vbCrLf
                totalDXCCFT4EQSL += 1
            End If

            If strWAZ <> "00" And InStr(tempWAZFT4EQSL, strWAZ) = 0 Then
                tempWAZFT4EQSL = tempWAZFT4EQSL & strWAZ & vbCrLf
                totalWAZFT4EQSL += 1
            End If

            If posWAS <> 0 And InStr(tempWASFT4EQSL, strWAS) = 0 Then
                If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then
                    tempWASFT4EQSL = tempWASFT4EQSL & strWAS & vbCrLf
                    totalWASFT4EQSL += 1
                End If
            End If


            If posGRID <> 0 And InStr(tempGRIDFT4EQSL, strGRID) = 0 Then
                tempGRIDFT4EQSL = tempGRIDFT4EQSL & strGRID & vbCrLf
                totalGRIDFT4EQSL += 1
            End If


            If strWAC <> "" And InStr(tempWACFT4EQSL, strWAC) = 0 Then
                tempWACFT4EQSL = tempWACFT4EQSL & strWAC & vbCrLf
                totalWACFT4EQSL += 1
            End If

        End If
    End Sub

    ''' <summary>
    ''' CheckPSK31 makes the same tallies as CheckFT8, kept in separate PSK31 lists and totals.
    ''' </summary>
    Private Sub CheckPSK31()

        ' Only records with submode PSK31 reach this routine. Other PSK submodes count in the PSK
        ' column but in no award list.
        If posDXCC <> 0 And InStr(tempDXCCPSK31, strDXCC) = 0 Then
            tempDXCCPSK31 = tempDXCCPSK31 & strDXCC & vbCrLf
            totalDXCCPSK31 += 1

        End If


        If strWAZ <> "00" And InStr(tempWAZPSK31, strWAZ) = 0 Then
            tempWAZPSK31 = tempWAZPSK31 & strWAZ & vbCrLf
            totalWAZPSK31 += 1
        End If

        If posWAS <> 0 And InStr(tempWASPSK31, strWAS) = 0 Then
            tempWASPSK31 = tempWASPSK31 & strWAS & vbCrLf
            totalWASPSK31 += 1
        End If

        If posGRID <> 0 And InStr(tempGRIDPSK31, strGRID) = 0 Then
            tempGRIDPSK31 = tempGRIDPSK31 & strGRID & vbCrLf
            totalGRIDPSK31 += 1
        End If


        If strWAC <> "" And InStr(tempWACPSK31, strWAC) = 0 Then
            tempWACPSK31 = tempWACPSK31 & strWAC & vbCrLf
            totalWACPSK31 += 1
        End If

        '----QSL----
        If posQSL <> 0 Then

            totalQSOPSK31QSL += 1

            If posDXCC <> 0 And InStr(tempDXCCPSK31QSL, strDXCC) = 0 Then
                tempDXCCPSK31QSL = tempDXCCPSK31QSL & strDXCC & vbCrLf
                totalDXCCPSK31QSL += 1
            End If


            If strWAZ <> "00" And InStr(tempWAZPSK31QSL, strWAZ) = 0 Then
                tempWAZPSK31QSL = tempWAZPSK31QSL & strWAZ & vbCrLf
                totalWAZPSK31QSL += 1
            End If

            If posWAS <> 0 And InStr(tempWASPSK31QSL, strWAS) = 0 Then
                If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then
                    tempWASPSK31QSL = tempWASPSK31QSL & strWAS & vbCrLf
                    totalWASPSK31QSL += 1
                End If
            End If


            If posGRID <> 0 And InStr(tempGRIDPSK31QSL, strGRID) = 0 Then
                tempGRIDPSK31QSL = tempGRIDPSK31QSL & strGRID & vbCrLf
                totalGRIDPSK31QSL += 1
            End If


            If strWAC <> "" And InStr(tempWACPSK31QSL, strWAC) = 0 Then
                tempWACPSK31QSL = tempWACPSK31QSL & strWAC & vbCrLf
                totalWACPSK31QSL += 1
            End If



        End If

        '----LoTW ----

        If posLoTW <> 0 Then

            totalQSOPSK31LOTW += 1

            If posDXCC <> 0 And InStr(tempDXCCPSK31LOTW, strDXCC) = 0 Then
                tempDXCCPSK31LOTW = tempDXCCPSK31LOTW & strDXCC & vbCrLf
                totalDXCCPSK31LOTW += 1
            End If


            If strWAZ <> "00" And InStr(tempWAZPSK31LOTW, strWAZ) = 0 Then
                tempWAZPSK31LOTW = tempWAZPSK31LOTW & strWAZ & vbCrLf
                totalWAZPSK31LOTW += 1
            End If

            If posWAS <> 0 And InStr(tempWASPSK31LOTW, strWAS) = 0 Then
                If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then
                    tempWASPSK31LOTW = tempWASPSK31LOTW & strWAS & vbCrLf
                    totalWASPSK31LOTW += 1
                End If
            End If


            If posGRID <> 0 And InStr(tempGRIDPSK31LOTW, strGRID) = 0 Then
                tempGRIDPSK31LOTW = tempGRIDPSK31LOTW & strGRID & vbCrLf
                totalGRIDPSK31LOTW += 1
            End If


            If strWAC <> "" And InStr(tempWACPSK31LOTW, strWAC) = 0 Then
                tempWACPSK31LOTW = tempWACPSK31LOTW & strWAC & vbCrLf
                totalWACPSK31LOTW += 1
            End If

        End If

        '----QSL or LoTW ----

        If posQSL <> 0 Or posLoTW <> 0 Then

            totalQSOPSK31QSL_LOTW += 1

            If posDXCC <> 0 And InStr(tempDXCCPSK31QSL_LOTW, strDXCC) = 0 Then
                tempDXCCPSK31QSL_LOTW = tempDXCCPSK31QSL_LOTW & strDXCC & vbCrLf
                totalDXCCPSK31QSL_LOTW += 1
            End If

            If strWAZ <> "00" And InStr(tempWAZPSK31QSL_LOTW, strWAZ) = 0 Then
                tempWAZPSK31QSL_LOTW = tempWAZPSK31QSL_LOTW & strWAZ & vbCrLf
                totalWAZPSK31QSL_LOTW += 1
            End If

            If posWAS <> 0 And InStr(tempWASPSK31QSL_LOTW, strWAS) = 0 Then
                If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then
                    tempWASPSK31QSL_LOTW = tempWASPSK31QSL_LOTW & strWAS & vbCrLf
                    totalWASPSK31QSL_LOTW += 1
                End If
            End If

            If posGRID <> 0 And InStr(tempGRIDPSK31QSL_LOTW, strGRID) = 0 Then
                tempGRIDPSK31QSL_LOTW = tempGRIDPSK31QSL_LOTW & strGRID & vbCrLf
                totalGRIDPSK31QSL_LOTW += 1
            End If

            If strWAC <> "" And InStr(tempWACPSK31QSL_LOTW, strWAC) = 0 Then
                tempWACPSK31QSL_LOTW = tempWACPSK31QSL_LOTW & strWAC & vbCrLf
                totalWACPSK31QSL_LOTW += 1
            End If

        End If

        '----eQSL ----
        If posEQSL <> 0 Then

            totalQSOPSK31EQSL += 1

            If posDXCC <> 0 And InStr(tempDXCCPSK31EQSL, strDXCC) = 0 Then
                tempDXCCPSK31EQSL = tempDXCCPSK31EQSL & strDXCC & vbCrLf
                totalDXCCPSK31EQSL += 1
            End If

            If strWAZ <> "00" And InStr(tempWAZPSK31EQSL, strWAZ) = 0 Then
                tempWAZPSK31EQSL = tempWAZPSK31EQSL & strWAZ & vbCrLf
                totalWAZPSK31EQSL += 1
            End If

            If posWAS <> 0 And InStr(tempWASPSK31EQSL, strWAS) = 0 Then
                If strDXCC = "006" Or strDXCC = "110" Or strDXCC = "291" Then
                    tempWASPSK31EQSL = tempWASPSK31EQSL & strWAS & vbCrLf
                    totalWASPSK31EQSL += 1
                End If
            End If

            If posGRID <> 0 And InStr(tempGRIDPSK31EQSL, strGRID) = 0 Then
                tempGRIDPSK31EQSL = tempGRIDPSK31EQSL & strGRID & vbCrLf
                totalGRIDPSK31EQSL += 1
            End If

            If strWAC <> "" And InStr(tempWACPSK31EQSL, strWAC) = 0 Then
                tempWACPSK31EQSL = tempWACPSK31EQSL & strWAC & vbCrLf
                totalWACPSK31EQSL += 1
            End If

        End If
    End Sub
    ''' <summary>
    ''' Loop indexes for the award grids, also used by Load's header-colouring loops.
    ''' </summary>
    Dim posRow, posColumn As Integer
    Dim flagShow As Boolean

    ''' <summary>
    ''' Distinct grid square counts per mode and confirmation kind, shown in DataGridView6.
    ''' </summary>
    Dim totalGRIDFT8, totalGRIDFT4, totalGRIDPSK31 As Integer
    Dim totalGRIDFT8QSL, totalGRIDFT4QSL, totalGRIDPSK31QSL As Integer
    Dim totalGRIDFT8LOTW, totalGRIDFT4LOTW, totalGRIDPSK31LOTW As Integer
    Dim totalGRIDFT8QSL_LOTW, totalGRIDFT4QSL_LOTW, totalGRIDPSK31QSL_LOTW As Integer
    Dim totalGRIDFT8EQSL, totalGRIDFT4EQSL, totalGRIDPSK31EQSL As Integer
    ''' <summary>
    ''' posGRID is 0 when a record has no grid. strGRID then still holds the previous record's
    ''' value, and only the posGRID test keeps it from being counted.
    ''' </summary>
    Dim posGRID, LenGRID As Integer
    Dim strGRID As String

    ''' <summary>
    ''' Seen-lists of four-character grid squares matching the totals above.
    ''' </summary>
    Dim tempGRIDFT8, tempGRIDFT4, tempGRIDPSK31 As String
    Dim tempGRIDFT8QSL, tempGRIDFT4QSL, tempGRIDPSK31QSL As String
    Dim tempGRIDFT8LOTW, tempGRIDFT4LOTW, tempGRIDPSK31LOTW As String
    Dim tempGRIDFT8QSL_LOTW, tempGRIDFT4QSL_LOTW, tempGRIDPSK31QSL_LOTW As String
    Dim tempGRIDFT8EQSL, tempGRIDFT4EQSL, tempGRIDPSK31EQSL As String

    ''' <summary>
    ''' Copies DT1 into DataGridView1, sums the all-time row, writes the award totals into
    ''' DataGridView3 to DataGridView7, shades counts that reach a target, and draws the chart. It
    ''' adds grid rows and adds to totals without clearing, so it is meant to run once per loaded
    ''' log.
    ''' </summary>
    Private Sub ShowTable()


        ' Each Rows.Add inserts above the trailing new-entry row, so the added row has index i,
        ' matching the DT1 row.
        For i = 0 To DT1.Rows.Count - 1

            DataGridView1.Rows.Add()
            ' DT1 names its columns "Year", "CW" and so on. The lowercase names here still find
            ' them because DataRow lookup by name falls back to a case-insensitive match.
            DataGridView1.Rows(i).Cells(0).Value = DT1.Rows(i).Item("year")
            DataGridView1.Rows(i).Cells(1).Value = DT1.Rows(i).Item("cw")
            DataGridView1.Rows(i).Cells(2).Value = DT1.Rows(i).Item("ft4")
            DataGridView1.Rows(i).Cells(3).Value = DT1.Rows(i).Item("ft8")
            DataGridView1.Rows(i).Cells(4).Value = DT1.Rows(i).Item("psk")
            DataGridView1.Rows(i).Cells(5).Value = DT1.Rows(i).Item("rtty")
            DataGridView1.Rows(i).Cells(6).Value = DT1.Rows(i).Item("ssb")
            DataGridView1.Rows(i).Cells(7).Value = DT1.Rows(i).Item("others")
            DataGridView1.Rows(i).Cells(8).Value = DT1.Rows(i).Item("total")

            ' The cell values are DT1's strings, and adding them to the Long totals relies on VB's
            ' implicit conversion from string.
            totalCW += DataGridView1.Rows(i).Cells(1).Value
            totalFT4 += DataGridView1.Rows(i).Cells(2).Value
            totalFT8 += DataGridView1.Rows(i).Cells(3).Value
            totalPSK += DataGridView1.Rows(i).Cells(4).Value
            totalRTTY += DataGridView1.Rows(i).Cells(5).Value
            totalSSB += DataGridView1.Rows(i).Cells(6).Value
            totalOthers += DataGridView1.Rows(i).Cells(7).Value
            totalTotal += DataGridView1.Rows(i).Cells(8).Value

        Next


        ' Year values are four-digit strings, so a text sort orders them as a numeric sort would.
        ' The latest year moves to row 0, where posYear starts, and GetDataYearly reads the rows
        ' in reverse to get the oldest year first.
        DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Descending)
        DataGridView1.ClearSelection()
        DataGridView1.Rows(0).Selected = True

        ' DataGridView2 holds only the all-time row added in Load. Str gives each total a leading
        ' space, so 120 is shown as " 120".
        DataGridView2.DefaultCellStyle.BackColor = Color.Yellow
        DataGridView2.Rows(0).Cells(0).Value = "All time"
        DataGridView2.Rows(0).Cells(1).Value = Str(totalCW)
        DataGridView2.Rows(0).Cells(2).Value = Str(totalFT4)
        DataGridView2.Rows(0).Cells(3).Value = Str(totalFT8)
        DataGridView2.Rows(0).Cells(4).Value = Str(totalPSK)
        DataGridView2.Rows(0).Cells(5).Value = Str(totalRTTY)
        DataGridView2.Rows(0).Cells(6).Value = Str(totalSSB)
        DataGridView2.Rows(0).Cells(7).Value = Str(totalOthers)
        DataGridView2.Rows(0).Cells(8).Value = Str(totalTotal)

        ' Row 1 is FT4, row 2 FT8 and row 3 PSK31, matching the labels set in Load.
        With DataGridView3
            .Rows(1).Cells(1).Value = totalDXCCFT4
            .Rows(1).Cells(2).Value = totalDXCCFT4QSL
            .Rows(1).Cells(3).Value = totalDXCCFT4LOTW
            .Rows(1).Cells(4).Value = totalDXCCFT4QSL_LOTW
            .Rows(1).Cells(5).Value = totalDXCCFT4EQSL

            .Rows(2).Cells(1).Value = totalDXCCFT8
            .Rows(2).Cells(2).Value = totalDXCCFT8QSL
            .Rows(2).Cells(3).Value = totalDXCCFT8LOTW
            .Rows(2).Cells(4).Value = totalDXCCFT8QSL_LOTW
            .Rows(2).Cells(5).Value = totalDXCCFT8EQSL

            .Rows(3).Cells(1).Value = totalDXCCPSK31
            .Rows(3).Cells(2).Value = totalDXCCPSK31QSL
            .Rows(3).Cells(3).Value = totalDXCCPSK31LOTW
            .Rows(3).Cells(4).Value = totalDXCCPSK31QSL_LOTW
            .Rows(3).Cells(5).Value = totalDXCCPSK31EQSL

            ' Any DXCC count of 100 or more is shaded green. The zone, state and continent grids
            ' shade only a count equal to their set number. Grid squares are never shaded.
            For posRow = 1 To 3
                For posColumn = 1 To 5
                    If .Rows(posRow).Cells(posColumn).Value > 99 Then
                        .Rows(posRow).Cells(posColumn).Style.BackColor = Color.LightGreen
                    End If
                Next
            Next
        End With

        With DataGridView4
            .Rows(1).Cells(1).Value = totalWAZFT4
            .Rows(1).Cells(2).Value = totalWAZFT4QSL
            .Rows(1).Cells(3).Value = totalWAZFT4LOTW
            .Rows(1).Cells(4).Value = totalWAZFT4QSL_LOTW
            .Rows(1).Cells(5).Value = totalWAZFT4EQSL

            .Rows(2).Cells(1).Value = totalWAZFT8
            .Rows(2).Cells(2).Value = totalWAZFT8QSL
            .Rows(2).Cells(3).Value = totalWAZFT8LOTW
            .Rows(2).Cells(4).Value = totalWAZFT8QSL_LOTW
            .Rows(2).Cells(5).Value = totalWAZFT8EQSL

            .Rows(3).Cells(1).Value = totalWAZPSK31
            .Rows(3).Cells(2).Value = totalWAZPSK31QSL
            .Rows(3).Cells(3).Value = totalWAZPSK31LOTW
            .Rows(3).Cells(4).Value = totalWAZPSK31QSL_LOTW
            .Rows(3).Cells(5).Value = totalWAZPSK31EQSL

            For posRow = 1 To 3
                For posColumn = 1 To 5
                    ' Only a count of exactly 40 is shaded, so 39 stays plain.
                    If .Rows(posRow).Cells(posColumn).Value = 40 Then
                        .Rows(posRow).Cells(posColumn).Style.BackColor = Color.LightGreen
                    End If
                Next
            Next
        End With

        With DataGridView5
            .Rows(1).Cells(1).Value = totalWASFT4
            .Rows(1).Cells(2).Value = totalWASFT4QSL
            .Rows(1).Cells(3).Value = totalWASFT4LOTW
            .Rows(1).Cells(4).Value = totalWASFT4QSL_LOTW
            .Rows(1).Cells(5).Value = totalWASFT4EQSL

            .Rows(2).Cells(1).Value = totalWASFT8
            .Rows(2).Cells(2).Value = totalWASFT8QSL
            .Rows(2).Cells(3).Value = totalWASFT8LOTW
            .Rows(2).Cells(4).Value = totalWASFT8QSL_LOTW
            .Rows(2).Cells(5).Value = totalWASFT8EQSL

            .Rows(3).Cells(1).Value = totalWASPSK31
            .Rows(3).Cells(2).Value = totalWASPSK31QSL
            .Rows(3).Cells(3).Value = totalWASPSK31LOTW
            .Rows(3).Cells(4).Value = totalWASPSK31QSL_LOTW
            .Rows(3).Cells(5).Value = totalWASPSK31EQSL

            For posRow = 1 To 3
                For posColumn = 1 To 5
                    ' Only a count of exactly 50 is shaded.
                    If .Rows(posRow).Cells(posColumn).Value = 50 Then
                        .Rows(posRow).Cells(posColumn).Style.BackColor = Color.LightGreen
                    End If
                Next
            Next
        End With


        ' Grid square counts have no shading loop.
        With DataGridView6
            .Rows(1).Cells(1).Value = totalGRIDFT4
            .Rows(1).Cells(2).Value = totalGRIDFT4QSL
            .Rows(1).Cells(3).Value = totalGRIDFT4LOTW
            .Rows(1).Cells(4).Value = totalGRIDFT4QSL_LOTW
            .Rows(1).Cells(5).Value = totalGRIDFT4EQSL

            .Rows(2).Cells(1).Value = totalGRIDFT8
            .Rows(2).Cells(2).Value = totalGRIDFT8QSL
            .Rows(2).Cells(3).Value = totalGRIDFT8LOTW
            .Rows(2).Cells(4).Value = totalGRIDFT8QSL_LOTW
            .Rows(2).Cells(5).Value = totalGRIDFT8EQSL

            .Rows(3).Cells(1).Value = totalGRIDPSK31
            .Rows(3).Cells(2).Value = totalGRIDPSK31QSL
            .Rows(3).Cells(3).Value = totalGRIDPSK31LOTW
            .Rows(3).Cells(4).Value = totalGRIDPSK31QSL_LOTW
            .Rows(3).Cells(5).Value = totalGRIDPSK31EQSL



        End With

        With DataGridView7
            .Rows(1).Cells(1).Value = totalWACFT4
            .Rows(1).Cells(2).Value = totalWACFT4QSL
            .Rows(1).Cells(3).Value = totalWACFT4LOTW
            .Rows(1).Cells(4).Value = totalWACFT4QSL_LOTW
            .Rows(1).Cells(5).Value = totalWACFT4EQSL

            .Rows(2).Cells(1).Value = totalWACFT8
            .Rows(2).Cells(2).Value = totalWACFT8QSL
            .Rows(2).Cells(3).Value = totalWACFT8LOTW
            .Rows(2).Cells(4).Value = totalWACFT8QSL_LOTW
            .Rows(2).Cells(5).Value = totalWACFT8EQSL

            .Rows(3).Cells(1).Value = totalWACPSK31
            .Rows(3).Cells(2).Value = totalWACPSK31QSL
            .Rows(3).Cells(3).Value = totalWACPSK31LOTW
            .Rows(3).Cells(4).Value = totalWACPSK31QSL_LOTW
            .Rows(3).Cells(5).Value = totalWACPSK31EQSL

            For posRow = 1 To 3
                For posColumn = 1 To 5
                    ' Only a count of exactly 7 is shaded.
                    If .Rows(posRow).Cells(posColumn).Value = 7 Then
                        .Rows(posRow).Cells(posColumn).Style.BackColor = Color.LightGreen
                    End If
                Next
            Next
        End With

        ' Shows which PSK submodes and which other modes occurred, as gathered by ReadADIF.
        Label1.Text = "PSK:  " & tempPSK & "   Others: " & tempOthers
        Text = "SummaryQSObyMode ver1.06   " + Str(numAll) + " QSOs in " + FileTitle

        Chart()

    End Sub

    ''' <summary>
    ''' Rebuilds this form's chart from GetData's one-row table, with one stacked bar series per
    ''' mode column. Series are added by name and each name may appear only once, which is why the
    ''' collection is cleared first. CheckBox1 and clicks on DataGridView1 call it again.
    ''' </summary>
    Private Sub Chart()
        '----Show Chart in this Form----
        Chart1.Series.Clear()
        Dim ds As DataSet
        ds = GetData()
        Chart1.DataSource = ds
        ' Column 0 is Year and serves as the X value, while columns 1 to 7 become seven series.
        ' GetData's table has no Total column, so the total is not drawn.
        For i As Integer = 1 To ds.Tables(0).Columns.Count - 1
            Dim SeriesName As String
            SeriesName = ds.Tables(0).Columns(i).ColumnName
            Chart1.Series.Add(SeriesName)

            Chart1.Series(SeriesName).ChartType = DataVisualization.Charting.SeriesChartType.StackedBar
            Chart1.Series(SeriesName).XValueMember = ds.Tables(0).Columns(0).ColumnName


            Chart1.Series(SeriesName).YValueMembers = SeriesName

        Next


        ' DataBind reads the values from the DataSource into the series set up above.
        Chart1.DataBind()

    End Sub

    ''' <summary>
    ''' Returns a DataSet with one row: the all-time totals when CheckBox1 is checked, otherwise the
    ''' DataGridView1 row at posYear. Its count columns are typed Int32, so string values from the
    ''' grids are converted on assignment.
    ''' </summary>
    Private Function GetData() As DataSet
        Dim ds1 As New DataSet

        Dim dt1 As New DataTable


        dt1.Columns.Add("Year", System.Type.GetType("System.String"))
        dt1.Columns.Add("CW", System.Type.GetType("System.Int32"))
        dt1.Columns.Add("FT4", System.Type.GetType("System.Int32"))
        dt1.Columns.Add("FT8", System.Type.GetType("System.Int32"))
        dt1.Columns.Add("PSK", System.Type.GetType("System.Int32"))
        dt1.Columns.Add("RTTY", System.Type.GetType("System.Int32"))
        dt1.Columns.Add("SSB", System.Type.GetType("System.Int32"))
        dt1.Columns.Add("Others", System.Type.GetType("System.Int32"))
        ds1.Tables.Add(dt1)


        Dim dr As DataRow
        dr = ds1.Tables(0).NewRow

        ' A checked box charts all time, and an unchecked box charts the year picked in
        ' DataGridView1.
        If CheckBox1.Checked = True Then
            dr.Item(0) = "All time"
            ' CW is read from the DataGridView2 cell, which holds Str text, while the other modes
            ' come straight from the Long totals.
            dr.Item(1) = DataGridView2.Rows(0).Cells(1).Value
            dr.Item(2) = totalFT4

            dr.Item(3) = totalFT8
            dr.Item(4) = totalPSK
            dr.Item(5) = totalRTTY
            dr.Item(6) = totalSSB
            dr.Item(7) = totalOthers
        Else
            ' posYear indexes the sorted grid, so 0 is the latest year.
            dr.Item(0) = DataGridView1.Rows(posYear).Cells(0).Value
            dr.Item(1) = DataGridView1.Rows(posYear).Cells(1).Value
            dr.Item(2) = DataGridView1.Rows(posYear).Cells(2).Value
            dr.Item(3) = DataGridView1.Rows(posYear).Cells(3).Value
            dr.Item(4) = DataGridView1.Rows(posYear).Cells(4).Value
            dr.Item(5) = DataGridView1.Rows(posYear).Cells(5).Value
            dr.Item(6) = DataGridView1.Rows(posYear).Cells(6).Value
            dr.Item(7) = DataGridView1.Rows(posYear).Cells(7).Value
        End If


        ds1.Tables(0).Rows.Add(dr)
        Return (ds1)
    End Function

    ''' <summary>
    ''' Only a confirmed choice is used. The new path goes into TextBox1 and TextBox2, the boxes
    ''' Load reads from.
    ''' </summary>
    Private Sub OpenFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFileToolStripMenuItem.Click

        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            FileName = OpenFileDialog1.FileName
            FileTitle = Path.GetFileName(FileName)
            TextBox1.Text = FileName
            TextBox2.Text = FileTitle
            MsgBox("Re-open SummaryQSObyMode")
            ' The form closes instead of re-reading, since the totals, seen-lists and grid rows
            ' from the current log are never reset.
            Me.Close()

        Else
        End If


    End Sub

    ''' <summary>
    ''' Fills Form2's chart with one stacked column series per mode and one point per year from
    ''' GetDataYearly. It adds series and a title without removing old ones, so the Show chart
    ''' handler clears both first.
    ''' </summary>
    Private Sub ChartYearly()
        Dim ds As DataSet
        ds = GetDataYearly()
        With Form2
            .Chart1.DataSource = ds
            ' Titles(0) below refers to this title, which holds only because the caller clears
            ' Titles beforehand.
            .Chart1.Titles.Add("QSOs by Mode/Year")
            .Chart1.Titles(0).ForeColor = Color.Blue
            .Chart1.Titles(0).Font = New System.Drawing.Font("Arial", 10, FontStyle.Bold)

            For i As Integer = 1 To ds.Tables(0).Columns.Count - 1

                Dim SeriesName As String
                SeriesName = ds.Tables(0).Columns(i).ColumnName
                .Chart1.Series.Add(SeriesName)
                .Chart1.Series(SeriesName).ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
                .Chart1.Series(SeriesName).Label = ""
                .Chart1.Series(SeriesName).Font = New System.Drawing.Font("Arial", 8, FontStyle.Bold)
                .Chart1.Series(SeriesName).XValueMember = ds.Tables(0).Columns(0).ColumnName

                With .Chart1.ChartAreas(0)
                    .AxisX.MajorGrid.Enabled = False
                    .AxisX.MinorGrid.Enabled = False
                End With
                .Chart1.Series(SeriesName).YValueMembers = SeriesName

            Next
            .Chart1.DataBind()

            With .Chart1.ChartAreas(0).AxisX
                ' X labels are spaced five points apart, with the font fitted between 5 and 9
                ' points.
                .Interval = 5
                .IsLabelAutoFit = True
                .LabelAutoFitStyle = Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or
                    Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont

                .LabelAutoFitMaxFontSize = 9
                .LabelAutoFitMinFontSize = 5
                .TitleFont = New System.Drawing.Font("Arial", 10, FontStyle.Bold)
                .TitleForeColor = Color.Black
            End With

            With .Chart1.ChartAreas(0).AxisY
                ' Both Y axes mark every 1000 QSOs.
                .Interval = 1000
                .LabelAutoFitMaxFontSize = 8
                .LabelAutoFitMinFontSize = 5
            End With

            With .Chart1.ChartAreas(0).AxisY2
                .Interval = 1000
                .LabelAutoFitMaxFontSize = 8
                .LabelAutoFitMinFontSize = 5
            End With

            With .Chart1

                ' Seven series, one per count column of GetDataYearly. A change in that column count
                ' must change this list.
                .Series(0)("DrawingStyle") = "Cylinder"
                .Series(1)("DrawingStyle") = "Cylinder"
                .Series(2)("DrawingStyle") = "Cylinder"

                .Series(3)("DrawingStyle") = "Cylinder"
                .Series(4)("DrawingStyle") = "Cylinder"
                .Series(5)("DrawingStyle") = "Cylinder"

                .Series(6)("DrawingStyle") = "Cylinder"
            End With

        End With

    End Sub
    ''' <summary>
    ''' GetDataYearly builds one row per year for the yearly chart.
    ''' </summary>
    Private Function GetDataYearly() As DataSet

        Dim ds1 As New DataSet
        Dim dt1 As New DataTable

        dt1.Columns.Add("Year", System.Type.GetType("System.String"))
        dt1.Columns.Add("CW", System.Type.GetType("System.Int32"))
        dt1.Columns.Add("FT4", System.Type.GetType("System.Int32"))
        dt1.Columns.Add("FT8", System.Type.GetType("System.Int32"))
        dt1.Columns.Add("PSK", System.Type.GetType("System.Int32"))
        dt1.Columns.Add("RTTY", System.Type.GetType("System.Int32"))
        dt1.Columns.Add("SSB", System.Type.GetType("System.Int32"))
        dt1.Columns.Add("Others", System.Type.GetType("System.Int32"))
        ds1.Tables.Add(dt1)

        Dim dr As DataRow

        ' DataGridView1 is sorted newest first, so walking from spanYear - 1 down to 0 yields the
        ' oldest year first. For three year rows, spanYear is 3 and i runs 2, 1, 0.
        For i = spanYear - 1 To 0 Step -1
            dr = ds1.Tables(0).NewRow
            dr.Item(0) = DataGridView1.Rows(i).Cells(0).Value
            dr.Item(1) = DataGridView1.Rows(i).Cells(1).Value
            dr.Item(2) = DataGridView1.Rows(i).Cells(2).Value
            dr.Item(3) = DataGridView1.Rows(i).Cells(3).Value
            dr.Item(4) = DataGridView1.Rows(i).Cells(4).Value
            dr.Item(5) = DataGridView1.Rows(i).Cells(5).Value
            dr.Item(6) = DataGridView1.Rows(i).Cells(6).Value
            dr.Item(7) = DataGridView1.Rows(i).Cells(7).Value
            ds1.Tables(0).Rows.Add(dr)
        Next i
        Return (ds1)
    End Function


    Private Sub ShowChartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowChartToolStripMenuItem.Click
        ' Rows.Count includes the trailing new-entry row, so subtracting one leaves the number of
        ' year rows.
        spanYear = DataGridView1.Rows.Count - 1

        ' ChartYearly adds series by column name, and names must be unique in the collection, so the
        ' old series are removed first. It adds the title too, so the old one goes as well.
        Form2.Chart1.Series.Clear()
        Form2.Chart1.Titles.Clear()

        ChartYearly()
        Form2.Show()

    End Sub

    ''' <summary>
    ''' Clearing the selection after each click keeps the award grids from showing a selected cell.
    ''' </summary>
    Private Sub DataGridView3_MouseUp(sender As Object, e As MouseEventArgs) Handles DataGridView3.MouseUp
        DataGridView3.ClearSelection()
    End Sub

    Private Sub DataGridView4_MouseUp(sender As Object, e As MouseEventArgs) Handles DataGridView4.MouseUp
        DataGridView4.ClearSelection()
    End Sub

    Private Sub DataGridView5_MouseUp(sender As Object, e As MouseEventArgs) Handles DataGridView5.MouseUp
        DataGridView5.ClearSelection()
    End Sub

    Private Sub DataGridView6_MouseUp(sender As Object, e As MouseEventArgs) Handles DataGridView6.MouseUp
        DataGridView6.ClearSelection()
    End Sub

    Private Sub DataGridView7_MouseUp(sender As Object, e As MouseEventArgs) Handles DataGridView7.MouseUp
        DataGridView7.ClearSelection()
    End Sub

    ''' <summary>
    ''' Rebuilds the chart after each click, and GetData reads CheckBox1 to pick all time or the
    ''' selected year.
    ''' </summary>
    Private Sub CheckBox1_Click(sender As Object, e As EventArgs) Handles CheckBox1.Click
        Chart()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_Click(sender As Object, e As EventArgs) Handles DataGridView1.Click
        ' The clicked row in the sorted grid becomes the row the chart reads.
        ' The trailing new-entry row holds no year, so it leaves the chart as it is.
        If DataGridView1.CurrentRow.IsNewRow Then Exit Sub
        posYear = DataGridView1.CurrentCell.RowIndex
        Chart()
    End Sub

    ''' <summary>
    ''' Shows the uncounted records' text and puts the caret at its start.
    ''' </summary>
    Private Sub ShowErrorRecordsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowErrorRecordsToolStripMenuItem.Click
        Form3.TextBox1.Text = strText
        Form3.TextBox1.SelectionStart = 0
        Form3.Show()
    End Sub

    ''' <summary>
    ''' Closes the chart and error windows along with this form.
    ''' </summary>
    Private Sub Form1_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Form2.Close()
        Form3.Close()
    End Sub
End Class
