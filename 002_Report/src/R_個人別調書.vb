' A GrapeCity ActiveReports section report whose constructors load the rows behind each individual
' statement. Each output row is one page of one member. It joins header data with eight
' service-period slots and four deduction-period slots. The data can come from an Access-style
' database path through a SQL join, from a ready DataTable used as given, or from a DataSet whose
' three tables are joined in memory with LINQ. Every constructor runs MyBase.New and
' InitializeComponent before touching data. The SQL text and the LINQ projection list the same
' columns in the same order, so either route yields rows of the same shape.
Partial Public Class R_個人別調書
    Inherits GrapeCity.ActiveReports.SectionReport

#Region "フィールド"

    ''' <summary>
    ''' Instance field initialized when any constructor runs, though only the database-path
    ''' constructor uses it. The two INNER JOINs link the service, deduction and member tables on
    ''' both 内部番号 and 団員ページ, so a page lacking a row in any one table is dropped from the result. A
    ''' page with several matching rows in a table is repeated once per combination. There is no
    ''' WHERE or ORDER BY, so every joined row is returned in whatever order the database produces.
    ''' Changing a column here means changing the LINQ projection in the DataSet constructor to keep
    ''' both routes aligned.
    ''' </summary>
    Dim strSql As String = "SELECT T_個人別調書団員.請求書番号, T_個人別調書団員.内部番号, T_個人別調書団員.団員総ページ, " & _
        "T_個人別調書団員.団員ページ, T_個人別調書団員.通しページ, T_個人別調書団員.団員番号, T_個人別調書団員.団体名, T_個人別調書団員.消防団名, " & _
        "T_個人別調書団員.所属, T_個人別調書団員.氏名カナ, T_個人別調書団員.氏名漢字, T_個人別調書団員.生年月日, T_個人別調書団員.退職年度, " & _
        "T_個人別調書団員.退職年月日, T_個人別調書団員.直近退職年月日, T_個人別調書団員.請求基礎階級名, T_個人別調書団員.請求基礎勤務年数, " & _
        "T_個人別調書団員.請求基礎勤務月数, T_個人別調書団員.請求額, T_個人別調書団員.請求年月日, T_個人別調書団員.号, T_個人別調書団員.続柄名1, " & _
        "T_個人別調書団員.続柄氏名1, T_個人別調書団員.続柄名2, T_個人別調書団員.続柄氏名2, T_個人別調書団員.差額請求フラグ, T_個人別調書団員.既支給額, " & _
        "T_個人別調書団員.差額金額, T_個人別調書団員.勤務年数計, T_個人別調書団員.勤務月数計, T_個人別調書団員.除算年数計, T_個人別調書団員.除算月数計, " & _
        "T_個人別調書団員.印刷日, " & _
        " T_個人別調書勤務.再入団フラグ1, T_個人別調書勤務.自勤務期間1, T_個人別調書勤務.至勤務期間1, T_個人別調書勤務.基礎階級名1, " & _
        "T_個人別調書勤務.準則外階級チェック1, T_個人別調書勤務.準則外階級名1, T_個人別調書勤務.勤務年数1, T_個人別調書勤務.勤務月数1, " & _
        "T_個人別調書勤務.再入団フラグ2, T_個人別調書勤務.自勤務期間2, T_個人別調書勤務.至勤務期間2, T_個人別調書勤務.基礎階級名2, " & _
        "T_個人別調書勤務.準則外階級チェック2, T_個人別調書勤務.準則外階級名2, T_個人別調書勤務.勤務年数2, T_個人別調書勤務.勤務月数2, " & _
        "T_個人別調書勤務.再入団フラグ3, T_個人別調書勤務.自勤務期間3, T_個人別調書勤務.至勤務期間3, T_個人別調書勤務.基礎階級名3, " & _
        "T_個人別調書勤務.準則外階級チェック3, T_個人別調書勤務.準則外階級名3, T_個人別調書勤務.勤務年数3, T_個人別調書勤務.勤務月数3, " & _
        "T_個人別調書勤務.再入団フラグ4, T_個人別調書勤務.自勤務期間4, T_個人別調書勤務.至勤務期間4, T_個人別調書勤務.基礎階級名4, " & _
        "T_個人別調書勤務.準則外階級チェック4, T_個人別調書勤務.準則外階級名4, T_個人別調書勤務.勤務年数4, T_個人別調書勤務.勤務月数4, " & _
        "T_個人別調書勤務.再入団フラグ5, T_個人別調書勤務.自勤務期間5, T_個人別調書勤務.至勤務期間5, T_個人別調書勤務.基礎階級名5, " & _
        "T_個人別調書勤務.準則外階級チェック5, T_個人別調書勤務.準則外階級名5, T_個人別調書勤務.勤務年数5, T_個人別調書勤務.勤務月数5, " & _
        "T_個人別調書勤務.再入団フラグ6, T_個人別調書勤務.自勤務期間6, T_個人別調書勤務.至勤務期間6, T_個人別調書勤務.基礎階級名6, " & _
        "T_個人別調書勤務.準則外階級チェック6, T_個人別調書勤務.準則外階級名6, T_個人別調書勤務.勤務年数6, T_個人別調書勤務.勤務月数6, " & _
        "T_個人別調書勤務.再入団フラグ7, T_個人別調書勤務.自勤務期間7, T_個人別調書勤務.至勤務期間7, T_個人別調書勤務.基礎階級名7, " & _
        "T_個人別調書勤務.準則外階級チェック7, T_個人別調書勤務.準則外階級名7, T_個人別調書勤務.勤務年数7, T_個人別調書勤務.勤務月数7, " & _
        "T_個人別調書勤務.再入団フラグ8, T_個人別調書勤務.自勤務期間8, T_個人別調書勤務.至勤務期間8, T_個人別調書勤務.基礎階級名8, " & _
        "T_個人別調書勤務.準則外階級チェック8, T_個人別調書勤務.準則外階級名8, T_個人別調書勤務.勤務年数8, T_個人別調書勤務.勤務月数8, " & _
        " T_個人別調書除算.自除算期間1, T_個人別調書除算.至除算期間1, T_個人別調書除算.除算理由名1, T_個人別調書除算.除算年数1, T_個人別調書除算.除算月数1, " & _
        "T_個人別調書除算.自除算期間2, T_個人別調書除算.至除算期間2, T_個人別調書除算.除算理由名2, T_個人別調書除算.除算年数2, T_個人別調書除算.除算月数2, " & _
        "T_個人別調書除算.自除算期間3, T_個人別調書除算.至除算期間3, T_個人別調書除算.除算理由名3, T_個人別調書除算.除算年数3, T_個人別調書除算.除算月数3, " & _
        "T_個人別調書除算.自除算期間4, T_個人別調書除算.至除算期間4, T_個人別調書除算.除算理由名4, T_個人別調書除算.除算年数4, T_個人別調書除算.除算月数4 " & _
        " FROM (T_個人別調書勤務 INNER JOIN T_個人別調書除算 ON (T_個人別調書勤務.[団員ページ] = T_個人別調書除算.[団員ページ]) AND (T_個人別調書勤務.[内部番号] = T_個人別調書除算.[内部番号])) INNER JOIN T_個人別調書団員 ON " & _
        "(T_個人別調書除算.[団員ページ] = T_個人別調書団員.[団員ページ]) AND (T_個人別調書除算.[内部番号] = T_個人別調書団員.[内部番号]) "

#End Region

#Region "デフォルトコンストラクタ"

    ''' <summary>
    ''' デフォルトのコンストラクタ
    ''' </summary>
    Public Sub New()
        ' Base report construction must come first so InitializeComponent has a fully built
        ' SectionReport to set up.
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="dbPath">データベースパス</param>
    ''' <remarks>データベースより帳票にデータを取得する場合に使用</remarks>
    Public Sub New(ByVal dbPath As String)
        ' Same base and designer setup as the default constructor, followed by loading the data
        ' from the database.
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        Me.InitializeComponent()
        ' The path is kept in strDBPath so that Connect reads it from the instance rather than
        ' from the parameter.
        Me.strDBPath = dbPath

        ' Connect, query and disconnect happen inside the constructor, so the data is already
        ' loaded in dt by the time the caller gets the report object.
        Try
            ' A fresh MdbAccess is created on each construction, so separate report instances do
            ' not share a connection.
            Me.db = New MdbAccess()
            Me.db.Connect(Me.strDBPath)
            ' Runs the three-table join in strSql and stores the result in dt.
            Me.dt = db.Query(strSql)
        Catch ex As Exception
            ' Passes any connection or query failure back to the caller, so construction fails
            ' instead of producing a report with no rows.
            Throw ex
        Finally
            ' Runs on both success and failure, so the connection opened above is released before
            ' the constructor returns or throws.
            Me.db.DisConnect()
        End Try
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="dt">データテーブル</param>
    ''' <remarks>データが引き渡される場合に使用</remarks>
    Public Sub New(ByVal dt As System.Data.DataTable)
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        Me.InitializeComponent()
        ' Only the reference is stored, so changes the caller later makes to this table are
        ' visible to the report. Its columns must already match the names used in strSql, because
        ' nothing here reshapes or checks them.
        Me.dt = dt
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="ds">データセット</param>
    ''' <remarks>データが引き渡される場合に使用</remarks>
    Public Sub New(ByVal ds As DataSet)
        ' Builds the same flattened row set as the SQL constructor, but joins the three tables
        ' from the supplied DataSet in memory.
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        Me.InitializeComponent()
        ' Declared outside the Try and set to Nothing so the Finally block can reach them and skip
        ' any table that was never assigned.
        Dim dTable_1 As DataTable = Nothing
        Dim dTable_2 As DataTable = Nothing
        Dim dTable_3 As DataTable = Nothing
        Try
            ' Tables are looked up by name, so the DataSet must use exactly these three table
            ' names for the join to find its data.
            dTable_1 = ds.Tables("T_個人別調書団員")
            dTable_2 = ds.Tables("T_個人別調書勤務")
            ' The LINQ query pairs a 団員 row with 勤務 rows on both 内部番号 and 団員ページ. It then pairs 除算
            ' rows on 内部番号 and the 勤務 row's 団員ページ. For example, a member row with 内部番号 5 and 団員ページ
            ' 2 pairs with the service row keyed 5/2 and the deduction row keyed 5/2, giving one
            ' flat row. If any of the three is missing, that page is left out. The query is
            ' deferred, so the joins run when CopyToDataTable enumerates it inside this Try, and
            ' the result is assigned to dt.
            dTable_3 = ds.Tables("T_個人別調書除算")

            ' LINQを使用して2つ以上のテーブルを結合する
            Dim query = From tbl_1 In dTable_1 _
                        Join tbl_2 In dTable_2 _
                        On tbl_1("内部番号") Equals tbl_2("内部番号") And tbl_1("団員ページ") Equals tbl_2("団員ページ") _
                        Join tbl_3 In dTable_3 _
                        On tbl_1("内部番号") Equals tbl_3("内部番号") And tbl_2("団員ページ") Equals tbl_3("団員ページ") _
                        Select 請求書番号 = tbl_1("請求書番号") _
                            , 内部番号 = tbl_1("内部番号") _
                            , 団員総ページ = tbl_1("団員総ページ") _
                            , 団員ページ = tbl_1("団員ページ") _
                            , 通しページ = tbl_1("通しページ") _
                            , 団員番号 = tbl_1("団員番号") _
                            , 団体名 = tbl_1("団体名") _
                            , 消防団名 = tbl_1("消防団名") _
                            , 所属 = tbl_1("所属") _
                            , 氏名カナ = tbl_1("氏名カナ") _
                            , 氏名漢字 = tbl_1("氏名漢字") _
                            , 生年月日 = tbl_1("生年月日") _
                            , 退職年度 = tbl_1("退職年度") _
                            , 退職年月日 = tbl_1("退職年月日") _
                            , 直近退職年月日 = tbl_1("直近退職年月日") _
                            , 請求基礎階級名 = tbl_1("請求基礎階級名") _
                            , 請求基礎勤務年数 = tbl_1("請求基礎勤務年数") _
                            , 請求基礎勤務月数 = tbl_1("請求基礎勤務月数") _
                            , 請求額 = tbl_1("請求額") _
                            , 請求年月日 = tbl_1("請求年月日") _
                            , 号 = tbl_1("号") _
                            , 続柄名1 = tbl_1("続柄名1") _
                            , 続柄氏名1 = tbl_1("続柄氏名1") _
                            , 続柄名2 = tbl_1("続柄名2") _
                            , 続柄氏名2 = tbl_1("続柄氏名2") _
                            , 差額請求フラグ = tbl_1("差額請求フラグ") _
                            , 既支給額 = tbl_1("既支給額") _
                            , 差額金額 = tbl_1("差額金額") _
                            , 勤務年数計 = tbl_1("勤務年数計") _
                            , 勤務月数計 = tbl_1("勤務月数計") _
                            , 除算年数計 = tbl_1("除算年数計") _
                            , 除算月数計 = tbl_1("除算月数計") _
                            , 印刷日 = tbl_1("印刷日") _
                            , 再入団フラグ1 = tbl_2("再入団フラグ1") _
                            , 自勤務期間1 = tbl_2("自勤務期間1") _
                            , 至勤務期間1 = tbl_2("至勤務期間1") _
                            , 基礎階級名1 = tbl_2("基礎階級名1") _
                            , 準則外階級チェック1 = tbl_2("準則外階級チェック1") _
                            , 準則外階級名1 = tbl_2("準則外階級名1") _
                            , 勤務年数1 = tbl_2("勤務年数1") _
                            , 勤務月数1 = tbl_2("勤務月数1") _
                            , 再入団フラグ2 = tbl_2("再入団フラグ2") _
                            , 自勤務期間2 = tbl_2("自勤務期間2") _
                            , 至勤務期間2 = tbl_2("至勤務期間2") _
                            , 基礎階級名2 = tbl_2("基礎階級名2") _
                            , 準則外階級チェック2 = tbl_2("準則外階級チェック2") _
                            , 準則外階級名2 = tbl_2("準則外階級名2") _
                            , 勤務年数2 = tbl_2("勤務年数2") _
                            , 勤務月数2 = tbl_2("勤務月数2") _
                            , 再入団フラグ3 = tbl_2("再入団フラグ3") _
                            , 自勤務期間3 = tbl_2("自勤務期間3") _
                            , 至勤務期間3 = tbl_2("至勤務期間3") _
                            , 基礎階級名3 = tbl_2("基礎階級名3") _
                            , 準則外階級チェック3 = tbl_2("準則外階級チェック3") _
                            , 準則外階級名3 = tbl_2("準則外階級名3") _
                            , 勤務年数3 = tbl_2("勤務年数3") _
                            , 勤務月数3 = tbl_2("勤務月数3") _
                            , 再入団フラグ4 = tbl_2("再入団フラグ4") _
                            , 自勤務期間4 = tbl_2("自勤務期間4") _
                            , 至勤務期間4 = tbl_2("至勤務期間4") _
                            , 基礎階級名4 = tbl_2("基礎階級名4") _
                            , 準則外階級チェック4 = tbl_2("準則外階級チェック4") _
                            , 準則外階級名4 = tbl_2("準則外階級名4") _
                            , 勤務年数4 = tbl_2("勤務年数4") _
                            , 勤務月数4 = tbl_2("勤務月数4") _
                            , 再入団フラグ5 = tbl_2("再入団フラグ5") _
                            , 自勤務期間5 = tbl_2("自勤務期間5") _
                            , 至勤務期間5 = tbl_2("至勤務期間5") _
                            , 基礎階級名5 = tbl_2("基礎階級名5") _
                            , 準則外階級チェック5 = tbl_2("準則外階級チェック5") _
                            , 準則外階級名5 = tbl_2("準則外階級名5") _
                            , 勤務年数5 = tbl_2("勤務年数5") _
                            , 勤務月数5 = tbl_2("勤務月数5") _
                            , 再入団フラグ6 = tbl_2("再入団フラグ6") _
                            , 自勤務期間6 = tbl_2("自勤務期間6") _
                            , 至勤務期間6 = tbl_2("至勤務期間6") _
                            , 基礎階級名6 = tbl_2("基礎階級名6") _
                            , 準則外階級チェック6 = tbl_2("準則外階級チェック6") _
                            , 準則外階級名6 = tbl_2("準則外階級名6") _
                            , 勤務年数6 = tbl_2("勤務年数6") _
                            , 勤務月数6 = tbl_2("勤務月数6") _
                            , 再入団フラグ7 = tbl_2("再入団フラグ7") _
                            , 自勤務期間7 = tbl_2("自勤務期間7") _
                            , 至勤務期間7 = tbl_2("至勤務期間7") _
                            , 基礎階級名7 = tbl_2("基礎階級名7") _
                            , 準則外階級チェック7 = tbl_2("準則外階級チェック7") _
                            , 準則外階級名7 = tbl_2("準則外階級名7") _
                            , 勤務年数7 = tbl_2("勤務年数7") _
                            , 勤務月数7 = tbl_2("勤務月数7") _
                            , 再入団フラグ8 = tbl_2("再入団フラグ8") _
                            , 自勤務期間8 = tbl_2("自勤務期間8") _
                            , 至勤務期間8 = tbl_2("至勤務期間8") _
                            , 基礎階級名8 = tbl_2("基礎階級名8") _
                            , 準則外階級チェック8 = tbl_2("準則外階級チェック8") _
                            , 準則外階級名8 = tbl_2("準則外階級名8") _
                            , 勤務年数8 = tbl_2("勤務年数8") _
                            , 勤務月数8 = tbl_2("勤務月数8") _
                            , 自除算期間1 = tbl_3("自除算期間1") _
                            , 至除算期間1 = tbl_3("至除算期間1") _
                            , 除算理由名1 = tbl_3("除算理由名1") _
                            , 除算年数1 = tbl_3("除算年数1") _
                            , 除算月数1 = tbl_3("除算月数1") _
                            , 自除算期間2 = tbl_3("自除算期間2") _
                            , 至除算期間2 = tbl_3("至除算期間2") _
                            , 除算理由名2 = tbl_3("除算理由名2") _
                            , 除算年数2 = tbl_3("除算年数2") _
                            , 除算月数2 = tbl_3("除算月数2") _
                            , 自除算期間3 = tbl_3("自除算期間3") _
                            , 至除算期間3 = tbl_3("至除算期間3") _
                            , 除算理由名3 = tbl_3("除算理由名3") _
                            , 除算年数3 = tbl_3("除算年数3") _
                            , 除算月数3 = tbl_3("除算月数3") _
                            , 自除算期間4 = tbl_3("自除算期間4") _
                            , 至除算期間4 = tbl_3("至除算期間4") _
                            , 除算理由名4 = tbl_3("除算理由名4") _
                            , 除算年数4 = tbl_3("除算年数4") _
                            , 除算月数4 = tbl_3("除算月数4")

            ' CopyToDataTable()を使用してデータテーブルへ変換する
            dt = CustomLINQtoDataSetMethods.CopyToDataTable(query)
        Catch ex As Exception
            ' Rethrows lookup, join or conversion failures to the caller, after the Finally block
            ' below has run.
            Throw ex
        Finally
            ' The Finally block runs after dt has been filled, or after a failure. It disposes
            ' each source table that was obtained and clears its variable. The Nothing check stops
            ' a table that was never retrieved from raising a second exception here.
            If Not dTable_1 Is Nothing Then
                dTable_1.Dispose()
                dTable_1 = Nothing
            End If
            ' Same disposal step for the service-period table.
            If Not dTable_2 Is Nothing Then
                dTable_2.Dispose()
                dTable_2 = Nothing
            End If
            ' Same disposal step for the deduction-period table, the last of the three sources.
            If Not dTable_3 Is Nothing Then
                dTable_3.Dispose()
                dTable_3 = Nothing
            End If

        End Try

    End Sub

#End Region

End Class
