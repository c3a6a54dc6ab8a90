' Shared helpers for the forms: half-width kana checks and normalisation, date formatting and era
' conversion, Shift_JIS byte slicing, control lookup and database version checks. gs_階級算出作成 merges
' the global service and exclusion period arrays into date-ordered rows of the T_階級算出 table. It
' then derives month counts and retirement and re-entry flags, and sets month totals, gdte最終退職日
' and gint帳票階級コード. gs_請求基礎階級取得 runs after it, reading those rows and gdte最終退職日 to choose gint退職階級
' through gs_使用区分. Both rely on DataTableSql, which swaps a table variable for a filtered, sorted
' copy.
Imports System.Data.OleDb
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Editors.Fields

Module bas共通処理

    Public Const PasswordDBFile = "password\password.accdb"

    Public Const DefaultDBFile = "default\default.accdb"

    ''' <summary>
    ''' Major version digit that gs_DBVersionCheckAutoConv treats as convertible: a database whose
    ''' version text starts with 1 yields Conv instead of ErrVer.
    ''' </summary>
    Public Const BeforeMajorVersion = 1

#Region "列挙型"

    Public Enum CONV_ACTION_PLACE
        frm0010
        frm9999
    End Enum

    ''' <summary>
    ''' Outcome codes of gs_DBVersionCheckAutoConv. ErrSys is returned for exceptions while
    ''' connecting or reading. ErrVer is returned when the version row is missing or its major digit
    ''' matches neither BeforeMajorVersion nor the application's major version.
    ''' </summary>
    Public Enum AUTO_CONV_CHECK_VALUE
        Success = 0     '成功
        Conv = 1        'データコンバート必要
        ErrVer = 2      'バージョンエラー
        ErrSys = 3      '内部エラー
    End Enum

#End Region

#Region "日付フォーマット定数"
    ''' <summary>
    ''' Patterns for VB6Format. The zero-padded forms such as yyyy/MM/dd and yyyy/MM give strings
    ''' whose text order matches date order, which gs_階級算出作成 relies on when it compares formatted
    ''' dates with &lt; and =.
    ''' </summary>
    Public Const FORMAT_DATETIME = "yyyyMMddHHmmss" 'システム記録
    Public Const FORMAT_DATETIME2 = "yyyy/MM/dd HH:mm:ss" 'システム記録
    Public Const FORMAT_YMD = "yyyyMMdd" 'システム記録
    Public Const FORMAT_YMD2 = "yyyy/MM/dd" 'システム記録
    Public Const FORMAT_YMD3 = "yyyy年MM月dd日"
    Public Const FORMAT_YMD4 = "yyyy年M月d日"
    Public Const FORMAT_MDY = "M/d/yyyy"
    Public Const FORMAT_MDY2 = "MM/dd/yyyy"
    Public Const FORMAT_YM = "yyyyMM" 'システム記録
    Public Const FORMAT_YM2 = "yyyy/MM" 'システム記録
    Public Const FORMAT_YM3 = "yyyyM"
    Public Const FORMAT_YM4 = "yyyy/M" 'システム記録
    Public Const FORMAT_MD = "MMdd" 'システム記録
    Public Const FORMAT_MD2 = "MM/dd" 'システム記録
    Public Const FORMAT_Y = "yyyy" 'システム記録
    Public Const FORMAT_M = "MM"
    Public Const FORMAT_D = "dd"
    ''' <summary>
    ''' Number patterns: VB6Format(1234567, FORMAT_MARK) gives 1,234,567 with the culture's group
    ''' separator, and 0 gives 0. Both patterns produce the same text, since only the last digit
    ''' place is mandatory.
    ''' </summary>
    Public Const FORMAT_MARK = "###,##0" 'システム記録
    Public Const FORMAT_MARK2 = "#,##0" 'システム記録
    ''' <summary>
    ''' Era patterns meant for JpnFormat. SetJpnFormat turns a run of g into an era field (one g
    ''' gives pattern D, two give G, three or more give S) and a run of e or E into an era-year
    ''' field. Every other character becomes a literal, so FORMAT_G3EMD becomes era, era year, 年,
    ''' month, 月, day, 日.
    ''' </summary>
    Public Const FORMAT_GE2M2D2 = "gee/MM/dd"
    Public Const FORMAT_G3EMDHM = "ggge年M月d日 H時m分"
    Public Const FORMAT_G3EM2D2 = "ggge年M月d日"
    Public Const FORMAT_G3EM2D2_3 = "ggge年MM月dd日"
    Public Const FORMAT_G3EM2D2_2 = "ggge・MM・dd"
    Public Const FORMAT_G3EMD = "ggge年M月d日"
    Public Const FORMAT_G3E = "ggge"
    Public Const FORMAT_G3E2 = "ggge年度" 'システム記録
    Public Const FORMAT_G3E_2 = "ggge年" 'システム記録
    '--------------------------------------------------------------------
#End Region


    '----------------------------------------------------------------------------------------
    ' 機能      : 全銀使用文字のみ入力可能文字に再チェックをする
    '----------------------------------------------------------------------------------------
    Public Function ffbln_全銀入力チェック(ByVal vstr変換前 As String,
                                     ByRef vstr変換後 As String) As Boolean

        ' Returns True as soon as a character outside the allowed set is found, and False when
        ' every character passes. The normalised text is handed back through vstr変換後 in both
        ' cases, so a caller can show or store the cleaned value even after a rejection.
        Const PROCEDURE_NAME As String = "ffbln_全銀入力チェック"

        Dim str半角変換 As String
        Dim int文字工程 As Integer, str全銀文字 As String

        Try
            ' Upper-cases and trims first, so abc is checked as ABC and leading or trailing spaces
            ' never cause a rejection.
            vstr変換後 = Trim(StrConv(vstr変換前, VbStrConv.Uppercase))                         '小文字
            ' Small half-width kana are folded to their full-size forms and the long-vowel mark to
            ' a hyphen, because those characters lie outside the ｱ to ﾟ range tested below; e.g.
            ' ｼｮｯﾌﾟ becomes ｼﾖﾂﾌﾟ and passes.
            vstr変換後 = Replace(vstr変換後, "ｧ", "ｱ")
            vstr変換後 = Replace(vstr変換後, "ｨ", "ｲ")
            vstr変換後 = Replace(vstr変換後, "ｩ", "ｳ")
            vstr変換後 = Replace(vstr変換後, "ｪ", "ｴ")
            vstr変換後 = Replace(vstr変換後, "ｫ", "ｵ")
            vstr変換後 = Replace(vstr変換後, "ｯ", "ﾂ")
            vstr変換後 = Replace(vstr変換後, "ｬ", "ﾔ")
            vstr変換後 = Replace(vstr変換後, "ｭ", "ﾕ")
            vstr変換後 = Replace(vstr変換後, "ｮ", "ﾖ")
            vstr変換後 = Replace(vstr変換後, "ｰ", "-")

            ' The default result is False (everything allowed); only the Case Else branch flips
            ' it.
            ffbln_全銀入力チェック = False

            ' Len of an empty string is 0, so empty or all-space input skips the loop and returns
            ' False.
            For int文字工程 = 1 To Len(vstr変換後)                                              '文字数分ループ
                str全銀文字 = Mid(vstr変換後, int文字工程, 1)                                       '入力文字取得
                ' Select Case True runs the first Case whose test is True; the empty branches
                ' simply accept the character and move on.
                Select Case True
                    Case str全銀文字 = " ", str全銀文字 = "("                                       '使用文字チェック
                    Case str全銀文字 = ")"
                    ' With character-code comparison this range covers the comma, hyphen, period
                    ' and slash; the hyphen is also what ｰ was turned into above.
                    Case str全銀文字 >= "," And str全銀文字 <= "/"
                    Case str全銀文字 >= "0" And str全銀文字 <= "9"
                    Case str全銀文字 >= "A" And str全銀文字 <= "Z"
                    Case str全銀文字 = "\"
                    Case str全銀文字 = "｢"
                    Case str全銀文字 = "｣"
                    Case str全銀文字 = "ｦ"
                    ' Covers the full-size half-width kana from ｱ up to the voiced and semi-voiced
                    ' marks, so ﾞ and ﾟ written as separate characters pass.
                    Case str全銀文字 >= "ｱ" And str全銀文字 <= "ﾟ"
                    Case Else
                        ffbln_全銀入力チェック = True                                               '終了フラグON
                End Select
                ' A True Boolean converts to -1, so this stops at the first rejected character;
                ' e.g. ABC東京 is rejected at its fourth character.
                If ffbln_全銀入力チェック = -1 Then Exit For
            Next

        Catch ex As Exception
            ' Exceptions are logged and not rethrown; the function then returns whatever flag
            ' value had been set so far.
            gs_システムエラー処理("共通処理", ex.TargetSite.Name, False, "")
            Exit Function
        End Try


    End Function

    '----------------------------------------------------------------------------------------
    ' 機能      : 画面ヘッダー作成処理
    ' 関数名    : gs_画面ヘッダー作成
    ' 引数      : 作成フォーム
    '----------------------------------------------------------------------------------------
    Public Sub gs_画面ヘッダー作成(ByVal vfrm画面名称 As Form)

        ' Both labels are found by name among the form's top-level controls. If either is missing,
        ' FindControl returns Nothing and the property assignment throws, and that exception is
        ' rethrown to the caller.
        Const PROCEDURE_NAME As String = "gs_画面ヘッダー作成"

        Dim lbl消防団名 As Label

        Try

            '-------------------------------------------
            '   消防団名作成
            '------------------------------------------
            lbl消防団名 = FindControl(vfrm画面名称, "lbl_消防団名")
            ' Shows the global 消防団名 trimmed. gs_変更灰色 then puts the message label back to the
            ' normal control colour, undoing a red state set by gs_変更赤色.
            lbl消防団名.Text = Trim(gstr消防団名)
            gs_変更灰色(vfrm画面名称)

            ' The same variable is reused for the message label, whose text is cleared for the new
            ' screen.
            lbl消防団名 = FindControl(vfrm画面名称, "lbl_メッセージ")
            lbl消防団名.Text = ""
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    '----------------------------------------------------------------------------------------
    ' 機能      : フォームセンター処理プロシージャ
    ' 関数名    : gs_センターフォーム
    ' 引数      : 作成フォーム名
    ' 機能説明  : 指定フォームをセンター位置に配置する
    '----------------------------------------------------------------------------------------
    Public Sub gs_センターフォーム(ByRef vfrm画面名称 As Form)

        Const PROCEDURE_NAME As String = "gs_センターフォーム"

        Dim int画面幅X As Integer
        Dim int画面幅Y As Integer

        Dim int表示位置X As Integer
        Dim int表示位置Y As Integer
        Try

            ' The working area is the screen minus taskbars and docked toolbars; only its width
            ' and height are used.
            With SystemInformation.WorkingArea
                int画面幅X = .Width
                int画面幅Y = .Height
            End With

            With vfrm画面名称
                ' Integer division halves the spare space; e.g. a 1920x1040 working area and an
                ' 800x600 form give the location (560, 220). A form larger than the area would get
                ' a negative offset, so each axis is clamped to 0.
                int表示位置X = (int画面幅X - .Width) \ 2
                If int表示位置X < 0 Then int表示位置X = 0
                int表示位置Y = (int画面幅Y - .Height) \ 2
                If int表示位置Y < 0 Then int表示位置Y = 0
                .Location = New Point(int表示位置X, int表示位置Y)
            End With

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the caller's table variable with a new table of the same schema that holds only the
    ''' rows matching Filter, in Sort order. Rows are copied, so the table the variable used to
    ''' point at keeps its rows. An empty Filter selects every row, and a Nothing table is left
    ''' alone. Mode is appended after Sort, so it governs only the last column named in Sort.
    ''' </summary>
    Public Sub DataTableSql(ByRef dt As DataTable, Filter As String, Sort As String, Optional Mode As String = "ASC")
        Dim dr() As DataRow = Nothing
        Dim ret As DataTable = Nothing

        Try
            If dt Is Nothing Then Exit Sub

            '条件にひょうじする
            If Sort = "" Then
                ' With no sort column, Select returns the matching rows in the table's own order.
                dr = dt.Select(Filter)
            Else
                dr = dt.Select(Filter, Sort & " " & Mode)
            End If

            ' Clone copies the columns and constraints but no rows; ImportRow then brings each
            ' selected row over with its values and row state.
            ret = dt.Clone()


            Dim row As DataRow
            For Each row In dr
                ret.ImportRow(row)
            Next
            ' Because dt is ByRef, every caller that re-sorts through this helper holds a
            ' different DataTable object from then on.
            dt = ret
        Catch ex As Exception
            Throw ex
        Finally
            If Not dt Is Nothing Then ret.Dispose()
            ret = Nothing '変数開放
        End Try

    End Sub

    ''' <summary>
    ''' Builds T_階級算出 from two global period lists. Service periods are gint勤務階級コード, gdte勤務自勤務期間 and
    ''' gdte勤務至勤務期間; exclusion periods are gint除算除算コード, gdte除算自除算年月日 and gdte除算至除算年月日. Both lists
    ''' are read from index 1 and end at a 999 code, and both must be in date order with their 999
    ''' entries present. Rows with 区分フラグ True are service rows, False exclusion rows. The phases
    ''' merge the lists, split crossing exclusions, count months, propagate flags, recount, shift
    ''' boundary months and total.
    ''' </summary>
    Public Sub gs_階級算出作成(ByRef ds As DataSet)
        Dim L_BLN_ブレイクフラグ As Boolean
        Dim L_BLN_再入団時フラグ As Boolean, L_BLN_削除フラグ As Boolean
        Dim L_BLN_勤務フラグ As Boolean, L_BLN_除算フラグ As Boolean, L_BLN_区分フラグ As Boolean
        Dim L_DTE_直近退職日 As Date, L_DTE_前退職年月日 As Date
        Dim L_DTE_自 As Date, L_DTE_日付用 As Date, L_DTE_前至日 As Date
        Dim L_DTE_至 As Date
        Dim L_INT_勤務ｶｳﾝﾄ As Integer, L_INT_除算ｶｳﾝﾄ As Integer, L_INT_除算コード As Integer
        Dim L_INT_月数 As Integer, L_INT_明細カウント As Integer, L_INT_開始位置 As Integer
        Dim L_INT_終了位置 As Integer, L_INT_階判断 As Integer
        Dim L_INT_明細カウント2 As Integer, L_INT_月数計算用 As Integer, L_INT_合計月数 As Integer
        Dim dt選択 As DataTable
        Dim drow選択 As DataRow
        Dim lngcnt As Integer

        dt選択 = Nothing
        drow選択 = Nothing

        Try


            ' dt選択 starts as the DataSet's own table, but the first DataTableSql call swaps it for
            ' a copy, which is why the finished rows are imported back into ds further down.
            dt選択 = ds.Tables("T_階級算出")

            dt選択.Clear()
            lngcnt = 0
            Try
                ' Seeding the covered-until date with the day before the first service start makes
                ' the first row's 自 equal that start.
                L_DTE_前退職年月日 = DateAdd("d", -1, gdte勤務自勤務期間(1))
                L_INT_勤務ｶｳﾝﾄ = 1
                L_INT_除算ｶｳﾝﾄ = 1
                L_BLN_再入団時フラグ = gbln勤務再入団フラグ(L_INT_勤務ｶｳﾝﾄ)

                ' Phase 1 merges the two lists, advancing whichever list's current period comes
                ' first; it ends only when both lists are at their 999 entries.
                Do Until gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ) = 999 And
                         gint除算除算コード(L_INT_除算ｶｳﾝﾄ) = 999

                    ' Case A: no exclusions are left, or the service period ends before the next
                    ' exclusion starts, so the whole period becomes one service row. The dates are
                    ' compared as zero-padded yyyy/MM/dd strings.
                    If gint除算除算コード(L_INT_除算ｶｳﾝﾄ) = 999 Or
                        VB6Format(gdte勤務至勤務期間(L_INT_勤務ｶｳﾝﾄ), FORMAT_YMD2) <
                        VB6Format(gdte除算自除算年月日(L_INT_除算ｶｳﾝﾄ), FORMAT_YMD2) Then
                        drow選択 = dt選択.NewRow()
                        drow選択("区分フラグ") = True
                        drow選択("区分フラグ") = True
                        drow選択("階級コード") = gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ)
                        drow選択("再入団フラグ") = L_BLN_再入団時フラグ
                        ' A period that overlaps dates already covered by an earlier row starts
                        ' the day after them; e.g. a covered-until date of 2006/03/31 turns a
                        ' start of 2000/04/01 into 2006/04/01.
                        If gdte勤務自勤務期間(L_INT_勤務ｶｳﾝﾄ) <= L_DTE_前退職年月日 Then
                            drow選択("自") = DateAdd("d", 1, L_DTE_前退職年月日)
                        Else
                            drow選択("自") = gdte勤務自勤務期間(L_INT_勤務ｶｳﾝﾄ)     '空白補完？
                        End If

                        drow選択("至") = gdte勤務至勤務期間(L_INT_勤務ｶｳﾝﾄ)
                        drow選択("退職フラグ") = gbln勤務退職フラグ(L_INT_勤務ｶｳﾝﾄ)
                        drow選択("除算コード") = 999
                        drow選択("月数") = 0
                        dt選択.Rows.Add(drow選択)
                        ' Moving to the next period also reads that period's re-entry flag, which
                        ' the next service row will carry.
                        L_DTE_前退職年月日 = gdte勤務至勤務期間(L_INT_勤務ｶｳﾝﾄ)
                        L_INT_勤務ｶｳﾝﾄ = L_INT_勤務ｶｳﾝﾄ + 1
                        L_BLN_再入団時フラグ = gbln勤務再入団フラグ(L_INT_勤務ｶｳﾝﾄ)

                    ElseIf gdte勤務自勤務期間(L_INT_勤務ｶｳﾝﾄ) = gdte除算自除算年月日(L_INT_除算ｶｳﾝﾄ) _
                  Or DateAdd("d", 1, L_DTE_前退職年月日) = gdte除算自除算年月日(L_INT_除算ｶｳﾝﾄ) Then

                        drow選択 = dt選択.NewRow()
                        drow選択("区分フラグ") = False
                        ' Exclusion code 8 keeps the service period's rank; every other code gets
                        ' rank 9, which later phases treat as a plain exclusion.
                        If gint除算除算コード(L_INT_除算ｶｳﾝﾄ) = 8 Then
                            drow選択("階級コード") = gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ)
                        Else
                            drow選択("階級コード") = 9
                        End If
                        drow選択("再入団フラグ") = False
                        drow選択("自") = gdte除算自除算年月日(L_INT_除算ｶｳﾝﾄ)
                        drow選択("至") = gdte除算至除算年月日(L_INT_除算ｶｳﾝﾄ)
                        drow選択("退職フラグ") = False
                        drow選択("除算コード") = gint除算除算コード(L_INT_除算ｶｳﾝﾄ)
                        drow選択("月数") = 0
                        dt選択.Rows.Add(drow選択)

                        ' Service periods ending on or before the exclusion end are fully covered
                        ' and skipped; a retirement in a skipped period picks up the next period's
                        ' re-entry flag. The loop stops at the first period reaching past the
                        ' exclusion, or at the 999 entry.
                        Do Until gdte勤務至勤務期間(L_INT_勤務ｶｳﾝﾄ) > gdte除算至除算年月日(L_INT_除算ｶｳﾝﾄ) _
                     Or gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ) = 999
                            L_INT_勤務ｶｳﾝﾄ = L_INT_勤務ｶｳﾝﾄ + 1
                            If gbln勤務退職フラグ(L_INT_勤務ｶｳﾝﾄ - 1) Then
                                L_BLN_再入団時フラグ = gbln勤務再入団フラグ(L_INT_勤務ｶｳﾝﾄ)
                            End If
                            If gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ) = 999 Then Exit Do
                        Loop
                        ' The exclusion end becomes the covered-until date, so the next service
                        ' row starts the day after it.
                        L_DTE_前退職年月日 = gdte除算至除算年月日(L_INT_除算ｶｳﾝﾄ)
                        L_INT_除算ｶｳﾝﾄ = L_INT_除算ｶｳﾝﾄ + 1
                    Else
                        drow選択 = dt選択.NewRow()
                        drow選択("区分フラグ") = True
                        drow選択("階級コード") = gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ)
                        drow選択("再入団フラグ") = L_BLN_再入団時フラグ
                        ' The re-entry flag is used up by this first piece, so the rest of the
                        ' same period does not repeat it.
                        If L_BLN_再入団時フラグ Then
                            L_BLN_再入団時フラグ = False
                        End If
                        If gdte勤務自勤務期間(L_INT_勤務ｶｳﾝﾄ) <= L_DTE_前退職年月日 Then
                            drow選択("自") = DateAdd("d", 1, L_DTE_前退職年月日)
                        Else
                            drow選択("自") = gdte勤務自勤務期間(L_INT_勤務ｶｳﾝﾄ)     '空白補完？
                        End If
                        ' The service piece ends the day before the exclusion starts; an exclusion
                        ' from 2005/04/01 ends the piece on 2005/03/31.
                        drow選択("至") = DateAdd("d", -1, gdte除算自除算年月日(L_INT_除算ｶｳﾝﾄ))     '空白補完？

                        ' The piece is marked retired only when the exclusion reaches the end of
                        ' the service period; when service continues after the exclusion, the
                        ' retirement stays with the later piece.
                        If VB6Format(gdte除算至除算年月日(L_INT_除算ｶｳﾝﾄ), FORMAT_YMD2) <
                           VB6Format(gdte勤務至勤務期間(L_INT_勤務ｶｳﾝﾄ), FORMAT_YMD2) Then
                            drow選択("退職フラグ") = False
                        Else
                            drow選択("退職フラグ") = gbln勤務退職フラグ(L_INT_勤務ｶｳﾝﾄ)
                        End If
                        drow選択("除算コード") = 999
                        drow選択("月数") = 0
                        dt選択.Rows.Add(drow選択)
                        drow選択 = dt選択.NewRow()
                        drow選択("区分フラグ") = False
                        drow選択("階級コード") = 9
                        drow選択("再入団フラグ") = False
                        drow選択("自") = gdte除算自除算年月日(L_INT_除算ｶｳﾝﾄ)
                        drow選択("至") = gdte除算至除算年月日(L_INT_除算ｶｳﾝﾄ)
                        drow選択("退職フラグ") = False
                        drow選択("除算コード") = gint除算除算コード(L_INT_除算ｶｳﾝﾄ)
                        drow選択("月数") = 0
                        dt選択.Rows.Add(drow選択)
                        ' This is the same skipping of fully covered periods as in Case B, so a
                        ' period that ends inside the exclusion produces no service row.
                        Do Until gdte勤務至勤務期間(L_INT_勤務ｶｳﾝﾄ) > gdte除算至除算年月日(L_INT_除算ｶｳﾝﾄ) _
                           Or gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ) = 999
                            L_INT_勤務ｶｳﾝﾄ = L_INT_勤務ｶｳﾝﾄ + 1
                            If gbln勤務退職フラグ(L_INT_勤務ｶｳﾝﾄ - 1) Then
                                L_BLN_再入団時フラグ = gbln勤務再入団フラグ(L_INT_勤務ｶｳﾝﾄ)
                            End If
                            If gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ) = 999 Then Exit Do
                        Loop
                        L_DTE_前退職年月日 = gdte除算至除算年月日(L_INT_除算ｶｳﾝﾄ)
                        L_INT_除算ｶｳﾝﾄ = L_INT_除算ｶｳﾝﾄ + 1
                    End If
                Loop

            Catch ex As Exception
                Throw ex
            End Try

            Try
                L_BLN_削除フラグ = False

                ' Phase 2 re-sorts by start date and splits any exclusion row whose end lies in a
                ' later service period than its start.
                DataTableSql(dt選択, "", "自", "ASC")

                '再入団日付の判定
                lngcnt = 0
                ' An empty table skips the split pass.
                If dt選択.Rows.Count <> 0 Then

                    Do Until dt選択.Rows.Count = lngcnt

                        ' For each exclusion row, the service period containing its start is
                        ' found. If the row's end lies outside that period, the row is cut at the
                        ' period end. A second row then runs from the next period's start to the
                        ' old end, with the same rank and exclusion code.
                        If dt選択.Rows(lngcnt)("区分フラグ") = False Then

                            L_INT_勤務ｶｳﾝﾄ = 1
                            Do Until gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ) = 999
                                If dt選択.Rows(lngcnt)("自") >= gdte勤務自勤務期間(L_INT_勤務ｶｳﾝﾄ) And
                                   dt選択.Rows(lngcnt)("自") <= gdte勤務至勤務期間(L_INT_勤務ｶｳﾝﾄ) Then
                                    If dt選択.Rows(lngcnt)("至") >= gdte勤務自勤務期間(L_INT_勤務ｶｳﾝﾄ) And
                                        dt選択.Rows(lngcnt)("至") <= gdte勤務至勤務期間(L_INT_勤務ｶｳﾝﾄ) Then
                                    Else
                                        ' L_INT_除算ｶｳﾝﾄ is reused here as an index into the service
                                        ' arrays, pointing at the period after the one holding the
                                        ' start. The Do runs at most once because of its Exit Do;
                                        ' when that next period is the 999 entry, no split is
                                        ' made.
                                        L_INT_除算ｶｳﾝﾄ = L_INT_勤務ｶｳﾝﾄ + 1
                                        Do Until gint勤務階級コード(L_INT_除算ｶｳﾝﾄ) = 999

                                            L_INT_開始位置 = dt選択.Rows(lngcnt)("階級コード")
                                            L_INT_除算コード = dt選択.Rows(lngcnt)("除算コード")
                                            L_DTE_日付用 = gdte勤務自勤務期間(L_INT_除算ｶｳﾝﾄ)
                                            L_DTE_至 = dt選択.Rows(lngcnt)("至")
                                            ' The current row is cut back to the period end before
                                            ' the new piece is added, so the two pieces never
                                            ' overlap.
                                            dt選択.Rows(lngcnt)("至") = gdte勤務至勤務期間(L_INT_勤務ｶｳﾝﾄ)
                                            drow選択 = dt選択.NewRow()
                                            drow選択("区分フラグ") = False
                                            drow選択("階級コード") = L_INT_開始位置
                                            drow選択("再入団フラグ") = False
                                            drow選択("自") = L_DTE_日付用
                                            drow選択("至") = L_DTE_至
                                            drow選択("退職フラグ") = False
                                            drow選択("除算コード") = L_INT_除算コード
                                            drow選択("月数") = 0
                                            dt選択.Rows.Add(drow選択)
                                            L_BLN_削除フラグ = True
                                            Exit Do
                                        Loop
                                    End If
                                End If
                                If L_BLN_削除フラグ Then Exit Do
                                L_INT_勤務ｶｳﾝﾄ = L_INT_勤務ｶｳﾝﾄ + 1
                            Loop
                        End If

                        ' After a split the table is re-sorted and the scan restarts from row 0,
                        ' so the new piece is checked too and split again if it still crosses a
                        ' period end.
                        If L_BLN_削除フラグ Then
                            DataTableSql(dt選択, "", "自", "ASC")
                            lngcnt = 0
                            L_BLN_削除フラグ = False
                        Else
                            lngcnt = lngcnt + 1
                        End If
                    Loop
                End If
            Catch ex As Exception
                Throw ex
            End Try
            Try
                '最終退職日の書き出し
                DataTableSql(dt選択, "", "自", "DESC")
                lngcnt = 0
                Do Until dt選択.Rows.Count = lngcnt
                    If dt選択.Rows(lngcnt)("区分フラグ") = True Then
                        Exit Do
                    End If
                    lngcnt = lngcnt + 1
                Loop

                If dt選択.Rows.Count <> lngcnt Then

                    gdte最終退職日 = dt選択.Rows(lngcnt)("至")
                    DataTableSql(dt選択, "", "自", "ASC")
                    lngcnt = 0
                    L_INT_勤務ｶｳﾝﾄ = 1
                    L_INT_除算ｶｳﾝﾄ = 1
                    ' Service periods are grouped from the current index up to the first one
                    ' flagged retired, or the last before 999. L_INT_除算ｶｳﾝﾄ holds the group's
                    ' first index and L_INT_階判断 its last. Only rows lying entirely inside the
                    ' group's dates get a month count in this pass.
                    Do Until gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ) = 999
                        L_INT_除算ｶｳﾝﾄ = L_INT_勤務ｶｳﾝﾄ
                        L_INT_階判断 = L_INT_勤務ｶｳﾝﾄ
                        ' L_INT_勤務ｶｳﾝﾄ stops on the retired period; after the group is processed
                        ' it advances past it, which starts the next group.
                        Do Until gbln勤務退職フラグ(L_INT_勤務ｶｳﾝﾄ) Or gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ) = 999
                            L_INT_勤務ｶｳﾝﾄ = L_INT_勤務ｶｳﾝﾄ + 1
                            L_INT_階判断 = L_INT_勤務ｶｳﾝﾄ
                        Loop
                        ' Reaching 999 steps back one, so the group ends on the last real period.
                        If gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ) = 999 Then
                            L_INT_勤務ｶｳﾝﾄ = L_INT_勤務ｶｳﾝﾄ - 1
                            L_INT_階判断 = L_INT_勤務ｶｳﾝﾄ
                        End If
                        lngcnt = 0
                        Do Until dt選択.Rows.Count = lngcnt
                            If gdte勤務自勤務期間(L_INT_除算ｶｳﾝﾄ) <= dt選択.Rows(lngcnt)("自") And
                                gdte勤務至勤務期間(L_INT_階判断) >= dt選択.Rows(lngcnt)("至") Then
                                ' Months are counted inclusively by calendar month:
                                ' 2006/04/01–2010/03/31 gives DateDiff 47, plus 1, so 48. A month
                                ' shared with the preceding row is then taken off so it is not
                                ' counted twice.
                                L_INT_月数 = DateDiff("m", dt選択.Rows(lngcnt)("自"), dt選択.Rows(lngcnt)("至")) + 1
                                ' For the first row the reference month is gdte直近支給日; a row
                                ' starting in that month loses one month. The branches all apply
                                ' this same test.
                                If lngcnt = 0 Then
                                    If dt選択.Rows(lngcnt)("区分フラグ") = True Then
                                        If VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) = VB6Format(gdte直近支給日, FORMAT_YM2) Then
                                            L_INT_月数 = L_INT_月数 - 1
                                        End If
                                    ElseIf L_INT_月数 > 1 Then
                                        If VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) = VB6Format(gdte直近支給日, FORMAT_YM2) Then
                                            L_INT_月数 = L_INT_月数 - 1
                                        End If
                                    ElseIf L_INT_月数 = 1 Then
                                        If VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) = VB6Format(gdte直近支給日, FORMAT_YM2) Then
                                            L_INT_月数 = L_INT_月数 - 1
                                        End If
                                    End If
                                Else
                                    L_BLN_区分フラグ = dt選択.Rows(lngcnt)("区分フラグ")
                                    ' For an exclusion row, the reference is the end month of the
                                    ' row just before it, of either kind.
                                    If L_BLN_区分フラグ = False Then
                                        lngcnt = lngcnt - 1
                                        L_DTE_前至日 = dt選択.Rows(lngcnt)("至")
                                        lngcnt = lngcnt + 1
                                        If VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) = VB6Format(L_DTE_前至日, FORMAT_YM2) Then
                                            L_INT_月数 = L_INT_月数 - 1
                                        End If
                                    Else
                                        ' For a service row, the reference is the end of the
                                        ' nearest earlier service row. The walk back counts its
                                        ' steps in L_INT_明細カウント2, and the next loop walks forward
                                        ' the same number, returning lngcnt to the current row. If
                                        ' no earlier service row exists, L_DTE_前至日 keeps a value
                                        ' whose OADate is 0, and gdte直近支給日 is used instead.
                                        lngcnt = lngcnt - 1
                                        L_INT_明細カウント2 = 1
                                        L_DTE_前至日 = CDate("0:00:00")
                                        Do Until lngcnt < 0
                                            If dt選択.Rows(lngcnt)("区分フラグ") = True Then
                                                L_DTE_前至日 = dt選択.Rows(lngcnt)("至")
                                                Exit Do
                                            End If
                                            L_INT_明細カウント2 = L_INT_明細カウント2 + 1
                                            lngcnt = lngcnt - 1
                                        Loop
                                        If lngcnt < 0 Then
                                            L_INT_明細カウント2 = L_INT_明細カウント2 - 1
                                            lngcnt = lngcnt + 1
                                        End If
                                        Do While L_INT_明細カウント2 >= 1
                                            L_INT_明細カウント2 = L_INT_明細カウント2 - 1
                                            lngcnt = lngcnt + 1
                                        Loop
                                        If Not IsDBNullEx(L_DTE_前至日) Then
                                            If CLng(L_DTE_前至日.ToOADate) <> 0 Then
                                                If VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) = VB6Format(L_DTE_前至日, FORMAT_YM2) Then
                                                    L_INT_月数 = L_INT_月数 - 1
                                                End If
                                            ElseIf VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) = VB6Format(gdte直近支給日, FORMAT_YM2) Then
                                                L_INT_月数 = L_INT_月数 - 1
                                            End If
                                        End If
                                    End If
                                End If
                                ' An exclusion row can also lose a month at its end. If the next
                                ' row is in the same group, the first later service row starting
                                ' in the month this exclusion ends takes that month. A service row
                                ' starting on the 1st stops that search. If the next row is
                                ' outside the group, a service row starting in the group's last
                                ' end month causes the same deduction.
                                If dt選択.Rows(lngcnt)("区分フラグ") = False Then
                                    L_DTE_自 = dt選択.Rows(lngcnt)("自")
                                    L_DTE_至 = dt選択.Rows(lngcnt)("至")
                                    lngcnt = lngcnt + 1

                                    If dt選択.Rows.Count <> lngcnt Then
                                        If gdte勤務自勤務期間(L_INT_除算ｶｳﾝﾄ) <= dt選択.Rows(lngcnt)("自") And
                                        gdte勤務至勤務期間(L_INT_階判断) >= dt選択.Rows(lngcnt)("至") Then
                                            L_INT_明細カウント = lngcnt
                                            Do Until lngcnt = dt選択.Rows.Count
                                                If dt選択.Rows(lngcnt)("区分フラグ") = True Then
                                                    If VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_D) = "01" Then
                                                        Exit Do
                                                    ElseIf VB6Format(L_DTE_至, FORMAT_YM2) = VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) Then
                                                        L_INT_月数 = L_INT_月数 - 1
                                                        Exit Do
                                                    End If
                                                End If
                                                lngcnt = lngcnt + 1
                                            Loop
                                            ' lngcnt is restored to the row after the exclusion;
                                            ' the decrement below then brings it back to the
                                            ' exclusion row before 月数 is written.
                                            lngcnt = 0
                                            Do Until lngcnt = L_INT_明細カウント
                                                lngcnt = lngcnt + 1
                                            Loop
                                        ElseIf VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) = VB6Format(gdte勤務至勤務期間(L_INT_勤務ｶｳﾝﾄ), FORMAT_YM2) And
                                            dt選択.Rows(lngcnt)("区分フラグ") = True Then
                                            L_INT_月数 = L_INT_月数 - 1
                                        End If
                                    End If
                                    lngcnt = lngcnt - 1
                                End If
                                ' Deductions can take a one-month row to zero or below, so the
                                ' count is floored at 0.
                                If L_INT_月数 < 0 Then
                                    L_INT_月数 = 0
                                End If
                                dt選択.Rows(lngcnt)("月数") = L_INT_月数
                            End If
                            lngcnt = lngcnt + 1
                        Loop
                        L_INT_勤務ｶｳﾝﾄ = L_INT_勤務ｶｳﾝﾄ + 1
                    Loop
                End If
            Catch ex As Exception
                Throw ex
            End Try

            Try
                ' Phase 4 repeats whole passes until one pass changes no 退職フラグ or 再入団フラグ, because
                ' a flag set in one place changes the sums read by the re-entry branch.
                DataTableSql(dt選択, "", "自", "ASC")
                lngcnt = 0

                L_BLN_ブレイクフラグ = True

                Do While L_BLN_ブレイクフラグ = True
                    L_BLN_ブレイクフラグ = False
                    lngcnt = 0
                    Do Until dt選択.Rows.Count = lngcnt
                        ' A run of exclusion rows is gathered, summing its months into
                        ' L_INT_月数計算用. L_INT_終了位置 keeps the index where the run stopped, or 999
                        ' when the table ends with the run.
                        If dt選択.Rows(lngcnt)("区分フラグ") = False Then
                            L_DTE_自 = dt選択.Rows(lngcnt)("自")
                            L_DTE_至 = dt選択.Rows(lngcnt)("至")
                            L_INT_開始位置 = lngcnt
                            L_INT_月数計算用 = dt選択.Rows(lngcnt)("月数")
                            lngcnt = lngcnt + 1

                            If dt選択.Rows.Count = lngcnt Then
                                lngcnt = lngcnt - 1
                                L_INT_終了位置 = 999
                            Else
                                ' The run continues while the next row is an exclusion starting no
                                ' later than the day after the running end; e.g. an exclusion
                                ' ending 2005/09/30 joins one starting 2005/10/01 but not one
                                ' starting 2005/10/02.
                                Do Until dt選択.Rows(lngcnt)("区分フラグ") = True Or
                                        VB6Format(DateAdd("d", 1, L_DTE_至), FORMAT_YMD2) < VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YMD2)
                                    L_DTE_至 = dt選択.Rows(lngcnt)("至")
                                    L_INT_月数計算用 = L_INT_月数計算用 + dt選択.Rows(lngcnt)("月数")
                                    lngcnt = lngcnt + 1
                                    If dt選択.Rows.Count = lngcnt Then
                                        lngcnt = lngcnt - 1
                                        Exit Do
                                    End If
                                Loop

                                If dt選択.Rows.Count <> lngcnt Then
                                    L_INT_終了位置 = lngcnt
                                    lngcnt = lngcnt - 1
                                    L_DTE_日付用 = dt選択.Rows(lngcnt)("至")
                                Else
                                    L_INT_終了位置 = 999
                                End If

                                ' The index is walked back to the run's first row so the updates
                                ' below can address the rows just before and just after the run.
                                Do Until lngcnt = L_INT_開始位置
                                    lngcnt = lngcnt - 1
                                Loop
                            End If

                            ' A run of six months or more, such as exclusions of 4 and 3 months
                            ' back to back, marks the service row before it as retired and the
                            ' service row after it as re-entered, each only if not already set.
                            If L_INT_月数計算用 >= 6 Then
                                If lngcnt <> 0 Then
                                    lngcnt = lngcnt - 1
                                    If dt選択.Rows(lngcnt)("退職フラグ") = False AndAlso dt選択.Rows(lngcnt)("区分フラグ") = True Then
                                        dt選択.Rows(lngcnt)("退職フラグ") = True
                                        L_BLN_ブレイクフラグ = True
                                    End If
                                    lngcnt = lngcnt + 1
                                End If
                                If L_INT_終了位置 <> 999 Then
                                    Do Until lngcnt = L_INT_終了位置
                                        lngcnt = lngcnt + 1
                                    Loop
                                Else
                                    Do Until dt選択.Rows.Count = lngcnt
                                        lngcnt = lngcnt + 1
                                    Loop
                                End If
                                If dt選択.Rows.Count <> lngcnt AndAlso dt選択.Rows(lngcnt)("再入団フラグ") = False AndAlso dt選択.Rows(lngcnt)("区分フラグ") = True Then
                                    dt選択.Rows(lngcnt)("再入団フラグ") = True
                                    L_BLN_ブレイクフラグ = True
                                End If
                                lngcnt = lngcnt - 1
                            End If
                            lngcnt = lngcnt + 1
                        ElseIf dt選択.Rows(lngcnt)("再入団フラグ") = True Then
                            If dt選択.Rows(lngcnt)("退職フラグ") = True Then
                                If dt選択.Rows(lngcnt)("月数") < 12 Then
                                    dt選択.Rows(lngcnt)("区分フラグ") = False
                                End If
                                lngcnt = lngcnt + 1
                            Else
                                ' Otherwise the months of service rows are summed from here up to
                                ' and including the next retired row. Under 12 turns every row in
                                ' that span into an exclusion row, exclusions included; e.g.
                                ' service 5, exclusion 2 and retired service 4 total 9, so all
                                ' three flip. The index is then left on the row after the starting
                                ' one.
                                L_INT_合計月数 = 0
                                L_INT_明細カウント2 = 0
                                Do Until dt選択.Rows.Count = lngcnt
                                    If dt選択.Rows(lngcnt)("退職フラグ") = False Then
                                        If dt選択.Rows(lngcnt)("区分フラグ") = True Then
                                            L_INT_合計月数 = L_INT_合計月数 + dt選択.Rows(lngcnt)("月数")
                                        End If
                                        L_INT_明細カウント2 = L_INT_明細カウント2 + 1
                                        lngcnt = lngcnt + 1
                                    Else
                                        Exit Do
                                    End If
                                Loop
                                ' The stopping row is the retired one and is counted when it is a
                                ' service row; if the table ran out first, the index steps back
                                ' onto the last row so the flipping loop starts in range.
                                If dt選択.Rows.Count <> lngcnt Then
                                    If dt選択.Rows(lngcnt)("区分フラグ") = True Then
                                        L_INT_合計月数 = L_INT_合計月数 + dt選択.Rows(lngcnt)("月数")
                                    End If
                                Else
                                    L_INT_明細カウント2 = L_INT_明細カウント2 - 1
                                    lngcnt = lngcnt - 1
                                End If
                                If L_INT_合計月数 < 12 Then
                                    Do While L_INT_明細カウント2 >= 0
                                        dt選択.Rows(lngcnt)("区分フラグ") = False
                                        L_INT_明細カウント2 = L_INT_明細カウント2 - 1
                                        lngcnt = lngcnt - 1
                                    Loop
                                    lngcnt = lngcnt + 1
                                    lngcnt = lngcnt + 1
                                Else
                                    Do While L_INT_明細カウント2 >= 0
                                        L_INT_明細カウント2 = L_INT_明細カウント2 - 1
                                        lngcnt = lngcnt - 1
                                    Loop
                                    lngcnt = lngcnt + 1
                                    lngcnt = lngcnt + 1
                                End If
                            End If
                        Else
                            lngcnt = lngcnt + 1
                        End If
                    Loop
                Loop

            Catch ex As Exception
                Throw ex
            End Try


            Try
                '最終退職日の書き出し
                DataTableSql(dt選択, "", "自", "DESC")
                lngcnt = 0

                Do Until dt選択.Rows.Count = lngcnt
                    If dt選択.Rows(lngcnt)("区分フラグ") = True Then
                        Exit Do
                    End If
                    lngcnt = lngcnt + 1
                Loop

                If dt選択.Rows.Count <> lngcnt Then

                    gdte最終退職日 = dt選択.Rows(lngcnt)("至")
                    DataTableSql(dt選択, "", "自", "ASC")
                    lngcnt = 0
                    L_INT_勤務ｶｳﾝﾄ = 1
                    L_INT_除算ｶｳﾝﾄ = 1
                    Do Until gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ) = 999
                        L_INT_除算ｶｳﾝﾄ = L_INT_勤務ｶｳﾝﾄ
                        L_INT_階判断 = L_INT_勤務ｶｳﾝﾄ
                        Do Until gbln勤務退職フラグ(L_INT_勤務ｶｳﾝﾄ) Or gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ) = 999
                            L_INT_勤務ｶｳﾝﾄ = L_INT_勤務ｶｳﾝﾄ + 1
                            L_INT_階判断 = L_INT_勤務ｶｳﾝﾄ
                        Loop
                        If gint勤務階級コード(L_INT_勤務ｶｳﾝﾄ) = 999 Then
                            L_INT_勤務ｶｳﾝﾄ = L_INT_勤務ｶｳﾝﾄ - 1
                            L_INT_階判断 = L_INT_勤務ｶｳﾝﾄ
                        End If
                        lngcnt = 0
                        Do Until dt選択.Rows.Count = lngcnt
                            If gdte勤務自勤務期間(L_INT_除算ｶｳﾝﾄ) <= dt選択.Rows(lngcnt)("自") And
                                gdte勤務至勤務期間(L_INT_階判断) >= dt選択.Rows(lngcnt)("至") Then
                                L_INT_月数 = DateDiff("m", dt選択.Rows(lngcnt)("自"), dt選択.Rows(lngcnt)("至")) + 1
                                If lngcnt = 0 Then
                                    If dt選択.Rows(lngcnt)("区分フラグ") = True Then
                                        If VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) = VB6Format(gdte直近支給日, FORMAT_YM2) Then
                                            L_INT_月数 = L_INT_月数 - 1
                                        End If
                                    ElseIf L_INT_月数 > 1 Then
                                        If VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) = VB6Format(gdte直近支給日, FORMAT_YM2) Then
                                            L_INT_月数 = L_INT_月数 - 1
                                        End If
                                    ElseIf L_INT_月数 = 1 Then
                                        If VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) = VB6Format(gdte直近支給日, FORMAT_YM2) Then
                                            L_INT_月数 = L_INT_月数 - 1
                                        End If
                                    End If
                                Else
                                    L_BLN_区分フラグ = dt選択.Rows(lngcnt)("区分フラグ")
                                    If L_BLN_区分フラグ = False Then
                                        lngcnt = lngcnt - 1
                                        L_DTE_前至日 = dt選択.Rows(lngcnt)("至")
                                        lngcnt = lngcnt + 1
                                        If VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) = VB6Format(L_DTE_前至日, FORMAT_YM2) Then
                                            L_INT_月数 = L_INT_月数 - 1
                                        End If
                                    Else
                                        lngcnt = lngcnt - 1
                                        L_INT_明細カウント2 = 1
                                        L_DTE_前至日 = CDate("0:00:00")
                                        Do Until lngcnt < 0
                                            If dt選択.Rows(lngcnt)("区分フラグ") = True Then
                                                L_DTE_前至日 = dt選択.Rows(lngcnt)("至")
                                                Exit Do
                                            End If
                                            L_INT_明細カウント2 = L_INT_明細カウント2 + 1
                                            lngcnt = lngcnt - 1
                                        Loop
                                        If lngcnt < 0 Then
                                            L_INT_明細カウント2 = L_INT_明細カウント2 - 1
                                            lngcnt = lngcnt + 1
                                        End If
                                        Do While L_INT_明細カウント2 >= 1
                                            L_INT_明細カウント2 = L_INT_明細カウント2 - 1
                                            lngcnt = lngcnt + 1
                                        Loop
                                        If Not IsDBNullEx(L_DTE_前至日) Then
                                            If CLng(L_DTE_前至日.ToOADate) <> 0 Then
                                                If VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) = VB6Format(L_DTE_前至日, FORMAT_YM2) Then
                                                    L_INT_月数 = L_INT_月数 - 1
                                                End If
                                            ElseIf VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) = VB6Format(gdte直近支給日, FORMAT_YM2) Then
                                                L_INT_月数 = L_INT_月数 - 1
                                            End If
                                        End If
                                    End If
                                End If
                                If dt選択.Rows(lngcnt)("区分フラグ") = False Then
                                    L_DTE_自 = dt選択.Rows(lngcnt)("自")
                                    L_DTE_至 = dt選択.Rows(lngcnt)("至")
                                    lngcnt = lngcnt + 1

                                    If dt選択.Rows.Count <> lngcnt Then
                                        If gdte勤務自勤務期間(L_INT_除算ｶｳﾝﾄ) <= dt選択.Rows(lngcnt)("自") And
                                        gdte勤務至勤務期間(L_INT_階判断) >= dt選択.Rows(lngcnt)("至") Then
                                            L_INT_明細カウント = lngcnt
                                            Do Until dt選択.Rows.Count = lngcnt
                                                If dt選択.Rows(lngcnt)("区分フラグ") = True Then
                                                    If VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_D) = "01" Then
                                                        Exit Do
                                                    ElseIf VB6Format(L_DTE_至, FORMAT_YM2) = VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) Then
                                                        L_INT_月数 = L_INT_月数 - 1
                                                        Exit Do
                                                    End If
                                                End If
                                                lngcnt = lngcnt + 1
                                            Loop
                                            lngcnt = 0
                                            Do Until lngcnt = L_INT_明細カウント
                                                lngcnt = lngcnt + 1
                                            Loop
                                        ElseIf VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) = VB6Format(gdte勤務至勤務期間(L_INT_勤務ｶｳﾝﾄ), FORMAT_YM2) And
                                            dt選択.Rows(lngcnt)("区分フラグ") = True Then
                                            L_INT_月数 = L_INT_月数 - 1
                                        End If
                                    End If
                                    lngcnt = lngcnt - 1
                                End If
                                If L_INT_月数 < 0 Then
                                    L_INT_月数 = 0
                                End If
                                dt選択.Rows(lngcnt)("月数") = L_INT_月数
                            End If
                            lngcnt = lngcnt + 1
                        Loop
                        L_INT_勤務ｶｳﾝﾄ = L_INT_勤務ｶｳﾝﾄ + 1
                    Loop
                End If
            Catch ex As Exception
                Throw ex
            End Try


            Try
                ' Phase 6 looks at each exclusion row with a real rank (not 9) and moves one month
                ' onto it from the rank-9 exclusions ending in the month it starts. The move needs
                ' no service row starting in that month after it, and no service row or other
                ' ranked exclusion ending in that month before it. E.g. a rank-9 row
                ' 2005/04/01–2005/06/15 followed by a code-8 row from 2005/06/16 moves one month
                ' to the latter.
                DataTableSql(dt選択, "", "自", "ASC")
                lngcnt = 0
                Do Until dt選択.Rows.Count = lngcnt
                    If dt選択.Rows(lngcnt)("区分フラグ") = False And dt選択.Rows(lngcnt)("階級コード") <> 9 Then
                        ' The start date is stored through its yyyy/MM/dd text and converted back
                        ' to a Date on assignment; only its year and month are compared below.
                        L_DTE_直近退職日 = VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YMD2)
                        L_INT_開始位置 = lngcnt
                        L_BLN_勤務フラグ = True
                        L_BLN_除算フラグ = False

                        lngcnt = lngcnt + 1

                        ' A ranked exclusion in the last row has no later rows to scan.
                        If dt選択.Rows.Count = lngcnt Then
                            lngcnt = lngcnt - 1
                        Else
                            ' Forward scan over rows starting in the same month: any service row
                            ' there cancels the transfer.
                            Do Until VB6Format(dt選択.Rows(lngcnt)("自"), FORMAT_YM2) <>
                                    VB6Format(L_DTE_直近退職日, FORMAT_YM2)
                                If dt選択.Rows(lngcnt)("区分フラグ") = True Then
                                    L_BLN_勤務フラグ = False
                                    Exit Do
                                End If
                                lngcnt = lngcnt + 1
                                If dt選択.Rows.Count = lngcnt Then
                                    lngcnt = lngcnt - 1
                                    Exit Do
                                End If
                            Loop

                            Do Until lngcnt = L_INT_開始位置
                                lngcnt = lngcnt - 1
                            Loop
                        End If
                        lngcnt = lngcnt - 1

                        ' At the first row there is no earlier row, so no month can be moved onto
                        ' it.
                        If lngcnt < 0 Then
                            lngcnt = lngcnt + 1
                        Else
                            ' Backward scan over rows ending in the same month: a service row or
                            ' another ranked exclusion cancels, and each rank-9 exclusion passed
                            ' sets 除算フラグ.
                            Do Until VB6Format(dt選択.Rows(lngcnt)("至"), FORMAT_YM2) <> _
                                        VB6Format(L_DTE_直近退職日, FORMAT_YM2)
                                If dt選択.Rows(lngcnt)("区分フラグ") = True Then
                                    L_BLN_勤務フラグ = False
                                    Exit Do
                                ElseIf dt選択.Rows(lngcnt)("区分フラグ") = False And dt選択.Rows(lngcnt)("階級コード") <> 9 Then
                                    L_BLN_勤務フラグ = False
                                    Exit Do
                                End If
                                L_BLN_除算フラグ = True
                                lngcnt = lngcnt - 1
                                If lngcnt < 0 Then
                                    Exit Do
                                End If
                            Loop
                            lngcnt = lngcnt + 1

                            ' The month is taken from the earliest rank-9 row of that backward
                            ' run, since lngcnt was moved one past where the scan stopped. It is
                            ' added to the ranked row, so the total number of months is unchanged.
                            If L_BLN_勤務フラグ = True And L_BLN_除算フラグ = True Then

                                dt選択.Rows(lngcnt)("月数") = dt選択.Rows(lngcnt)("月数") - 1
                                Do Until lngcnt = L_INT_開始位置
                                    lngcnt = lngcnt + 1
                                Loop
                                dt選択.Rows(lngcnt)("月数") = dt選択.Rows(lngcnt)("月数") + 1
                            Else
                                Do Until lngcnt = L_INT_開始位置
                                    lngcnt = lngcnt + 1
                                Loop
                            End If
                        End If
                        lngcnt = lngcnt + 1
                    Else
                        lngcnt = lngcnt + 1
                    End If
                Loop

            Catch ex As Exception
                Throw ex
            End Try

            ' The rows are copied back into the DataSet's own table because dt選択 now refers to a
            ' copy made by DataTableSql; the re-sorts below do not affect what was stored.
            ds.Tables("T_階級算出").Clear()
            For Each drow選択 In dt選択.Rows
                ds.Tables("T_階級算出").ImportRow(drow選択)
            Next

            ' Totals are rebuilt from zero. Service rows add to 退職月数 and 勤続月数, and exclusion rows
            ' add to 除算月数. Exclusion rows with code 8 or 999 also add to 勤続月数; the 999 case covers
            ' service rows that Phase 4 turned into exclusion rows, which keep their 999 code.
            gint勤務月数 = 0
            gint除算月数 = 0
            gint退職月数 = 0
            gint勤続月数 = 0
            gint帳票階級コード = 0

            Try
                DataTableSql(dt選択, "", "自", "ASC")
                lngcnt = 0
                Do Until dt選択.Rows.Count = lngcnt
                    If dt選択.Rows(lngcnt)("区分フラグ") = True Then
                        gint退職月数 = gint退職月数 + dt選択.Rows(lngcnt)("月数")     '退職月数加算
                        gint勤続月数 = gint勤続月数 + dt選択.Rows(lngcnt)("月数")     '勤続月数加算
                    Else
                        gint除算月数 = gint除算月数 + dt選択.Rows(lngcnt)("月数")     '除算月数
                        If dt選択.Rows(lngcnt)("除算コード") = 8 Or dt選択.Rows(lngcnt)("除算コード") = 999 Then
                            gint勤続月数 = gint勤続月数 + dt選択.Rows(lngcnt)("月数")     '勤続月数加算
                        End If
                    End If
                    lngcnt = lngcnt + 1
                Loop
            Catch ex As Exception
                Throw ex
            End Try

            ' 勤務月数 is 退職月数 plus 除算月数, so it counts every row's months once.
            gint勤務月数 = gint退職月数 + gint除算月数                                          '勤務月数

            Try
                ' gint帳票階級コード becomes the smallest 階級コード among service rows; it stays 0 when there
                ' are none.
                DataTableSql(dt選択, "区分フラグ = True", "階級コード", "ASC")
                lngcnt = 0
                If dt選択.Rows.Count <> lngcnt Then
                    gint帳票階級コード = dt選択.Rows(lngcnt)("階級コード")
                End If
            Catch ex As Exception
                Throw ex
            End Try
        Catch ex As Exception
            Throw ex
        Finally
            If Not dt選択 Is Nothing Then dt選択.Dispose()
            dt選択 = Nothing '変数開放
        End Try

    End Sub


    ''' <summary>
    ''' Chooses gint退職階級 from the rows gs_階級算出作成 left in T_階級算出 and the gdte最終退職日 it set, so it must
    ''' run after that routine. Per-rank totals are gathered in a copy of T_累計 and stored back into
    ''' ds at the end.
    ''' </summary>
    Public Sub gs_請求基礎階級取得(ByVal db As MdbAccess, ByRef ds As DataSet)

        Const PROCEDURE_NAME As String = "gs_請求基礎階級取得"

        Dim L_INT_対象月数 As Integer, L_INT_日数計算 As Integer
        Dim L_INT_階級カウント As Integer, L_INT_階 As Integer, L_INT_明細 As Integer
        Dim dt選択 As DataTable
        Dim dt累計 As DataTable
        Dim drow累計 As DataRow
        Dim lngループ As Integer
        Dim lng使用区分取得用 As Integer
        dt選択 = Nothing
        dt累計 = Nothing
        drow累計 = Nothing

        Try
            ' The copy is cleared and seeded with one row per rank 1 to 7, in that order; the
            ' linear searches below rely on that to map a rank number to its row.
            dt累計 = ds.Tables("T_累計").Copy()
            dt選択 = ds.Tables("T_階級算出")
            Try
                '累計算出用テーブル作成
                dt累計.Clear()
                For lngループ = 1 To 7
                    drow累計 = dt累計.NewRow()
                    drow累計("階級コード") = lngループ
                    drow累計("日数") = 0
                    drow累計("一年フラグ") = False
                    drow累計("明細") = 0
                    dt累計.Rows.Add(drow累計)
                Next

            Catch ex As Exception
                Throw ex
            End Try


            Try
                ' Only rows ending on or before the last retirement date are used, newest first.
                ' The date is written as M/d/yyyy between # marks, the literal form DataTable
                ' filter expressions read. DataTableSql gives dt選択 a filtered copy, so ds's table
                ' keeps all its rows.
                DataTableSql(dt選択, "至 <= #" + VB6Format(gdte最終退職日, FORMAT_MDY) & "#", "自", "DESC")
                lngループ = 0
                ' The newest row with a real rank (not 9) sets L_INT_階; at least one such row must
                ' exist, or the index runs past the table and an exception is raised.
                Do Until dt選択.Rows(lngループ)("階級コード") <> 9
                    'ロープ中
                    lngループ = lngループ + 1
                Loop
                L_INT_階 = dt選択.Rows(lngループ)("階級コード")

                L_INT_対象月数 = 0
                L_INT_階級カウント = 0
                ' Rank rows are found by linear search, so a rank outside 1 to 7 would run off the
                ' seeded rows.
                Do Until dt累計.Rows(L_INT_階級カウント)("階級コード") = dt選択.Rows(lngループ)("階級コード")
                    L_INT_階級カウント = L_INT_階級カウント + 1
                Loop

                ' Days are counted inclusively: 2009/04/01 to 2010/03/31 gives 364 + 1 = 365.
                dt累計.Rows(L_INT_階級カウント)("日数") = dt累計.Rows(L_INT_階級カウント)("日数") + _
                                                        DateDiff("d", dt選択.Rows(lngループ)("自"), dt選択.Rows(lngループ)("至")) + 1

                dt累計.Rows(L_INT_階級カウント)("明細") = dt累計.Rows(L_INT_階級カウント)("明細") + 1

                ' 一年フラグ is set when a single row covers a full year: a start of 2009/04/01 makes
                ' the threshold 2010/03/31, which that row reaches.
                If dt選択.Rows(lngループ)("至") >= _
                    DateAdd("d", -1, DateAdd("yyyy", 1, dt選択.Rows(lngループ)("自"))) Then

                    dt累計.Rows(L_INT_階級カウント)("一年フラグ") = True
                End If

                lngループ = lngループ + 1

                Do Until dt選択.Rows.Count = lngループ
                    If dt選択.Rows(lngループ)("階級コード") <> 9 Then

                        ' L_INT_対象月数 counts the earlier rows whose rank number is not above
                        ' L_INT_階; it is a row count, not a month count.
                        If dt選択.Rows(lngループ)("階級コード") <= L_INT_階 Then
                            L_INT_対象月数 = L_INT_対象月数 + 1
                        End If

                        L_INT_階級カウント = 0
                        Do Until dt累計.Rows(L_INT_階級カウント)("階級コード") = dt選択.Rows(lngループ)("階級コード")
                            L_INT_階級カウント = L_INT_階級カウント + 1
                        Loop

                        dt累計.Rows(L_INT_階級カウント)("日数") = dt累計.Rows(L_INT_階級カウント)("日数") + _
                                                            DateDiff("d", dt選択.Rows(lngループ)("自"), dt選択.Rows(lngループ)("至")) + 1


                        dt累計.Rows(L_INT_階級カウント)("明細") = dt累計.Rows(L_INT_階級カウント)("明細") + 1


                        If dt選択.Rows(lngループ)("至") >= _
                            DateAdd("d", -1, DateAdd("yyyy", 1, dt選択.Rows(lngループ)("自"))) Then
                            dt累計.Rows(L_INT_階級カウント)("一年フラグ") = True
                        End If
                    End If

                    lngループ = lngループ + 1
                Loop

                L_INT_階級カウント = 0
                ' The search starts from the lowest rank number that has any days.
                Do Until dt累計.Rows(L_INT_階級カウント)("日数") <> 0
                    L_INT_階級カウント = L_INT_階級カウント + 1
                Loop
                gint退職階級 = 0
                Select Case L_INT_対象月数
                    ' No earlier row has a rank number at or below L_INT_階, so the lowest rank
                    ' with days is L_INT_階 itself. It is taken if its row covered a full year.
                    ' Otherwise the ranks above it are tried one by one up to 7, and the first
                    ' whose usage flag is set wins, with 7 as the fallback; e.g. L_INT_階 = 5
                    ' checks 6, then 7.
                    Case 0
                        If dt累計.Rows(L_INT_階級カウント)("一年フラグ") = True Then
                            gint退職階級 = dt累計.Rows(L_INT_階級カウント)("階級コード")
                        Else
                            lng使用区分取得用 = 0
                            gint退職階級 = 7
                            Do Until L_INT_階 + lng使用区分取得用 > 6
                                lng使用区分取得用 = lng使用区分取得用 + 1
                                gs_使用区分(db, L_INT_階 + lng使用区分取得用)
                                If gbln使用区分フラグ = True Then
                                    gint退職階級 = L_INT_階 + lng使用区分取得用
                                    Exit Do
                                End If
                            Loop
                        End If
                    ' Otherwise ranks are walked upward from the lowest used one, accumulating
                    ' days and row counts. A rank is chosen once the running total reaches 365
                    ' days over more than one row, or when it has a single row spanning a year.
                    ' E.g. ranks 3 and 4 with 200 days each: 200 fails at rank 3, and 400 over two
                    ' rows picks 4.
                    Case Else
                        Do Until L_INT_階級カウント = dt累計.Rows.Count


                            ' Walking past L_INT_階 ends the search; L_INT_階 is kept unless gs_使用区分
                            ' finds a higher rank with its usage flag set.
                            If L_INT_階 < dt累計.Rows(L_INT_階級カウント)("階級コード") Then
                                lng使用区分取得用 = 0
                                gint退職階級 = L_INT_階
                                Do Until dt累計.Rows(L_INT_階級カウント)("階級コード") + lng使用区分取得用 > 7
                                    lng使用区分取得用 = lng使用区分取得用 + 1
                                    ' gs_使用区分 answers through the global gbln使用区分フラグ, which is
                                    ' read straight after each call.
                                    gs_使用区分(db, gint退職階級 + lng使用区分取得用)
                                    If gbln使用区分フラグ = True Then
                                        gint退職階級 = gint退職階級 + lng使用区分取得用
                                        Exit Do
                                    End If
                                Loop
                                Exit Do
                            End If

                            ' L_INT_日数計算 and L_INT_明細 start at 0 as uninitialised locals and are
                            ' not reset, so the totals run across all ranks visited.
                            L_INT_日数計算 = L_INT_日数計算 + dt累計.Rows(L_INT_階級カウント)("日数")
                            L_INT_明細 = L_INT_明細 + dt累計.Rows(L_INT_階級カウント)("明細")
                            ' And binds tighter than Or, so this reads (days >= 365 And rows > 1)
                            ' Or (full-year flag And exactly one row).
                            If L_INT_日数計算 >= 365 And L_INT_明細 > 1 Or
                                (dt累計.Rows(L_INT_階級カウント)("一年フラグ") = True And L_INT_明細 = 1) Then
                                gint退職階級 = dt累計.Rows(L_INT_階級カウント)("階級コード")
                                Exit Do
                            End If
                            L_INT_階級カウント = L_INT_階級カウント + 1
                        Loop
                End Select


            Catch ex As Exception
                Throw ex
            End Try

            ' ds's T_累計 is cleared and refilled from the copy, so after the call it holds the
            ' seven per-rank totals.
            ds.Tables("T_累計").Clear()
            For Each drow累計 In dt累計.Rows
                ds.Tables("T_累計").ImportRow(drow累計)
            Next
            ' When no rule picked a rank, 7 is used.
            If gint退職階級 = 0 Then
                gint退職階級 = 7
            End If
        Catch ex As Exception
            Throw ex

        Finally
            If Not dt選択 Is Nothing Then
                dt選択.Dispose()
            End If
            If Not dt累計 Is Nothing Then
                dt累計.Dispose()
            End If
            dt選択 = Nothing
            dt累計 = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Builds the search key for a kana name in the global gstr検索カナ氏名. Voiced and semi-voiced marks
    ''' and spaces are dropped, and small kana become full size; e.g. ｷｮｳ ﾀﾞｲ becomes ｷﾖｳﾀｲ. The
    ''' argument itself is not changed.
    ''' </summary>
    Public Sub gs_検索カナ氏名(ByRef cstr_カナ氏名 As String)
        Dim L_INT_文字長, L_INT_カウント As Integer

        Dim STR_1文字 As String

        Const PROCEDURE_NAME As String = "検索カナ氏名"

        Try
            L_INT_文字長 = Len(cstr_カナ氏名)
            L_INT_カウント = 1
            ' The global is cleared first, so repeated calls never append to an earlier key; an
            ' empty name gives an empty key.
            gstr検索カナ氏名 = ""

            Do Until L_INT_カウント > L_INT_文字長
                STR_1文字 = Mid(cstr_カナ氏名, L_INT_カウント, 1)
                Select Case True
                    Case STR_1文字 = "ﾞ", STR_1文字 = "ﾟ"
                    Case STR_1文字 = " "
                    Case STR_1文字 = "ｧ"
                        gstr検索カナ氏名 = gstr検索カナ氏名 & "ｱ"
                    Case STR_1文字 = "ｨ"
                        gstr検索カナ氏名 = gstr検索カナ氏名 & "ｲ"
                    Case STR_1文字 = "ｩ"
                        gstr検索カナ氏名 = gstr検索カナ氏名 & "ｳ"
                    Case STR_1文字 = "ｪ"
                        gstr検索カナ氏名 = gstr検索カナ氏名 & "ｴ"
                    Case STR_1文字 = "ｫ"
                        gstr検索カナ氏名 = gstr検索カナ氏名 & "ｵ"
                    Case STR_1文字 = "ｯ"
                        gstr検索カナ氏名 = gstr検索カナ氏名 & "ﾂ"
                    Case STR_1文字 = "ｬ"
                        gstr検索カナ氏名 = gstr検索カナ氏名 & "ﾔ"
                    Case STR_1文字 = "ｭ"
                        gstr検索カナ氏名 = gstr検索カナ氏名 & "ﾕ"
                    Case STR_1文字 = "ｮ"
                        gstr検索カナ氏名 = gstr検索カナ氏名 & "ﾖ"
                    Case Else
                        gstr検索カナ氏名 = gstr検索カナ氏名 & Mid(cstr_カナ氏名, L_INT_カウント, 1)
                End Select
                L_INT_カウント = L_INT_カウント + 1
            Loop

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Sets the global gbln使用区分フラグ from T_階級コード for the current 消防団コード and the given rank, and
    ''' callers read the global right after the call. The first row's flag is used; a rank with no
    ''' row makes Rows(0) throw, and the exception is rethrown.
    ''' </summary>
    Private Sub gs_使用区分(ByVal db As MdbAccess, ByRef cint階級コード As Integer)
        Dim str_SQL As String
        Dim dt選択 As DataTable
        dt選択 = Nothing
        Try

            ' gstr消防団コード goes into the SQL without quotes, so it has to be numeric text.
            str_SQL = "SELECT DISTINCT 使用区分フラグ FROM T_階級コード WHERE 消防団コード = " + gstr消防団コード + " AND 階級コード = " & cint階級コード
            dt選択 = db.Query(str_SQL)
            If dt選択.Rows(0)("使用区分フラグ") = True Then
                gbln使用区分フラグ = True
            Else
                gbln使用区分フラグ = False
            End If

        Catch ex As Exception
            Throw ex
        Finally
            If Not dt選択 Is Nothing Then
                dt選択.Dispose()
            End If
            dt選択 = Nothing
        End Try


    End Sub


    ''' <summary>
    ''' Moves the global gstr内部番号 to the previous (index 0) or next (index 1) member of the current
    ''' 消防団, ordered by 団員番号 and then 内部番号. At either end it writes a message to lbl_メッセージ and
    ''' leaves gstr内部番号 unchanged; any other index does nothing.
    ''' </summary>
    Public Sub gs_移動(ByRef vstr団員番号 As String, ByVal vfrm画面名称 As Form, ByRef vint_index As Integer)
        Dim cnn As MdbAccess = New MdbAccess()
        Dim rs As DataRow
        Dim dt団員 As DataTable = Nothing
        Dim bool_Flg As Boolean
        Dim int団員番号 As Integer
        Dim str_sql As String
        Dim lsMsg As Label
        Dim aryQuery() As String
        rs = Nothing
        Try
            If cnn.ConnectCurrentDB(gstr消防団DB名称) = False Then
                gs_システムエラー処理("共通処理", "gs_移動", True, "")
            End If

            If vstr団員番号 = "" Then
                ' An empty member number becomes 0 through the String-to-Integer conversion, so
                ' the search starts from 0.
                int団員番号 = "000000"
            Else
                int団員番号 = vstr団員番号
            End If

            Select Case vint_index
                Case 0
                    aryQuery =
                        {
                            "SELECT T_団員.内部番号,T_団員.団員番号 From T_団員 WHERE ",
                            CStr(int団員番号), " >= T_団員.団員番号 AND T_団員.消防団コード = ",
                            gstr消防団コード, " ORDER BY T_団員.団員番号 desc,T_団員.内部番号 DESC"
                        }
                    str_sql = String.Concat(aryQuery)
                    dt団員 = cnn.Query(str_sql)

                    If dt団員.Rows.Count <> 0 Then
                        ' Rows with the current member number are skipped while their 内部番号 is at
                        ' or above the current one, which skips the current member itself. The
                        ' descending order makes the first remaining row the target. E.g. the rows
                        ' (10,5), (10,3), (9,7) with current (10,5) select (10,3).
                        For Each rs In dt団員.Rows
                            If rs("団員番号") = int団員番号 And rs("内部番号") >= CInt(gstr内部番号) Then
                            Else
                                bool_Flg = True
                                Exit For
                            End If
                        Next
                    End If
                Case 1
                    aryQuery =
                        {
                            "SELECT T_団員.内部番号,T_団員.団員番号 From T_団員 WHERE ",
                            CStr(int団員番号), " <= T_団員.団員番号 AND T_団員.消防団コード = ",
                            gstr消防団コード, " ORDER BY T_団員.団員番号,T_団員.内部番号 "
                        }
                    str_sql = String.Concat(aryQuery)
                    dt団員 = cnn.Query(str_sql)

                    If dt団員.Rows.Count <> 0 Then
                        For Each rs In dt団員.Rows
                            ' The mirror rule for the ascending query: rows with the same member
                            ' number and a 内部番号 at or below the current one are skipped.
                            If rs("団員番号") = int団員番号 And rs("内部番号") <= CInt(gstr内部番号) Then
                            Else
                                bool_Flg = True
                                Exit For
                            End If
                        Next
                    End If
            End Select

            ' bool_Flg stays False when the query returned nothing or every row was skipped,
            ' meaning there is no member in that direction.
            If bool_Flg = False Then
                Select Case vint_index
                    Case 0
                        lsMsg = FindControl(vfrm画面名称, "lbl_メッセージ")
                        lsMsg.Text = "先頭の団員です。"

                    Case 1
                        lsMsg = FindControl(vfrm画面名称, "lbl_メッセージ")
                        lsMsg.Text = "最後の団員です。"
                End Select
                Exit Sub
            End If

            ' rs still holds the row where the loop exited, since Exit For leaves the loop
            ' variable set.
            gstr内部番号 = CStr(rs("内部番号"))

        Catch ex As Exception
            Throw ex
        Finally
            ' DisConnect runs even when the method leaves early through Exit Sub.
            cnn.DisConnect()
            If Not dt団員 Is Nothing Then
                dt団員.Dispose()
            End If

            dt団員 = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Puts the message label back to the standard control colour; gs_変更赤色 is its counterpart. Both
    ''' need lbl_メッセージ directly on the form.
    ''' </summary>
    Public Sub gs_変更灰色(ByVal vfrm画面名称 As Form)
        Dim lsMsg As Label

        Try
            lsMsg = FindControl(vfrm画面名称, "lbl_メッセージ")
            lsMsg.BackColor = SystemColors.Control


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub gs_変更赤色(ByVal vfrm画面名称 As Form)
        Dim lsMsg As Label

        Try
            lsMsg = FindControl(vfrm画面名称, "lbl_メッセージ")
            lsMsg.BackColor = Color.Red

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Returns True only when the database opens, T_バージョン情報 has a row, and the first character of
    ''' its version text equals the application's major version; e.g. 2.05 against version 2.x gives
    ''' True. bolMsg is set to False only when an exception occurs, and is left untouched on a
    ''' mismatch or an empty table.
    ''' </summary>
    Public Function gs_DBVersionCheck(ByVal strDBFileName As String, ByRef bolMsg As Boolean) As Boolean

        Dim cnn As MdbAccess = New MdbAccess()
        Dim rs_var As DataTable = New DataTable()

        Dim bolret As Boolean = False


        Try

            'step1:データベースのバージョン情報を調べる
            Try

                ' A failed connection is reported through gs_システムエラー処理; an exception while
                ' connecting returns False with bolMsg set to False.
                If cnn.ConnectCurrentDB(strDBFileName) = False Then
                    gs_システムエラー処理("共通処理", "gs_DBVersionCheck", True, "")
                End If

            Catch ex As Exception
                gs_システムエラー処理("共通処理", ex.TargetSite.Name, False, "")
                bolMsg = False
                Return False
            End Try

            rs_var = cnn.Query("select バージョン情報 from T_バージョン情報")

            ' An empty version table returns False.
            If rs_var.Rows.Count <= 0 Then
                Return bolret
            End If

            ' Only one character is read, so the version text must begin with a single-digit major
            ' number.
            If CDbl(Left(rs_var.Rows(0)("バージョン情報").ToString, 1)) <> My.Application.Info.Version.Major Then
                Return bolret
            End If

            bolret = True

        Catch ex As Exception
            gs_システムエラー処理("共通処理", ex.TargetSite.Name, False, "")
            bolMsg = False

        Finally
            ' The connection is closed on every return path, including the early Return statements
            ' inside the Try.
            cnn.DisConnect()
            If Not rs_var Is Nothing Then
                rs_var.Dispose()
            End If
            rs_var = Nothing
        End Try

        Return bolret
        '正常終了

    End Function

    '-----------------------------------------------------------------------------------------
    '戻値：システム変換状態を列挙型で返す
    '-----------------------------------------------------------------------------------------
    Public Function gs_DBVersionCheckAutoConv(ByVal strDBFileName As String) As AUTO_CONV_CHECK_VALUE


        ' Reads the version text the same way as gs_DBVersionCheck, but reports the outcome as an
        ' AUTO_CONV_CHECK_VALUE instead of a Boolean.
        Dim cnn As MdbAccess = New MdbAccess()
        Dim rs_var As DataTable = New DataTable()

        Try

            'step1:データベースのバージョン情報を調べる
            Try
                If cnn.ConnectCurrentDB(strDBFileName) = False Then
                    gs_システムエラー処理("共通処理", "gs_DBVersionCheckAutoConv", True, "")
                End If

            Catch ex As Exception
                gs_システムエラー処理("共通処理", ex.TargetSite.Name, False, "")
                Return AUTO_CONV_CHECK_VALUE.ErrSys
            End Try

            rs_var = cnn.Query("select バージョン情報 from T_バージョン情報")

            If rs_var.Rows.Count <= 0 Then
                Return AUTO_CONV_CHECK_VALUE.ErrVer
            End If

            ' BeforeMajorVersion is tested first, so if the application's own major number were
            ' also 1, the result would be Conv rather than Success.
            If CDbl(Left(rs_var.Rows(0)("バージョン情報").ToString, 1)) = BeforeMajorVersion Then
                Return AUTO_CONV_CHECK_VALUE.Conv
            ElseIf CDbl(Left(rs_var.Rows(0)("バージョン情報").ToString, 1)) = My.Application.Info.Version.Major Then
                Return AUTO_CONV_CHECK_VALUE.Success
            End If

            Return AUTO_CONV_CHECK_VALUE.ErrVer

        Catch ex As Exception
            gs_システムエラー処理("共通処理", ex.TargetSite.Name, False, "")
            Return AUTO_CONV_CHECK_VALUE.ErrSys

        Finally
            cnn.DisConnect()
            If Not rs_var Is Nothing Then
                rs_var.Dispose()
            End If
            rs_var = Nothing
        End Try

    End Function

#Region "マルチバイトに関する関数"
    '-------------------------------------------------------------------------------
    '   機能:左からiByteSize分切り出し(マルチバイト対応)
    '   引数:文字列,バイト数
    '   戻値:切り出された文字列
    '-------------------------------------------------------------------------------
    Public Function LeftB( _
                        ByVal stTarget As String, _
                        ByVal iByteSize As Integer) As String

        ' Byte counts are in Shift_JIS, where ASCII and half-width kana take one byte and kanji
        ' two; e.g. LeftB of ｱ漢字 with 3 returns ｱ漢.
        Dim stRet As String

        stRet = MidB(stTarget, 1, iByteSize)

        Return stRet

    End Function

    '-------------------------------------------------------------------------------
    '   機能:iStart番目からのバイト数(マルチバイト対応)
    '   引数:文字列,開始位置(バイト単位)
    '   戻値:切り出された文字列
    '-------------------------------------------------------------------------------
    Public Function MidB( _
                        ByVal stTarget As String, _
                        ByVal iStart As Integer) As String

        ' iStart is a 1-based byte position, and the slice runs to the end of the Shift_JIS bytes;
        ' e.g. MidB of ｱ漢字 from 2 returns 漢字.
        Dim stRet As String
        Dim sjis As System.Text.Encoding
        Dim byteData() As Byte

        sjis = System.Text.Encoding.GetEncoding("Shift_JIS")
        byteData = sjis.GetBytes(stTarget)

        ' A start two or more past the byte length gives a negative count, and GetString throws;
        ' one past the end gives an empty string.
        stRet = ChgUniCode(sjis.GetString(byteData, iStart - 1, byteData.Length - iStart + 1))

        Return stRet

    End Function

    '-------------------------------------------------------------------------------
    '   機能:iStart番目からiByteSize分切り出し(マルチバイト対応)
    '   引数:文字列,開始位置,バイト数
    '   戻値:切り出された文字列
    '-------------------------------------------------------------------------------
    Public Function MidB( _
                        ByVal stTarget As String, _
                        ByVal iStart As Integer, _
                        ByVal iByteSize As Integer) As String

        ' Takes iByteSize bytes starting at the 1-based byte iStart; e.g. MidB of ｱ漢字 from 2 for 2
        ' returns 漢. A range past the end raises an exception from GetString.
        Dim stRet As String
        Dim sjis As System.Text.Encoding
        Dim byteData() As Byte

        sjis = System.Text.Encoding.GetEncoding("Shift_JIS")
        byteData = sjis.GetBytes(stTarget)

        stRet = ChgUniCode(sjis.GetString(byteData, iStart - 1, iByteSize))

        Return stRet

    End Function

    '-------------------------------------------------------------------------------
    '   機能:右からiByteSize分切り出し(マルチバイト対応)
    '   引数:文字列,バイト数(開始位置)
    '   戻値:切り出された文字列
    '-------------------------------------------------------------------------------
    Public Function RightB( _
                        ByVal stTarget As String, _
                        ByVal iByteSize As Integer) As String

        ' Takes the last iByteSize bytes; e.g. RightB of ｱ漢字 with 2 returns 字. A size larger than
        ' the byte length gives a negative index and an exception.
        Dim stRet As String
        Dim sjis As System.Text.Encoding
        Dim byteData() As Byte

        sjis = System.Text.Encoding.GetEncoding("Shift_JIS")
        byteData = sjis.GetBytes(stTarget)

        stRet = ChgUniCode(sjis.GetString(byteData, byteData.Length - iByteSize, iByteSize))

        Return stRet

    End Function

    '-------------------------------------------------------------------------------
    '   機能:バイト数取得関数(マルチバイト対応)
    '   引数:文字列
    '   戻値:引数文字列のバイト長
    '-------------------------------------------------------------------------------
    Public Function LenB( _
                        ByVal stTarget As String) As Integer

        Dim iRet As Integer

        ' The Shift_JIS byte count, e.g. 3 for ｱ漢; the number passes through ChgUniCode as text
        ' and is converted back to Integer unchanged.
        iRet = ChgUniCode(System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget))

        Return iRet

    End Function

    '-------------------------------------------------------------------------------
    '   機能:UNICODE文字へ変換
    '   引数:要変換文字列
    '   戻値:変換済み文字列
    '-------------------------------------------------------------------------------
    Public Function ChgUniCode( _
                        ByVal stTarget As String) As String

        ' Round-trips the text through UTF-16 (Unicode) bytes and returns the decoded string;
        ' every byte helper above passes its result through here.
        Dim byteData() As Byte
        Dim stRet As String
        Dim uni As System.Text.Encoding

        uni = System.Text.Encoding.GetEncoding("Unicode")
        byteData = uni.GetBytes(stTarget)
        stRet = uni.GetString(byteData)

        Return stRet

    End Function

#End Region

    ''' <summary>
    ''' Returns the first control whose Name matches exactly, searching only the form's direct
    ''' children. Controls inside panels or group boxes are not found, and Nothing is returned when
    ''' nothing matches.
    ''' </summary>
    Public Function FindControl(ByVal cForm As Form, ByVal stName As String) As Control

        Dim ctlFrm As Control = Nothing 'フォーム上のコントロール
        Dim ctlRet As Control = Nothing 'return...find control

        For Each ctlFrm In cForm.Controls
            If ctlFrm.Name = stName Then
                ctlRet = ctlFrm
                Exit For
            End If
        Next

        Return ctlRet

    End Function

    ' Exe/Dllが配置されているディレクトリを取得する
    Public Function ProgramDir() As String
        ' The folder of the assembly running this code; GetAppPath returns the same value.
        Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function

