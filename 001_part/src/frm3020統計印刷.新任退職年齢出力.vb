' Writes three fire-brigade statistics reports as delimited CSV files: new members by age band,
' retirements by length of service and by reason, and members by age and rank with a count of
' women. Each method runs the same sequence. It makes sure the output folder exists and opens a
' timestamped file. It writes a title row, a row echoing the form's search conditions, a blank
' line and column headings, then one detail row per DataTable row with per-row totals computed
' here, and finally grand totals summed across all rows. The db argument is used only to fetch the
' organization name; every count comes from the DataTable the caller supplies.
Option Strict Off
Option Explicit On

Imports TalteVio.BatchExcel
Imports TalteVio.Printing
Imports TalteVio
Imports TalteVio.CASTExcel

Partial Friend Class frm3020統計印刷
    Inherits System.Windows.Forms.Form


    '''--------------------------------------------------------------------
    ''' <summary>
    '''     新任状況　CSVファイル出力 </summary>
    ''' <remarks>
    ''' </remarks>
    '''--------------------------------------------------------------------
    Private Sub 消防団員新任状況出力(ByVal db As MdbAccess, ByVal dtAddRpt As DataTable)

        ' Expects dtAddRpt to hold one row per rank with a 階級名 column and count columns 未満21歳,
        ' 以上21歳 through 以上51歳, and 再入団. A DBNull or non-numeric value makes CInt throw, which ends
        ' the export after Finally closes the partly written file.
        Dim lngRow As Integer = 0
        Dim lngCol As Integer = 0
        ' intDataTmp is one output row: index 0 is the computed new-member total, indices 1–8 are
        ' the eight age bands and index 9 is the re-joiner count. intDataWk keeps running column
        ' sums and relies on new Integer arrays starting at zero.
        Dim intDataTmp(9) As Integer        '作業用
        Dim intDataWk(9) As Integer         '小計データ
        Dim ColTitle() As String = {"入団日付（自）", "入団日付（至）", "市町村名", "消防団名"}
        Dim FileNum As Integer = 0
        Dim CSVDir As String = ""
        Dim CSVFile As String = ""
        Dim OutLine As String = ""

        Try
            ' The output folder sits under the application path, and CreateDirectory also builds
            ' any missing parent folders.
            CSVDir = GetAppPath() & mstrCSVDir

            '=== フォルダがなければ作成 ===
            If Not System.IO.Directory.Exists(CSVDir) Then
                System.IO.Directory.CreateDirectory(CSVDir)
            End If

            CSVFile = gstr消防団名 & "_新任状況"
            ' The timestamp has one-second resolution, so two exports for the same brigade within
            ' the same second get the same name, and OpenMode.Output overwrites the earlier file.
            CSVFile = CSVFile + VB6Format(Now, "yyyyMMddHHmmss") + ".csv"
            ' FreeFile hands out an unused file number for the VB file functions, and that number
            ' is used by every PrintLine call and by FileClose in Finally.
            FileNum = FreeFile()
            FileOpen(FileNum, CSVDir & "\" & CSVFile, OpenMode.Output)

            'タイトル
            OutLine = ""
            ' Cells are joined with mstrDelimit, with a separator between cells but none after the
            ' last one. Every row written in this file follows the same pattern.
            For lngCol = 0 To ColTitle.Length - 1
                OutLine = OutLine & DQ(ColTitle(lngCol))
                If lngCol <> ColTitle.Length - 1 Then
                    OutLine = OutLine & mstrDelimit
                End If
            Next
            PrintLine(FileNum, OutLine)

            '検索条件-----------------------------------------------------------------
            OutLine = ""
            ' The date conditions go through JpnFormat with a Japanese era pattern and are not
            ' wrapped by DQ, unlike the organization and brigade names.
            OutLine = OutLine & JpnFormat(_imdte_入団日付_0.Value, "yyyy/MM/dd", "ggge年M月d日") & mstrDelimit
            OutLine = OutLine & JpnFormat(_imdte_入団日付_1.Value, "yyyy/MM/dd", "ggge年M月d日") & mstrDelimit
            OutLine = OutLine & DQ(GetOrganizationName(db)) & mstrDelimit
            OutLine = OutLine & DQ(gstr消防団名)
            PrintLine(FileNum, OutLine)
            ' The blank line separates the search-condition block from the table below it.
            PrintLine(FileNum, "")

            'カラムタイトル
            Dim rowTitle() As String = {"階級名", "新任団員数", "21歳未満の新任団員数", "21歳以上25歳以下の新任団員数", _
                                        "26歳以上30歳以下の新任団員数", "31歳以上35歳以下の新任団員数", "36歳以上40歳以下の新任団員数", _
                                        "41歳以上45歳以下の新任団員数", "46歳以上50歳以下の新任団員数", "51歳以上の新任団員数", "41歳以上の再入団員数"}
            ' The headings give eleven columns: the rank name plus ten values, matching the 階級名
            ' cell and the ten intDataTmp entries written for each detail row.
            OutLine = ""
            For lngCol = 0 To rowTitle.Length - 1
                OutLine = OutLine & DQ(rowTitle(lngCol))
                If lngCol <> rowTitle.Length - 1 Then
                    OutLine = OutLine & mstrDelimit
                End If
            Next
            PrintLine(FileNum, OutLine)

            '明細行---------------------------------------------------------------------
            For lngRow = 0 To dtAddRpt.Rows.Count - 1

                ' Index 0 is accumulated in place below, so it must be reset for each row;
                ' otherwise one rank's total would carry into the next.
                intDataTmp(0) = 0                                                       '新任団員数
                intDataTmp(1) = CInt(dtAddRpt.Rows(lngRow)("未満21歳"))                 '21歳未満の新任団員数
                intDataTmp(2) = CInt(dtAddRpt.Rows(lngRow)("以上21歳"))                 '21歳以上25歳以下の新任団員数
                intDataTmp(3) = CInt(dtAddRpt.Rows(lngRow)("以上26歳"))                 '26歳以上30歳以下の新任団員数
                intDataTmp(4) = CInt(dtAddRpt.Rows(lngRow)("以上31歳"))                 '31歳以上35歳以下の新任団員数
                intDataTmp(5) = CInt(dtAddRpt.Rows(lngRow)("以上36歳"))                 '36歳以上40歳以下の新任団員数
                intDataTmp(6) = CInt(dtAddRpt.Rows(lngRow)("以上41歳"))                 '41歳以上45歳以下の新任団員数
                intDataTmp(7) = CInt(dtAddRpt.Rows(lngRow)("以上46歳"))                 '46歳以上50歳以下の新任団員数
                intDataTmp(8) = CInt(dtAddRpt.Rows(lngRow)("以上51歳"))                 '51歳以上の新任団員数
                intDataTmp(9) = CInt(dtAddRpt.Rows(lngRow)("再入団"))                   '41歳以上の再入団員数

                '21歳未満〜51歳以上までの集計
                For lngCol = 1 To intDataTmp.Length - 2
                    ' The loop runs from 1 to Length-2, that is indices 1–8, so the total covers
                    ' the eight age bands and leaves out the re-joiner count at index 9. For
                    ' example, bands 2,3,0,1,0,0,0,1 with 4 re-joiners give a total of 7, not 11.
                    intDataTmp(0) = intDataTmp(0) + intDataTmp(lngCol)
                Next

                '階級タイトル
                OutLine = ""
                ' The rank label comes from the table row as-is, and DQ formats it as a text cell;
                ' the counts that follow are written bare.
                OutLine = OutLine & DQ(dtAddRpt.Rows(lngRow)("階級名")) & mstrDelimit

                '項目
                For lngCol = 0 To intDataTmp.Length - 1
                    OutLine = OutLine & intDataTmp(lngCol)
                    If lngCol <> intDataTmp.Length - 1 Then
                        OutLine = OutLine & mstrDelimit
                    End If
                Next

                PrintLine(FileNum, OutLine)             '行出力

                '小計算出
                For lngCol = 0 To intDataTmp.Length - 1
                    ' Sums are taken after the row is printed, using the computed index 0, so the
                    ' totals row's first value equals both the sum of per-rank totals and the sum
                    ' of the band totals.
                    intDataWk(lngCol) = intDataWk(lngCol) + intDataTmp(lngCol)
                Next
            Next

            '合計---------------------------------------------------------------------
            OutLine = ""
            ' With an empty table the detail loop never runs, and the file still gets its headings
            ' plus a totals row of ten zeros.
            OutLine = OutLine & DQ("合計") & mstrDelimit

            For lngCol = 0 To intDataWk.Length - 1
                OutLine = OutLine & intDataWk(lngCol)
                If lngCol <> intDataWk.Length - 1 Then
                    OutLine = OutLine & mstrDelimit
                End If
            Next
            PrintLine(FileNum, OutLine)

        Catch ex As Exception
            ' The exception is passed up to the caller, but Finally still runs first.
            Throw ex
        Finally
            ' FileClose runs on both the normal and the failing path, which releases the file
            ' number. A failure partway through leaves a partly written CSV on disk.
            FileClose(FileNum)
        End Try

    End Sub


    '''--------------------------------------------------------------------
    ''' <summary>
    '''     退職状況　CSVファイル出力 </summary>
    ''' <remarks>
    ''' </remarks>
    '''--------------------------------------------------------------------
    Private Sub 消防団員退職状況出力(ByVal db As MdbAccess, ByVal dtAddRpt As DataTable)

        ' Expects one row per rank with service-length columns 未満5 through 以上30 and reason columns
        ' 自己都合, 定年等, 傷病公務, 傷病その他, 死亡公務, 死亡その他 and 整理統合.
        Dim lngRow As Integer = 0
        Dim lngCol As Integer = 0
        ' intDataTmp is one row of the service table: index 0 is the computed total and indices
        ' 1–7 are the service bands. intDataTtl holds nine reason values, of which indices 2 and 5
        ' are derived subtotals. The two Wk arrays sum each of these across all rows.
        Dim intDataTmp(7) As Integer        '作業用
        Dim intDataTtl(8) As Integer        '作業用
        Dim intDataWk(7) As Integer         '小計データ
        Dim intDataTtlWk(8) As Integer      '小計データ
        Dim ColTitle() As String = {"退職年月日（自）", "退職年月日（至）", "市町村名", "消防団名"}
        Dim FileNum As Integer = 0
        Dim CSVDir As String = ""
        Dim CSVFile As String = ""
        Dim OutLine As String = ""

        Try
            CSVDir = GetAppPath() & mstrCSVDir

            '=== フォルダがなければ作成 ===
            If Not System.IO.Directory.Exists(CSVDir) Then
                System.IO.Directory.CreateDirectory(CSVDir)
            End If

            CSVFile = gstr消防団名 & "_退職状況"
            CSVFile = CSVFile + VB6Format(Now, "yyyyMMddHHmmss") + ".csv"
            FileNum = FreeFile()
            FileOpen(FileNum, CSVDir & "\" & CSVFile, OpenMode.Output)

            'タイトル
            OutLine = ""
            For lngCol = 0 To ColTitle.Length - 1
                OutLine = OutLine & DQ(ColTitle(lngCol))
                If lngCol <> ColTitle.Length - 1 Then
                    OutLine = OutLine & mstrDelimit
                End If
            Next
            PrintLine(FileNum, OutLine)

            '検索条件-----------------------------------------------------------------
            OutLine = ""
            OutLine = OutLine & JpnFormat(_imdte_退職年月日_0.Value, "yyyy/MM/dd", "ggge年M月d日") & mstrDelimit
            OutLine = OutLine & JpnFormat(_imdte_退職年月日_1.Value, "yyyy/MM/dd", "ggge年M月d日") & mstrDelimit
            OutLine = OutLine & DQ(GetOrganizationName(db)) & mstrDelimit
            OutLine = OutLine & DQ(gstr消防団名)
            PrintLine(FileNum, OutLine)
            PrintLine(FileNum, "")

            'カラムタイトル
            Dim rowTitle() As String = {"階級", "退職消防団員数", "在職5年未満", "在職5年以上10年未満", _
                                        "在職10年以上15年未満", "在職15年以上20年未満", "在職20年以上25年未満", _
                                        "在職25年以上30年未満", "在職30年以上"}

            ' The order of rowTitle2 must match intDataTtl indices 0–8, because the reason totals
            ' row is written by position.
            Dim rowTitle2() As String = {"退職事由（自己都合）", "退職事由（定年等）", "退職事由（傷病合計）", _
                                         "退職事由（傷病公務）", "退職事由（傷病その他）", "退職事由（死亡合計）", _
                                         "退職事由（死亡公務）", "退職事由（死亡その他）", "退職事由（整理統合）"}
            OutLine = ""
            ' This heading row has nine cells: the rank plus eight values. The separator test uses
            ' rowTitle2.Length, which equals rowTitle's nine entries, so the row ends without a
            ' trailing delimiter only while both arrays keep the same size.
            For lngCol = 0 To rowTitle.Length - 1
                OutLine = OutLine & DQ(rowTitle(lngCol))
                If lngCol <> rowTitle2.Length - 1 Then
                    OutLine = OutLine & mstrDelimit
                End If
            Next
            PrintLine(FileNum, OutLine)

            '明細行---------------------------------------------------------------------
            For lngRow = 0 To dtAddRpt.Rows.Count - 1

                intDataTmp(0) = 0                                                       '退職消防団員数
                intDataTmp(1) = CInt(dtAddRpt.Rows(lngRow)("未満5"))                    '在職5年未満
                intDataTmp(2) = CInt(dtAddRpt.Rows(lngRow)("以上5"))                    '在職5年以上10年未満
                intDataTmp(3) = CInt(dtAddRpt.Rows(lngRow)("以上10"))                   '在職10年以上15年未満
                intDataTmp(4) = CInt(dtAddRpt.Rows(lngRow)("以上15"))                   '在職15年以上20年未満
                intDataTmp(5) = CInt(dtAddRpt.Rows(lngRow)("以上20"))                   '在職20年以上25年未満
                intDataTmp(6) = CInt(dtAddRpt.Rows(lngRow)("以上25"))                   '在職25年以上30年未満
                intDataTmp(7) = CInt(dtAddRpt.Rows(lngRow)("以上30"))                   '在職30年以上

                '在職5年未満〜30年以上までの集計
                For lngCol = 1 To intDataTmp.Length - 1
                    ' Here the loop runs to Length-1, so all seven service bands (indices 1–7) go
                    ' into index 0. For example, bands 1,0,2,0,0,0,3 give a total of 6.
                    intDataTmp(0) = intDataTmp(0) + intDataTmp(lngCol)
                Next

                intDataTtl(0) = CInt(dtAddRpt.Rows(lngRow)("自己都合"))                 '退職事由（自己都合）
                intDataTtl(1) = CInt(dtAddRpt.Rows(lngRow)("定年等"))                   '退職事由（定年等）
                intDataTtl(2) = 0                                                       '退職事由（傷病合計）
                intDataTtl(3) = CInt(dtAddRpt.Rows(lngRow)("傷病公務"))                 '退職事由（傷病公務）
                intDataTtl(4) = CInt(dtAddRpt.Rows(lngRow)("傷病その他"))               '退職事由（傷病その他）
                intDataTtl(5) = 0                                                       '退職事由（死亡合計）
                intDataTtl(6) = CInt(dtAddRpt.Rows(lngRow)("死亡公務"))                 '退職事由（死亡公務）
                intDataTtl(7) = CInt(dtAddRpt.Rows(lngRow)("死亡その他"))               '退職事由（死亡その他）
                intDataTtl(8) = CInt(dtAddRpt.Rows(lngRow)("整理統合"))                 '退職事由（整理統合）

                ' The subtotals are filled only after their parts are read. For example, 傷病公務 2
                ' and 傷病その他 1 make index 2 equal 3, and index 5 is built the same way from the
                ' death columns.
                intDataTtl(2) = intDataTtl(3) + intDataTtl(4)       '退職事由（傷病合計）
                intDataTtl(5) = intDataTtl(6) + intDataTtl(7)       '退職事由（死亡合計）

                '階級タイトル
                OutLine = ""
                ' Detail rows carry only the service-length figures. Reason figures are never
                ' printed per rank; they are only summed into the single reason row at the end.
                OutLine = OutLine & DQ(dtAddRpt.Rows(lngRow)("階級名")) & mstrDelimit

                '退職消防団員数、在職年数データ
                For lngCol = 0 To intDataTmp.Length - 1
                    OutLine = OutLine & intDataTmp(lngCol)
                    If lngCol <> intDataTmp.Length - 1 Then
                        OutLine = OutLine & mstrDelimit
                    End If
                Next
                PrintLine(FileNum, OutLine)             '行出力

                '小計算出
                For lngCol = 0 To intDataTmp.Length - 1
                    intDataWk(lngCol) = intDataWk(lngCol) + intDataTmp(lngCol)
                Next

                For lngCol = 0 To intDataTtl.Length - 1
                    ' The reason totals include the derived subtotal columns. Because sums of sums
                    ' agree, the totals row's injury and death subtotals still equal the sums of
                    ' their summed parts.
                    intDataTtlWk(lngCol) = intDataTtlWk(lngCol) + intDataTtl(lngCol)
                Next

            Next

            '合計---------------------------------------------------------------------
            OutLine = ""
            OutLine = OutLine & DQ("合計") & mstrDelimit

            '退職消防団員数、在職年数データ
            For lngCol = 0 To intDataWk.Length - 1
                OutLine = OutLine & intDataWk(lngCol)
                If lngCol <> intDataWk.Length - 1 Then
                    OutLine = OutLine & mstrDelimit
                End If
            Next
            PrintLine(FileNum, OutLine)             '行出力
            ' The blank line separates the service table from the reason block that follows.
            PrintLine(FileNum, "")

            '退職事由タイトル
            OutLine = ""
            For lngCol = 0 To rowTitle2.Length - 1
                OutLine = OutLine & DQ(rowTitle2(lngCol))
                If lngCol <> rowTitle2.Length - 1 Then
                    OutLine = OutLine & mstrDelimit
                End If
            Next
            PrintLine(FileNum, OutLine)

            '退職事由----------------------------------------------------------------------
            OutLine = ""
            ' The reason totals row has no label cell, so its nine values line up directly under
            ' the nine rowTitle2 headings.
            For lngCol = 0 To intDataTtlWk.Length - 1
                OutLine = OutLine & intDataTtlWk(lngCol)
                If lngCol <> intDataTtlWk.Length - 1 Then
                    OutLine = OutLine & mstrDelimit
                End If
            Next
            PrintLine(FileNum, OutLine)             '行出力

        Catch ex As Exception
            Throw ex
        Finally
            FileClose(FileNum)
        End Try

    End Sub


    '''--------------------------------------------------------------------
    ''' <summary>
    '''     年齢別団員数　CSVファイル出力 </summary>
    ''' <remarks>
    ''' </remarks>
    '''--------------------------------------------------------------------
    Private Sub 年齢別階級別消防団員数出力(ByVal db As MdbAccess, ByVal dtAddRpt As DataTable)

        ' Expects one row per age group with 年齢名, rank counts 団長 through 団員, a 年齢合計 value, and
        ' matching female columns prefixed with 女.
        Dim lngRow As Integer = 0
        Dim lngCol As Integer = 0
        ' In both arrays, index 0 is the computed subtotal, indices 1–7 are the seven ranks, and
        ' index 8 is 年齢合計 read from the table. Index 8 is not computed here, so it can differ from
        ' index 0 if the source data disagrees.
        Dim intDataTmp(8) As Integer        '作業用
        Dim intDataFemaleTmp(8) As Integer        '作業用
        Dim intDataWk(8) As Integer         '小計データ
        Dim intDataFemaleWk(8) As Integer   '小計データ(うち女性)
        Dim ColTitle() As String = {"基準日", "市町村名", "消防団名"}
        Dim FileNum As Integer = 0
        Dim CSVDir As String = ""
        Dim CSVFile As String = ""
        Dim OutLine As String = ""

        Try
            CSVDir = GetAppPath() & mstrCSVDir

            '=== フォルダがなければ作成 ===
            If Not System.IO.Directory.Exists(CSVDir) Then
                System.IO.Directory.CreateDirectory(CSVDir)
            End If

            CSVFile = gstr消防団名 & "_年齢別・階級別消防団員数"
            CSVFile = CSVFile + VB6Format(Now, "yyyyMMddHHmmss") + ".csv"
            FileNum = FreeFile()
            FileOpen(FileNum, CSVDir & "\" & CSVFile, OpenMode.Output)

            'タイトル
            OutLine = ""
            For lngCol = 0 To ColTitle.Length - 1
                OutLine = OutLine & DQ(ColTitle(lngCol))
                If lngCol <> ColTitle.Length - 1 Then
                    OutLine = OutLine & mstrDelimit
                End If
            Next
            PrintLine(FileNum, OutLine)

            '検索条件-----------------------------------------------------------------
            OutLine = ""
            OutLine = OutLine & JpnFormat(imdte_年齢別基準日.Value, "yyyy/MM/dd", "ggge年M月d日") & mstrDelimit
            OutLine = OutLine & DQ(GetOrganizationName(db)) & mstrDelimit
            OutLine = OutLine & DQ(gstr消防団名)
            PrintLine(FileNum, OutLine)
            PrintLine(FileNum, "")

            'カラムタイトル
            Dim rowTitle() As String = {"年齢", "小計", "小計（うち女性消防団員数）", "年齢別団員数（団長）", "年齢別団員数（副団長）", _
                                        "年齢別団員数（分団長）", "年齢別団員数（副分団長）", "年齢別団員数（部長）", "年齢別団員数（班長）", "年齢別団員数（団員）", "年齢合計"}
            OutLine = ""
            For lngCol = 0 To rowTitle.Length - 1
                OutLine = OutLine & DQ(rowTitle(lngCol))
                If lngCol <> rowTitle.Length - 1 Then
                    OutLine = OutLine & mstrDelimit
                End If
            Next
            PrintLine(FileNum, OutLine)

            '明細行---------------------------------------------------------------------
            For lngRow = 0 To dtAddRpt.Rows.Count - 1

                intDataTmp(0) = 0                                                       '団員数小計
                intDataTmp(1) = CInt(dtAddRpt.Rows(lngRow)("団長"))                     '団長
                intDataTmp(2) = CInt(dtAddRpt.Rows(lngRow)("副団長"))                   '副団長
                intDataTmp(3) = CInt(dtAddRpt.Rows(lngRow)("分団長"))                   '分団長
                intDataTmp(4) = CInt(dtAddRpt.Rows(lngRow)("副分団長"))                 '副分団長
                intDataTmp(5) = CInt(dtAddRpt.Rows(lngRow)("部長"))                     '部長
                intDataTmp(6) = CInt(dtAddRpt.Rows(lngRow)("班長"))                     '班長
                intDataTmp(7) = CInt(dtAddRpt.Rows(lngRow)("団員"))                     '団員
                intDataTmp(8) = CInt(dtAddRpt.Rows(lngRow)("年齢合計"))                 '合計

                '団長〜団員までの集計
                For lngCol = 1 To intDataTmp.Length - 2
                    ' The loop runs from 1 to Length-2, that is indices 1–7, and excludes 年齢合計 at
                    ' index 8. For example, ranks 0,0,1,2,3,4,10 give a subtotal of 20 whatever
                    ' index 8 holds.
                    intDataTmp(0) = intDataTmp(0) + intDataTmp(lngCol)
                Next

                intDataFemaleTmp(0) = 0                                                       '団員数小計（女性）
                intDataFemaleTmp(1) = CInt(dtAddRpt.Rows(lngRow)("女団長"))                   '団長（女性）
                intDataFemaleTmp(2) = CInt(dtAddRpt.Rows(lngRow)("女副団長"))                 '副団長（女性）
                intDataFemaleTmp(3) = CInt(dtAddRpt.Rows(lngRow)("女分団長"))                 '分団長（女性）
                intDataFemaleTmp(4) = CInt(dtAddRpt.Rows(lngRow)("女副分団長"))               '副分団長（女性）
                intDataFemaleTmp(5) = CInt(dtAddRpt.Rows(lngRow)("女部長"))                   '部長（女性）
                intDataFemaleTmp(6) = CInt(dtAddRpt.Rows(lngRow)("女班長"))                   '班長（女性）
                intDataFemaleTmp(7) = CInt(dtAddRpt.Rows(lngRow)("女団員"))                   '団員（女性）
                intDataFemaleTmp(8) = CInt(dtAddRpt.Rows(lngRow)("女年齢合計"))               '合計（女性）

                '団長〜団員（女性）までの集計
                For lngCol = 1 To intDataTmp.Length - 2
                    ' The bound comes from intDataTmp; both arrays have nine entries, so the
                    ' female subtotal is formed from female indices 1–7 in the same way.
                    intDataFemaleTmp(0) = intDataFemaleTmp(0) + intDataFemaleTmp(lngCol)
                Next

                '階級タイトル
                OutLine = ""
                ' The column order differs from the array layout: age name, overall subtotal,
                ' female subtotal, then indices 1–8 of the overall array. The only female figure
                ' in a detail row is its subtotal.
                OutLine = OutLine & DQ(dtAddRpt.Rows(lngRow)("年齢名")) & mstrDelimit                               '年齢
                OutLine = OutLine & intDataTmp(0) & mstrDelimit                                                     '小計
                OutLine = OutLine & intDataFemaleTmp(0) & mstrDelimit                                               'うち女性

                '団長〜合計のデータ
                For lngCol = 1 To intDataTmp.Length - 1
                    OutLine = OutLine & intDataTmp(lngCol)
                    If lngCol <> intDataTmp.Length - 1 Then
                        OutLine = OutLine & mstrDelimit
                    End If
                Next
                PrintLine(FileNum, OutLine)             '行出力

                '小計算出
                For lngCol = 0 To intDataTmp.Length - 1
                    intDataWk(lngCol) = intDataWk(lngCol) + intDataTmp(lngCol)
                Next

                For lngCol = 0 To intDataFemaleTmp.Length - 1
                    ' Female per-rank figures are not printed per age; they are only summed here
                    ' for the closing female totals row.
                    intDataFemaleWk(lngCol) = intDataFemaleWk(lngCol) + intDataFemaleTmp(lngCol)
                Next

            Next

            '合計---------------------------------------------------------------------
            OutLine = ""
            OutLine = OutLine & DQ("合計") & mstrDelimit
            ' The totals row mirrors the detail layout: label, summed subtotal, summed female
            ' subtotal, then the summed rank and 年齢合計 columns.
            OutLine = OutLine & intDataWk(0) & mstrDelimit
            OutLine = OutLine & intDataFemaleWk(0) & mstrDelimit
            '団長〜合計のデータ
            For lngCol = 1 To intDataWk.Length - 1
                OutLine = OutLine & intDataWk(lngCol)
                If lngCol <> intDataTmp.Length - 1 Then
                    OutLine = OutLine & mstrDelimit
                End If
            Next
            PrintLine(FileNum, OutLine)

            '合計（うち女性）---------------------------------------------------------------------
            OutLine = ""
            OutLine = OutLine & DQ("合計（うち女性）") & mstrDelimit
            ' Two dash placeholders fill the subtotal columns so the female rank totals at indices
            ' 1–8 line up under the rank headings; the female grand subtotal already appears in
            ' the row above.
            OutLine = OutLine & DQ("－") & mstrDelimit
            OutLine = OutLine & DQ("－") & mstrDelimit
            '団長〜団員（女性）までの集計
            For lngCol = 1 To intDataFemaleWk.Length - 1
                OutLine = OutLine & intDataFemaleWk(lngCol)
                If lngCol <> intDataTmp.Length - 1 Then
                    OutLine = OutLine & mstrDelimit
                End If
            Next
            PrintLine(FileNum, OutLine)

        Catch ex As Exception
            Throw ex
        Finally
            ' The file is closed whether or not writing succeeded, as in the other two exports.
            FileClose(FileNum)
        End Try

    End Sub

End Class
