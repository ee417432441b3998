Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Returns a cell number in a grid that is filled row by row, seven cells per row, with the 日
    ''' column first. The base cell is 7*(p-1) plus the column (日=1 through 土=7). Columns 1 through
    ''' gw are moved down one row by adding 7. Example: gw=3, p=5, q="火" gives 28+3 = 31, and since
    ''' column 3 &lt;= 3 the result is 38. The result is always 0 or within 1..41. Cell 42 is never
    ''' returned.
    ''' </summary>
    Private Function GetPlace(ByRef p As Short, ByRef q As String) As Integer
        ' Any runtime error jumps to ErrHandler, so the function never throws. A failure and an
        ' unmatched input both come back as 0.
        On Error GoTo ErrHandler
        ' Stays 0 when gw, p or q falls outside the cases below. Callers must treat 0 as "no
        ' cell".
        GetPlace = 0
        ' Only gw values 0 through 6 have a block. Any other value leaves the result at 0. Each
        ' block is the gw=0 table with the first gw columns moved down by 7.
        Select Case gw
            ' No column is shifted, so the cells are exactly 7*(p-1)+column, ranging over 1..35.
            Case 0
                ' Only p values 1 through 5 are mapped, in every gw block. Zero, negative or
                ' larger week numbers give 0.
                Select Case p
                    ' Within any gw block, the seven cells for one p are consecutive, from
                    ' 7*(p-1)+gw+1 through 7*(p-1)+gw+7, and q only picks a position in that run.
                    ' Here gw=0 and p=1 give the run 1..7 starting at 日, so the Case lines follow
                    ' the cell order. p and q are ByRef but never assigned in this function, so
                    ' the caller's variables keep their values.
                    Case 1
                        ' q must equal one of the seven single kanji exactly. Empty strings,
                        ' Nothing, longer strings and other characters give 0. The comparison
                        ' follows the file's Option Compare setting.
                        Select Case q
                            ' Cell 1 can come only from this branch: gw=0, p=1, q="日" gives 7*0+1
                            ' = 1. Every other gw block either shifts 日 or starts its run above 1.
                            Case "日"
                                GetPlace = 1
                            Case "月"
                                GetPlace = 2
                            Case "火"
                                GetPlace = 3
                            Case "水"
                                GetPlace = 4
                            Case "木"
                                GetPlace = 5
                            Case "金"
                                GetPlace = 6
                            Case "土"
                                ' 土 is column 7, so with no shift it ends each row of seven: 7 for
                                ' p=1, and each later p adds 7, up to 35 for p=5.
                                GetPlace = 7
                        End Select
                    ' The second row is the first one plus 7 in every column, 7*1+column, so 日
                    ' gives 8. The same cell 8 is also returned for p=1 and 日 whenever gw is 1 or
                    ' more, so a cell number has one meaning only together with the gw value that
                    ' produced it.
                    Case 2
                        Select Case q
                            Case "日"
                                GetPlace = 8
                            Case "月"
                                GetPlace = 9
                            Case "火"
                                GetPlace = 10
                            Case "水"
                                GetPlace = 11
                            Case "木"
                                GetPlace = 12
                            Case "金"
                                GetPlace = 13
                            Case "土"
                                GetPlace = 14
                        End Select
                    ' Third row: 7*2+column, from 15 for 日 to 21 for 土. The 土 cell for p=3 is 21
                    ' in every gw block from 0 to 6, because 土 is never among the shifted columns.
                    Case 3
                        Select Case q
                            Case "日"
                                GetPlace = 15
                            Case "月"
                                GetPlace = 16
                            Case "火"
                                GetPlace = 17
                            Case "水"
                                GetPlace = 18
                            Case "木"
                                GetPlace = 19
                            Case "金"
                                GetPlace = 20
                            Case "土"
                                GetPlace = 21
                        End Select
                    ' Fourth row: 7*3+column gives 22..28. For example q="水" is column 4, so 21+4
                    ' = 25.
                    Case 4
                        Select Case q
                            Case "日"
                                GetPlace = 22
                            Case "月"
                                GetPlace = 23
                            Case "火"
                                GetPlace = 24
                            Case "水"
                                GetPlace = 25
                            Case "木"
                                GetPlace = 26
                            Case "金"
                                GetPlace = 27
                            Case "土"
                                GetPlace = 28
                        End Select
                    ' p=5 is the last row mapped. With no shift its cells end at 35, which is 5*7.
                    ' Any p of 6 or more matches no Case, so the result stays 0.
                    Case 5
                        Select Case q
                            Case "日"
                                GetPlace = 29
                            Case "月"
                                GetPlace = 30
                            Case "火"
                                GetPlace = 31
                            Case "水"
                                GetPlace = 32
                            Case "木"
                                GetPlace = 33
                            Case "金"
                                GetPlace = 34
                            Case "土"
                                ' With gw=0 the results are exactly the 35 cells 1..35, each
                                ' reached by one (p, q) pair and none repeated.
                                GetPlace = 35
                        End Select
                End Select
            ' Only 日 is shifted, to 8, 15, 22, 29 and 36. Cell 1 is never returned when gw is 1.
            Case 1
                ' The gw=1 block keeps the same five rows, but each run starts one cell later, at
                ' 7*(p-1)+2. For p=1 the run is 2..8: 月 2 through 土 7, then 日 8.
                Select Case p
                    Case 1
                        Select Case q
                            Case "日"
                                ' Worked case: gw=1, p=1, q="日" gives base 7*0+1 = 1. Column 1 <=
                                ' 1, so 7 is added, giving 8.
                                GetPlace = 8
                            Case "月"
                                ' 月 is column 2, above gw=1, so it keeps its base cell 7*0+2 = 2.
                                ' This is the lowest cell gw=1 can return.
                                GetPlace = 2
                            Case "火"
                                GetPlace = 3
                            Case "水"
                                GetPlace = 4
                            Case "木"
                                GetPlace = 5
                            Case "金"
                                GetPlace = 6
                            Case "土"
                                ' 土 keeps 7 under gw=1. That is one below the shifted 日 cell 8, so
                                ' the p=1 run ends on 日 rather than on 土.
                                GetPlace = 7
                        End Select
                    Case 2
                        Select Case q
                            Case "日"
                                ' gw=1, p=2, 日: 7+1+7 = 15. That is the same cell gw=0 gives for
                                ' p=3 and 日.
                                GetPlace = 15
                            Case "月"
                                GetPlace = 9
                            Case "火"
                                GetPlace = 10
                            Case "水"
                                GetPlace = 11
                            Case "木"
                                GetPlace = 12
                            Case "金"
                                GetPlace = 13
                            Case "土"
                                GetPlace = 14
                        End Select
                    Case 3
                        Select Case q
                            Case "日"
                                GetPlace = 22
                            Case "月"
                                GetPlace = 16
                            Case "火"
                                GetPlace = 17
                            Case "水"
                                GetPlace = 18
                            Case "木"
                                GetPlace = 19
                            Case "金"
                                GetPlace = 20
                            Case "土"
                                GetPlace = 21
                        End Select
                    Case 4
                        Select Case q
                            Case "日"
                                GetPlace = 29
                            Case "月"
                                GetPlace = 23
                            Case "火"
                                GetPlace = 24
                            Case "水"
                                GetPlace = 25
                            Case "木"
                                GetPlace = 26
                            Case "金"
                                GetPlace = 27
                            Case "土"
                                GetPlace = 28
                        End Select
                    Case 5
                        Select Case q
                            ' For gw=1 the 35 results are the consecutive cells 2..36, one per (p,
                            ' q) pair, and none are repeated.
                            Case "日"
                                ' 36 lies past the five-row block of 35 cells, so the grid needs a
                                ' sixth row whenever gw is above 0.
                                GetPlace = 36
                            Case "月"
                                GetPlace = 30
                            Case "火"
                                GetPlace = 31
                            Case "水"
                                GetPlace = 32
                            Case "木"
                                GetPlace = 33
                            Case "金"
                                GetPlace = 34
                            Case "土"
                                GetPlace = 35
                        End Select
                End Select
            ' 日 and 月 are shifted. Cells 1 and 2 are never returned, and p=5 reaches 36 and 37.
            Case 2
                ' For gw=2 every run starts at 7*(p-1)+3, so the results are cells 3..37. Each p
                ' covers seven consecutive cells, for example p=2 covers 10..16, from 火 10 to 月
                ' 16.
                Select Case p
                    Case 1
                        Select Case q
                            Case "日"
                                GetPlace = 8
                            Case "月"
                                GetPlace = 9
                            Case "火"
                                ' 火 is column 3, above gw=2, so it is not moved: 7*0+3 = 3, the
                                ' first cell of the p=1 run.
                                GetPlace = 3
                            Case "水"
                                GetPlace = 4
                            Case "木"
                                GetPlace = 5
                            Case "金"
                                GetPlace = 6
                            Case "土"
                                GetPlace = 7
                        End Select
                    Case 2
                        Select Case q
                            Case "日"
                                GetPlace = 15
                            Case "月"
                                GetPlace = 16
                            Case "火"
                                GetPlace = 10
                            Case "水"
                                GetPlace = 11
                            Case "木"
                                GetPlace = 12
                            Case "金"
                                GetPlace = 13
                            Case "土"
                                GetPlace = 14
                        End Select
                    Case 3
                        Select Case q
                            Case "日"
                                GetPlace = 22
                            Case "月"
                                GetPlace = 23
                            Case "火"
                                GetPlace = 17
                            Case "水"
                                GetPlace = 18
                            Case "木"
                                GetPlace = 19
                            Case "金"
                                GetPlace = 20
                            Case "土"
                                GetPlace = 21
                        End Select
                    Case 4
                        Select Case q
                            Case "日"
                                GetPlace = 29
                            Case "月"
                                GetPlace = 30
                            Case "火"
                                GetPlace = 24
                            Case "水"
                                GetPlace = 25
                            Case "木"
                                GetPlace = 26
                            Case "金"
                                GetPlace = 27
                            Case "土"
                                GetPlace = 28
                        End Select
                    Case 5
                        Select Case q
                            Case "日"
                                GetPlace = 36
                            Case "月"
                                ' gw=2, p=5, 月: 28+2 = 30. Column 2 <= 2, so 30+7 = 37, the top
                                ' cell for gw=2.
                                GetPlace = 37
                            Case "火"
                                GetPlace = 31
                            Case "水"
                                GetPlace = 32
                            Case "木"
                                GetPlace = 33
                            Case "金"
                                GetPlace = 34
                            Case "土"
                                GetPlace = 35
                        End Select
                End Select
            ' 日, 月 and 火 are shifted. Cells 1..3 are never returned, and p=5 reaches 36..38.
            Case 3
                ' For gw=3 each run begins at 7*(p-1)+4, so p=1 covers 4..10, p=5 covers 32..38,
                ' and all results lie in 4..38.
                Select Case p
                    Case 1
                        Select Case q
                            Case "日"
                                GetPlace = 8
                            Case "月"
                                GetPlace = 9
                            Case "火"
                                ' gw=3, p=1, 火: column 3 is the last shifted column, so 3+7 = 10,
                                ' which ends the p=1 run.
                                GetPlace = 10
                            Case "水"
                                ' 水 is the first unshifted column when gw is 3, so it opens each
                                ' run: 4, 11, 18, 25 and 32 for p=1 through 5.
                                GetPlace = 4
                            Case "木"
                                GetPlace = 5
                            Case "金"
                                GetPlace = 6
                            Case "土"
                                GetPlace = 7
                        End Select
                    Case 2
                        Select Case q
                            Case "日"
                                GetPlace = 15
                            Case "月"
                                GetPlace = 16
                            Case "火"
                                GetPlace = 17
                            Case "水"
                                GetPlace = 11
                            Case "木"
                                GetPlace = 12
                            Case "金"
                                GetPlace = 13
                            Case "土"
                                GetPlace = 14
                        End Select
                    Case 3
                        Select Case q
                            Case "日"
                                GetPlace = 22
                            Case "月"
                                GetPlace = 23
                            Case "火"
                                GetPlace = 24
                            Case "水"
                                GetPlace = 18
                            Case "木"
                                GetPlace = 19
                            Case "金"
                                GetPlace = 20
                            Case "土"
                                GetPlace = 21
                        End Select
                    Case 4
                        Select Case q
                            Case "日"
                                GetPlace = 29
                            Case "月"
                                GetPlace = 30
                            Case "火"
                                GetPlace = 31
                            Case "水"
                                GetPlace = 25
                            Case "木"
                                GetPlace = 26
                            Case "金"
                                GetPlace = 27
                            Case "土"
                                GetPlace = 28
                        End Select
                    Case 5
                        Select Case q
                            Case "日"
                                GetPlace = 36
                            Case "月"
                                GetPlace = 37
                            Case "火"
                                GetPlace = 38
                            Case "水"
                                GetPlace = 32
                            Case "木"
                                GetPlace = 33
                            Case "金"
                                GetPlace = 34
                            Case "土"
                                GetPlace = 35
                        End Select
                End Select
            ' 日 through 水 are shifted. Cells 1..4 are never returned, and p=5 reaches 36..39.
            Case 4
                ' For gw=4 each run starts at 7*(p-1)+5, so all results lie in 5..39.
                Select Case p
                    Case 1
                        Select Case q
                            Case "日"
                                GetPlace = 8
                            Case "月"
                                GetPlace = 9
                            Case "火"
                                GetPlace = 10
                            Case "水"
                                ' gw=4, p=1, 水: 0+4 = 4, and column 4 <= 4, so 4+7 = 11.
                                GetPlace = 11
                            Case "木"
                                ' 木 is column 5, above gw=4, so it keeps 5 and starts the p=1 run
                                ' 5..11.
                                GetPlace = 5
                            Case "金"
                                GetPlace = 6
                            Case "土"
                                GetPlace = 7
                        End Select
                    Case 2
                        Select Case q
                            Case "日"
                                GetPlace = 15
                            Case "月"
                                GetPlace = 16
                            Case "火"
                                GetPlace = 17
                            Case "水"
                                GetPlace = 18
                            Case "木"
                                GetPlace = 12
                            Case "金"
                                GetPlace = 13
                            Case "土"
                                GetPlace = 14
                        End Select
                    ' gw=4, p=3: the run is 19..25, opened by 木 at 19 and closed by 水 at 25.
                    Case 3
                        Select Case q
                            Case "日"
                                GetPlace = 22
                            Case "月"
                                GetPlace = 23
                            Case "火"
                                GetPlace = 24
                            Case "水"
                                GetPlace = 25
                            Case "木"
                                GetPlace = 19
                            Case "金"
                                GetPlace = 20
                            Case "土"
                                GetPlace = 21
                        End Select
                    Case 4
                        Select Case q
                            Case "日"
                                GetPlace = 29
                            Case "月"
                                GetPlace = 30
                            Case "火"
                                GetPlace = 31
                            Case "水"
                                GetPlace = 32
                            Case "木"
                                GetPlace = 26
                            Case "金"
                                GetPlace = 27
                            Case "土"
                                GetPlace = 28
                        End Select
                    Case 5
                        Select Case q
                            Case "日"
                                GetPlace = 36
                            Case "月"
                                GetPlace = 37
                            Case "火"
                                GetPlace = 38
                            Case "水"
                                ' gw=4, p=5, 水: 28+4+7 = 39, the top cell for gw=4.
                                GetPlace = 39
                            Case "木"
                                GetPlace = 33
                            Case "金"
                                GetPlace = 34
                            Case "土"
                                GetPlace = 35
                        End Select
                End Select
            ' 日 through 木 are shifted, so only 金 and 土 keep their first-row cells 6 and 7 when p
            ' is 1.
            Case 5
                ' For gw=5 the runs start at 7*(p-1)+6, giving cells 6..40 overall. p=1 uses
                ' 6..12.
                Select Case p
                    Case 1
                        Select Case q
                            Case "日"
                                GetPlace = 8
                            Case "月"
                                GetPlace = 9
                            Case "火"
                                GetPlace = 10
                            Case "水"
                                GetPlace = 11
                            Case "木"
                                ' gw=5, p=1, 木: column 5 is not above 5, so 5+7 = 12, the last
                                ' cell of the p=1 run.
                                GetPlace = 12
                            Case "金"
                                ' 金 is one of only two unshifted columns at gw=5, so p=1 returns
                                ' its base cell 6, the lowest cell of this block.
                                GetPlace = 6
                            Case "土"
                                GetPlace = 7
                        End Select
                    Case 2
                        Select Case q
                            Case "日"
                                GetPlace = 15
                            Case "月"
                                GetPlace = 16
                            Case "火"
                                GetPlace = 17
                            Case "水"
                                GetPlace = 18
                            Case "木"
                                GetPlace = 19
                            Case "金"
                                GetPlace = 13
                            Case "土"
                                GetPlace = 14
                        End Select
                    Case 3
                        Select Case q
                            Case "日"
                                GetPlace = 22
                            Case "月"
                                GetPlace = 23
                            Case "火"
                                GetPlace = 24
                            Case "水"
                                GetPlace = 25
                            Case "木"
                                GetPlace = 26
                            Case "金"
                                GetPlace = 20
                            Case "土"
                                GetPlace = 21
                        End Select
                    Case 4
                        Select Case q
                            Case "日"
                                GetPlace = 29
                            Case "月"
                                GetPlace = 30
                            Case "火"
                                GetPlace = 31
                            Case "水"
                                GetPlace = 32
                            Case "木"
                                GetPlace = 33
                            Case "金"
                                GetPlace = 27
                            Case "土"
                                GetPlace = 28
                        End Select
                    Case 5
                        Select Case q
                            Case "日"
                                GetPlace = 36
                            Case "月"
                                GetPlace = 37
                            Case "火"
                                GetPlace = 38
                            Case "水"
                                GetPlace = 39
                            ' 木 is the last shifted column at gw=5, so it holds the top cell of
                            ' the last row's run 34..40.
                            Case "木"
                                ' Highest cell for gw=5: 28+5+7 = 40.
                                GetPlace = 40
                            Case "金"
                                GetPlace = 34
                            Case "土"
                                GetPlace = 35
                        End Select
                End Select
            ' Every column except 土 is shifted. With p=1 only 土 stays in the first row, at cell 7.
            Case 6
                ' gw=6 is the largest shift handled. Runs start at 7*(p-1)+7, so p=1 gives 7..13
                ' and p=5 gives 35..41, and cells 1..6 are never returned here.
                Select Case p
                    Case 1
                        Select Case q
                            Case "日"
                                GetPlace = 8
                            Case "月"
                                GetPlace = 9
                            Case "火"
                                GetPlace = 10
                            Case "水"
                                GetPlace = 11
                            Case "木"
                                GetPlace = 12
                            Case "金"
                                GetPlace = 13
                            Case "土"
                                ' 土 is column 7, which is never at or below gw in any block, so it
                                ' returns 7 here. That is the lowest cell for gw=6 and its only
                                ' first-row cell.
                                GetPlace = 7
                        End Select
                    Case 2
                        Select Case q
                            Case "日"
                                GetPlace = 15
                            Case "月"
                                GetPlace = 16
                            Case "火"
                                GetPlace = 17
                            Case "水"
                                GetPlace = 18
                            Case "木"
                                GetPlace = 19
                            Case "金"
                                GetPlace = 20
                            Case "土"
                                ' gw=6, p=2, 土: 7+7 = 14 with no shift, one below the shifted 日
                                ' cell 15 for the same p.
                                GetPlace = 14
                        End Select
                    Case 3
                        Select Case q
                            Case "日"
                                GetPlace = 22
                            Case "月"
                                GetPlace = 23
                            Case "火"
                                GetPlace = 24
                            Case "水"
                                GetPlace = 25
                            Case "木"
                                GetPlace = 26
                            Case "金"
                                GetPlace = 27
                            Case "土"
                                GetPlace = 21
                        End Select
                    Case 4
                        Select Case q
                            Case "日"
                                GetPlace = 29
                            Case "月"
                                GetPlace = 30
                            Case "火"
                                GetPlace = 31
                            Case "水"
                                GetPlace = 32
                            Case "木"
                                GetPlace = 33
                            Case "金"
                                GetPlace = 34
                            Case "土"
                                GetPlace = 28
                        End Select
                    Case 5
                        Select Case q
                            Case "日"
                                GetPlace = 36
                            Case "月"
                                GetPlace = 37
                            Case "火"
                                GetPlace = 38
                            Case "水"
                                GetPlace = 39
                            Case "木"
                                ' gw=6, p=5, 木: 28+5+7 = 40.
                                GetPlace = 40
                            Case "金"
                                ' Highest cell the function can return: 28+6+7 = 41. 土 is never
                                ' shifted, so column 7 of the sixth row is never used.
                                GetPlace = 41
                            Case "土"
                                ' 土 for p=5 is 35 in every gw block. Here it starts the last run
                                ' 35..41 instead of ending it.
                                GetPlace = 35
                        End Select
                End Select
        End Select
        ' Without this exit, a successful lookup would fall through into ErrHandler and be reset
        ' to 0.
        Exit Function
' Control reaches this label only through the On Error jump, because the Exit Function above stops
' normal flow from falling through. After the reset and Err.Clear, End Function returns normally,
' so the caller receives 0 and no raised error.
ErrHandler:
        ' The result is forced back to 0 even if a cell had already been assigned before the
        ' error.
        GetPlace = 0
        ' Clears the error so it is not left in Err for code that runs after this function
        ' returns.
        Err.Clear()
    End Function
End Class