#Region "文字列置換え"
    ''' <summary>
    ''' Wraps the pattern as a composite format item, so VB6Format(date, FORMAT_YMD2) calls
    ''' String.Format with {0:yyyy/MM/dd} in the current culture. A slash or colon in the pattern is
    ''' replaced by the culture's date or time separator.
    ''' </summary>
    Public Function VB6Format(ByVal dTrans As Date, ByVal strFmt As String) As String
        strFmt = "{0:" & strFmt & "}"
        Return String.Format(strFmt, dTrans)
    End Function

    ' Intパラメータの場合
    Public Function VB6Format(ByVal iTrans As Integer, ByVal strFmt As String) As String
        strFmt = "{0:" & strFmt & "}"
        Return String.Format(strFmt, iTrans)
    End Function

    ' Shortパラメータの場合
    Public Function VB6Format(ByVal iTrans As Short, ByVal strFmt As String) As String
        strFmt = "{0:" & strFmt & "}"
        Return String.Format(strFmt, iTrans)
    End Function

    ' Longパラメータの場合
    Public Function VB6Format(ByVal iTrans As Long, ByVal strFmt As String) As String
        strFmt = "{0:" & strFmt & "}"
        Return String.Format(strFmt, iTrans)
    End Function

    ' Stringパラメータの場合
    Public Function VB6Format(ByVal sTrans As String, ByVal strFmt As String) As String
        ' Strings take no format specifiers, so the text comes back as given whatever the pattern.
        strFmt = "{0:" & strFmt & "}"
        Return String.Format(strFmt, sTrans)
    End Function

    ' Doubleパラメータの場合
    Public Function VB6Format(ByVal dblTrans As Double, ByVal strFmt As String) As String
        strFmt = "{0:" & strFmt & "}"
        Return String.Format(strFmt, dblTrans)
    End Function

    ' Objectパラメータの場合(Booleanも含む)
    Public Function VB6Format(ByVal oTrans As Object, ByVal strFmt As String) As String
        ' Dispatches on the runtime type name to the typed overloads; any other type, such as
        ' Boolean, Decimal, DBNull or Nothing, gives an empty string.
        Dim strVar As String
        Dim strRet As String
        strVar = TypeName(oTrans)
        If strVar = "Date" Then
            strRet = VB6Format(CDate(oTrans), strFmt)
        ElseIf strVar = "Integer" Then
            strRet = VB6Format(CInt(oTrans), strFmt)
        ElseIf strVar = "Short" Then
            strRet = VB6Format(CShort(oTrans), strFmt)
        ElseIf strVar = "Long" Then
            strRet = VB6Format(CLng(oTrans), strFmt)
        ElseIf strVar = "String" Then
            strRet = VB6Format(CStr(oTrans), strFmt)
        ElseIf strVar = "Double" Then
            strRet = VB6Format(CDbl(oTrans), strFmt)
        Else
            strRet = ""
        End If
        Return strRet
    End Function
#End Region

#Region "和暦変換"

#Region "西暦 → 和暦 変換"
    '-------------------------------------------------------------------------------
    '   西暦を和暦に変換（Date型）
    '           dTrans : 変換するDate
    '           strFmt : 変換する書式
    '         strUnFmt : 変換しない書式
    '-------------------------------------------------------------------------------
    Public Function JpnFormat(ByVal dTrans As Date, ByVal strFmt As String, ByVal strUnFmt As String) As String

        ' strFmt shapes the control's input fields and strUnFmt its display fields, and the
        ' display text is returned; e.g. FORMAT_G3EMD as strUnFmt gives era, era year, 年, month,
        ' 月, day, 日.
        Dim imDate As New GcDateTime
        Dim strRet As String

        Try
            Call GetJpnFormat(imDate, strFmt)
            Call SetJpnFormat(imDate, strUnFmt)
            imDate.Value = dTrans
            strRet = imDate.DisplayText
            ' A prompt character in the display text means some field could not be filled, so the
            ' plain short date string is returned instead.
            If strRet.IndexOf(imDate.PromptChar) <> -1 Then
                strRet = dTrans.ToShortDateString
            End If

        Catch ex As Exception
            Throw ex
        End Try

        Return strRet

    End Function

    '-------------------------------------------------------------------------------
    '   西暦を和暦に変換（String型）
    '           sTrans : 変換するString(Date型に変換できる場合のみ)
    '           strFmt : 変換する書式
    '         strUnFmt : 変換しない書式
    '-------------------------------------------------------------------------------
    Public Function JpnFormat(ByVal sTrans As String, ByVal strFmt As String, ByVal strUnFmt As String) As String

        Dim imDate As New GcDateTime
        Dim strRet As String

        Try
            ' Text that is not a recognisable date is returned as it came in.
            If (IsDate(sTrans) = False) Then
                Return sTrans
            End If
            Call GetJpnFormat(imDate, strFmt)
            Call SetJpnFormat(imDate, strUnFmt)
            imDate.Value = CDate(sTrans)
            strRet = imDate.DisplayText
            If strRet.IndexOf(imDate.PromptChar) <> -1 Then
                strRet = sTrans
            End If

        Catch ex As Exception
            Throw ex
        End Try

        Return strRet

    End Function

    '-------------------------------------------------------------------------------
    '   西暦を和暦に変換（Object型）
    '       oTrans : 変換するObject
    '      strFmt  : 変換する書式
    '     strUnFmt : 変換しない書式
    ' 返り値 : 変換できなかったら空文字
    '-------------------------------------------------------------------------------
    Public Function JpnFormat(ByVal oTrans As Object, ByVal strFmt As String, ByVal strUnFmt As String) As String

        ' Only Date and String values are converted; anything else, including DBNull, yields an
        ' empty string.
        Try
            Dim strVar As String
            strVar = TypeName(oTrans)
            If strVar = "Date" Then
                Return JpnFormat(CDate(oTrans), strFmt, strUnFmt)
            ElseIf strVar = "String" Then
                Return JpnFormat(oTrans.ToString, strFmt, strUnFmt)
            Else
                Return ""
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function
#End Region

#Region "和暦 → 西暦 変換"
    '-------------------------------------------------------------------------------
    '   和暦を西暦に変換（Date型）
    '           dTrans : 変換するDate
    '           strFmt : 変換する書式
    '         strUnFmt : 変換しない書式
    '-------------------------------------------------------------------------------
    Public Function UnJpnFormat(ByVal dTrans As Date, ByVal strFmt As String, ByVal strUnFmt As String) As String

        ' Sets up the fields the same way as JpnFormat, but returns the display text even when it
        ' still contains prompt characters.
        Dim imDate As New GcDateTime
        Dim strRet As String

        Try
            Call GetJpnFormat(imDate, strFmt)
            Call SetJpnFormat(imDate, strUnFmt)
            imDate.Value = dTrans
            strRet = imDate.DisplayText

        Catch ex As Exception
            Throw ex
        End Try

        Return strRet

    End Function

    '-------------------------------------------------------------------------------
    '   和暦を西暦に変換（String型）
    '           sTrans : 変換するString(Date型に変換できる場合のみ)
    '           strFmt : 変換する書式
    '         strUnFmt : 変換しない書式
    '-------------------------------------------------------------------------------
    Public Function UnJpnFormat(ByVal sTrans As String, ByVal strFmt As String, ByVal strUnFmt As String) As String

        Dim imDate As New GcDateTime
        Dim strRet As String

        Try
            If (IsDate(sTrans) = False) Then
                Return sTrans
            End If
            Call GetJpnFormat(imDate, strFmt)
            Call SetJpnFormat(imDate, strUnFmt)
            imDate.Value = CDate(sTrans)
            strRet = imDate.DisplayText

        Catch ex As Exception
            Throw ex
        End Try

        Return strRet

    End Function

    '-------------------------------------------------------------------------------
    '   和暦を西暦に変換（Object型）
    '           oTrans : 変換するObject
    '           strFmt : 変換する書式
    '         strUnFmt : 変換しない書式
    '   返り値 : 変換できなかったら空文字
    '-------------------------------------------------------------------------------
    Public Function UnJpnFormat(ByVal oTrans As Object, ByVal strFmt As String, ByVal strUnFmt As String) As String
        Dim strVar As String
        strVar = TypeName(oTrans)
        If strVar = "Date" Then
            Return UnJpnFormat(CDate(oTrans), strFmt, strUnFmt)
        ElseIf strVar = "String" Then
            Return UnJpnFormat(oTrans.ToString, strFmt, strUnFmt)
        Else
            Return ""
        End If
    End Function

#End Region

#Region "基本関数"
    ''' <summary>
    ''' Turns a pattern into InputMan display fields. Each run of one letter becomes one field, and
    ''' the run's length picks its options; e.g. yyyy gives a four-digit year with a leading zero,
    ''' and M a month without one. The finished list replaces the control's DisplayFields.
    ''' </summary>
    Private Sub SetJpnFormat(ByVal imDate As GcDateTime, ByVal strFmt As String)
        Dim dlgE As New DateEraDisplayField
        Dim dlgEY As New DateEraYearDisplayField
        Dim dlgL() As DateLiteralDisplayField
        Dim dlgH As New DateHourDisplayField
        Dim dlgShort As New DateShortHourDisplayField
        Dim dlgMi As New DateMinuteDisplayField
        Dim dlgY As New DateYearDisplayField
        Dim dlgMo As New DateMonthDisplayField
        Dim dlgD As New DateDayDisplayField
        Dim dlgS As New DateSecondDisplayField
        Dim dlgDate() As DateDisplayField = Nothing
        Dim cnt As Integer = 0      ' 表示フィールド数
        Dim ecnt As Integer = 0     ' str内部文字列一致数

        Try
            Dim c As Char
            Dim wstrFmt As String
            wstrFmt = strFmt
            ' The pattern is consumed from the left; every branch calls CntChar, so each pass
            ' shortens wstrFmt and the loop ends.
            Do While wstrFmt <> ""
                c = wstrFmt.Chars(0)
                Select Case c
                    Case "g"
                        ' The run length picks the era pattern: one g gives D, two give G, three
                        ' or more give S.
                        Select Case CntChar(wstrFmt, c)
                            Case 1
                                dlgE.Pattern = EraPattern.D ' ゜(Single-byte)
                            Case 2
                                dlgE.Pattern = EraPattern.G ' ゜(Double-Byte)
                            Case Else
                                dlgE.Pattern = EraPattern.S ' (S202)
                        End Select
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgE
                        cnt += 1
                    Case "e", "E"
                        Select Case CntChar(wstrFmt, c)
                            Case 1
                                dlgEY.ShowLeadingZero = False
                            Case 2
                                dlgEY.ShowLeadingZero = True
                        End Select
                        ' A capital E also turns on the traditional first-year display; for either
                        ' letter only a run of 1 or 2 sets the leading-zero option.
                        If c = "E" Then dlgEY.ShowTraditionalFirstYear = True
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgEY
                        cnt += 1
                    Case "y"
                        Select Case CntChar(wstrFmt, c)
                            Case 1
                                dlgY.ShowLeadingZero = False
                                dlgY.YearDigit = YearDigitType.D2
                            Case 2
                                dlgY.ShowLeadingZero = True
                                dlgY.YearDigit = YearDigitType.D2
                            Case 3
                                dlgY.ShowLeadingZero = False
                                dlgY.YearDigit = YearDigitType.D4
                            Case 4
                                dlgY.ShowLeadingZero = True
                                dlgY.YearDigit = YearDigitType.D4
                        End Select
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgY
                        cnt += 1
                    Case "M"
                        Select Case CntChar(wstrFmt, c)
                            Case 1
                                dlgMo.ShowLeadingZero = False
                            Case 2
                                dlgMo.ShowLeadingZero = True
                        End Select
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgMo
                        cnt += 1
                    Case "d"
                        Select Case CntChar(wstrFmt, c)
                            Case 1
                                dlgD.ShowLeadingZero = False
                            Case 2
                                dlgD.ShowLeadingZero = True
                        End Select
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgD
                        cnt += 1
                    Case "h"
                        Select Case CntChar(wstrFmt, c)
                            Case 1
                                dlgShort.ShowLeadingZero = False
                            Case 2
                                dlgShort.ShowLeadingZero = True
                        End Select
                        dlgShort.Hour12Mode = Hour12Mode.S
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgShort
                        cnt += 1
                    Case "H"
                        Select Case CntChar(wstrFmt, c)
                            Case 1
                                dlgH.ShowLeadingZero = False
                            Case 2
                                dlgH.ShowLeadingZero = True
                        End Select
                        dlgH.MidnightAs24 = False
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgH
                        cnt += 1
                    Case "m"
                        Select Case CntChar(wstrFmt, c)
                            Case 1
                                dlgMi.ShowLeadingZero = False
                            Case 2
                                dlgMi.ShowLeadingZero = True
                        End Select
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgMi
                        cnt += 1
                    Case "s"
                        Select Case CntChar(wstrFmt, c)
                            Case 1
                                dlgS.ShowLeadingZero = False
                            Case 2
                                dlgS.ShowLeadingZero = True
                        End Select
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgS
                        cnt += 1
                    ' Any other character becomes a literal; a run of the same character collapses
                    ' into one single-character literal, so 年年 shows 年 once.
                    Case Else
                        ReDim Preserve dlgL(ecnt)
                        dlgL(ecnt) = New DateLiteralDisplayField
                        dlgL(ecnt).Text = c
                        CntChar(wstrFmt, c)
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgL(ecnt)
                        cnt += 1
                End Select
            Loop
            ' The existing display fields are cleared before the new ones are added, so each call
            ' fully replaces the layout.
            imDate.DisplayFields.Clear()
            imDate.DisplayFields.AddRange(dlgDate)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Builds the input Fields the same way, but only the era run length and the year length (1 or
    ''' 2 gives two digits, 3 or 4 gives four) change field options. Other runs are consumed with no
    ''' settings, and the result replaces the control's Fields.
    ''' </summary>
    Private Sub GetJpnFormat(ByVal imDate As GcDateTime, ByVal strFmt As String)
        Dim dlgE As New DateEraField
        Dim dlgEY As New DateEraYearField
        Dim dlgL() As DateLiteralField
        Dim dlgH As New DateHourField
        Dim dlgShort As New DateShortHourField
        Dim dlgMi As New DateMinuteField
        Dim dlgY As New DateYearField
        Dim dlgMo As New DateMonthField
        Dim dlgD As New DateDayField
        Dim dlgS As New DateSecondField
        Dim dlgDate() As DateField
        Dim ecnt As Integer = 0     ' str内部文字列一致数
        Dim cnt As Integer = 0      ' 表示フィールド数

        Try
            Dim c As Char
            Dim wstrFmt As String
            wstrFmt = strFmt
            Do While wstrFmt <> ""
                c = wstrFmt.Chars(0)
                Select Case c
                    Case "g"
                        Select Case CntChar(wstrFmt, c)
                            Case 1
                                dlgE.Pattern = EraPattern.D
                            Case 2
                                dlgE.Pattern = EraPattern.G
                            Case Else
                                dlgE.Pattern = EraPattern.S
                        End Select
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgE
                        cnt += 1
                    Case "e"
                        CntChar(wstrFmt, c)
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgEY
                        cnt += 1
                    Case "y"
                        Select Case CntChar(wstrFmt, c)
                            Case 1, 2
                                dlgY.YearDigit = YearDigitType.D2
                            Case 3, 4
                                dlgY.YearDigit = YearDigitType.D4
                        End Select
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgY
                        cnt += 1
                    Case "M"
                        CntChar(wstrFmt, c)
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgMo
                        cnt += 1
                    Case "d"
                        CntChar(wstrFmt, c)
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgD
                        cnt += 1
                    Case "h"
                        CntChar(wstrFmt, c)
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgShort
                        cnt += 1
                    Case "H"
                        CntChar(wstrFmt, c)
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgH
                        cnt += 1
                    Case "m"
                        CntChar(wstrFmt, c)
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgMi
                        cnt += 1
                    Case "s"
                        CntChar(wstrFmt, c)
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgS
                        cnt += 1
                    Case Else
                        ReDim Preserve dlgL(ecnt)
                        dlgL(ecnt) = New DateLiteralField
                        dlgL(ecnt).Text = c
                        CntChar(wstrFmt, c)
                        ReDim Preserve dlgDate(cnt)
                        dlgDate(cnt) = dlgL(ecnt)
                        cnt += 1
                End Select
            Loop
            imDate.Fields.Clear()
            imDate.Fields.AddRange(dlgDate)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Strips the leading run of strChar from strTemp, which is ByRef, and returns how many
    ''' characters were removed; e.g. yyyy/MM with y returns 4 and leaves /MM. It returns 0 when
    ''' strTemp does not start with strChar.
    ''' </summary>
    Private Function CntChar(ByRef strTemp As String, ByVal strChar As Char) As Integer
        Dim cnt As Integer
        Try
            Do While strTemp <> ""
                If strTemp.Chars(0) <> strChar Then
                    Exit Do
                End If
                strTemp = strTemp.Substring(1)
                cnt += 1
            Loop

        Catch ex As Exception
            Throw ex
        End Try

        Return cnt
    End Function
#End Region

#End Region

#Region "IsDBNull"

    ''' <summary>
    ''' True for DBNull.Value and for an empty String; Nothing and every other value, including a
    ''' Date, give False.
    ''' </summary>
    Public Function IsDBNullEx(ByVal Expression As Object) As Boolean
        If IsDBNull(Expression) = True Then
            Return True
        End If
        If TypeName(Expression) = "String" Then
            If Expression = "" Then
                Return True
            End If
        End If
        Return False
    End Function

#End Region

#Region "数字を０で埋める"

    ''' <summary>
    ''' Returns Number zeros, e.g. Zero(3) gives 000; zero or a negative number gives an empty
    ''' string.
    ''' </summary>
    Public Function Zero(ByVal Number As Integer) As String

        Dim I As Integer
        Dim ret As String
        ret = ""
        For I = 0 To Number - 1
            ret = ret & "0"
        Next
        Return ret

    End Function

#End Region

#Region "接続文字列生成"
    ''' <summary>
    ''' Wraps the text in double quotes and doubles any quote inside it, so ab"c becomes "ab""c"; a
    ''' Nothing argument throws on Replace.
    ''' </summary>
    Public Function DQ(ByVal Output As String) As String
        Return """" & Output.Replace("""", """""") & """"
    End Function
#End Region

#Region "団体名"
    ''' <summary>
    ''' Returns 団体名 from the first row of T_団体, or an empty string when the table is empty; the
    ''' caller's connection is used and is not closed here.
    ''' </summary>
    Public Function GetOrganizationName(ByVal db As MdbAccess) As String
        Dim str_SQL As String
        Dim var団体 As DataTable = Nothing
        Dim ret As String = ""
        Try
            str_SQL = ""
            str_SQL = str_SQL + "SELECT DISTINCT 団体名 "
            str_SQL = str_SQL + "FROM T_団体 "

            var団体 = db.Query(str_SQL)

            If var団体.Rows.Count <> 0 Then
                ret = var団体.Rows(0)("団体名")
            End If
            Return ret

        Catch ex As Exception
            Throw ex
        Finally
            If Not var団体 Is Nothing Then
                var団体.Dispose()
            End If
            var団体 = Nothing
        End Try

    End Function
#End Region

#Region "exe処理パス"

    Public Function GetAppPath() As String
        Return System.IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location)
    End Function

#End Region

#Region "改行文字の削除"
    ''' <summary>
    ''' Removes only CR+LF pairs, so a lone CR or LF stays; e.g. a CR LF b LF c becomes ab LF c. Any
    ''' object is accepted through ToString, and Nothing raises an exception that is rethrown.
    ''' </summary>
    Public Function StuffChangingLine(ByVal cstrValue As Object) As String
        Dim ret As String = ""
        Dim retValue As String = ""
        Dim sFrom As Integer = 0

        Try
            retValue = cstrValue.ToString.Replace(vbCrLf, "")
            Return retValue
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region


End Module
