' Builds a one-row-per-record data table for the ActiveReports section report of individual fire
' brigade members and declares the report's bound fields. The constructor inner-joins three tables
' from the supplied DataSet on the composite key 内部番号 plus 明細番号. It flattens each match into one
' wide row, which it stores in dt. When the report raises DataInitialize, the handler registers
' field names in Fields, so controls can bind to them before a data source is attached.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section

Partial Public Class R_個人別消防団員名簿
    Inherits GrapeCity.ActiveReports.SectionReport


    ''' <summary>
    ''' InitializeComponent runs before any data work, so the designer-created controls exist by the
    ''' time dt is filled.
    ''' </summary>
    Public Sub New(ByVal ds As DataSet)
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' The tables are declared outside Try so the Finally block can still reach them when a
        ' lookup or the join throws partway through.
        Dim tbl1 As DataTable = Nothing
        Dim tbl2 As DataTable = Nothing
        Dim tbl3 As DataTable = Nothing

        Try

            ' ds.Tables with a name returns Nothing when the DataSet has no such table, which is
            ' why Finally tests each variable before disposing it.
            tbl1 = ds.Tables("T_個人別消防団員名簿団員")
            tbl2 = ds.Tables("T_個人別消防団員名簿階級")
            tbl3 = ds.Tables("T_個人別消防団員名簿表彰")

            ' This is an inner join on a two-part key. A member row with no 階級 row of the same
            ' 内部番号 and 明細番号 is dropped, and one member row with 3 matching 階級 rows yields 3 pairs.
            ' The Key properties hold the raw Object values from the DataRow indexer, so both
            ' tables must store the key columns with the same type.
            Dim join1 = From ord In tbl1 Join detail In tbl2 On New With {
                Key .key1 = ord("内部番号"),
                Key .key2 = ord("明細番号")
                } Equals New With {
                Key .key1 = detail("内部番号"),
                Key .key2 = detail("明細番号")
                }

            ' The second inner join adds the 表彰 row under the same key, so every output row needs
            ' a match in all three tables. Row counts multiply: 1 member row × 2 階級 rows × 1 表彰
            ' row gives 2 report rows. In the projection, ord.ord reads the member table,
            ' ord.detail reads the 階級 table and detail reads the 表彰 table. The フリガナ column is
            ' renamed to the half-width ﾌﾘｶﾞﾅ.
            Dim join2 = From ord In join1 Join detail In tbl3 On New With {
                Key .key1 = ord.ord("内部番号"),
                Key .key2 = ord.ord("明細番号")
                } Equals New With {
                Key .key1 = detail("内部番号"),
                Key .key2 = detail("明細番号")
                } Select 内部番号 = ord.ord("内部番号"), 明細番号 = ord.ord("明細番号"), 団体名 = ord.ord("団体名"),
            消防団名 = ord.ord("消防団名"), 団員番号 = ord.ord("団員番号"), ﾌﾘｶﾞﾅ = ord.ord("フリガナ"),
            氏名 = ord.ord("氏名"), 生年月日 = ord.ord("生年月日"), 年齢 = ord.ord("年齢"), 性別 = ord.ord("性別"),
            所属分団等 = ord.ord("所属分団等"), 階級名 = ord.ord("階級名"),
            入団年月日1 = ord.ord("入団年月日1"), 入団年月日2 = ord.ord("入団年月日2"),
            退職年月日1 = ord.ord("退職年月日1"), 退職年月日2 = ord.ord("退職年月日2"),
            退職事由1 = ord.ord("退職事由1"), 退職事由2 = ord.ord("退職事由2"),
            郵便番号 = ord.ord("郵便番号"), 住所1 = ord.ord("住所1"), 住所2 = ord.ord("住所2"),
            電話番号 = ord.ord("電話番号"), 職業名 = ord.ord("職業名"), 勤務先 = ord.ord("勤務先"),
            勤務先電話番号 = ord.ord("勤務先電話番号"), 就業形態 = ord.ord("就業形態"), 勤務地区分 = ord.ord("勤務地区分"),
            支給年月日1 = ord.ord("支給年月日1"), 支給基礎階級1 = ord.ord("支給基礎階級1"),
            勤務年数1 = ord.ord("勤務年数1"), 勤務月数1 = ord.ord("勤務月数1"), 支給額1 = ord.ord("支給額1"),
            支給年月日2 = ord.ord("支給年月日2"), 支給基礎階級2 = ord.ord("支給基礎階級2"),
            勤務年数2 = ord.ord("勤務年数2"), 勤務月数2 = ord.ord("勤務月数2"), 支給額2 = ord.ord("支給額2"),
            号 = ord.ord("号"), 続柄名1 = ord.ord("続柄名1"), 続柄氏名1 = ord.ord("続柄氏名1"),
            続柄名2 = ord.ord("続柄名2"), 続柄氏名2 = ord.ord("続柄氏名2"),
            メモ = ord.ord("メモ"), 印刷日 = ord.ord("印刷日"),
            メモ2 = ord.ord("メモ2"), メモ3 = ord.ord("メモ3"), メモ4 = ord.ord("メモ4"), メモ5 = ord.ord("メモ5"),
            メモ6 = ord.ord("メモ6"), メモ7 = ord.ord("メモ7"), メモ8 = ord.ord("メモ8"), メモ9 = ord.ord("メモ9"),
            メモ10 = ord.ord("メモ10"), メモ11 = ord.ord("メモ11"), メモ12 = ord.ord("メモ12"),
            表彰名1 = detail("表彰名1"), 授与年月日1 = detail("授与年月日1"),
            表彰名2 = detail("表彰名2"), 授与年月日2 = detail("授与年月日2"),
            表彰名3 = detail("表彰名3"), 授与年月日3 = detail("授与年月日3"),
            表彰名4 = detail("表彰名4"), 授与年月日4 = detail("授与年月日4"),
            表彰名5 = detail("表彰名5"), 授与年月日5 = detail("授与年月日5"),
            表彰名6 = detail("表彰名6"), 授与年月日6 = detail("授与年月日6"),
            表彰名7 = detail("表彰名7"), 授与年月日7 = detail("授与年月日7"),
            自勤務期間1 = ord.detail("自勤務期間1"), 至勤務期間1 = ord.detail("至勤務期間1"), 階級1 = ord.detail("階級1"),
            階級2 = ord.detail("階級2"), 自勤務期間2 = ord.detail("自勤務期間2"), 至勤務期間2 = ord.detail("至勤務期間2"),
            階級3 = ord.detail("階級3"), 自勤務期間3 = ord.detail("自勤務期間3"), 至勤務期間3 = ord.detail("至勤務期間3"),
            階級4 = ord.detail("階級4"), 自勤務期間4 = ord.detail("自勤務期間4"), 至勤務期間4 = ord.detail("至勤務期間4"),
            階級5 = ord.detail("階級5"), 自勤務期間5 = ord.detail("自勤務期間5"), 至勤務期間5 = ord.detail("至勤務期間5"),
            階級6 = ord.detail("階級6"), 自勤務期間6 = ord.detail("自勤務期間6"), 至勤務期間6 = ord.detail("至勤務期間6"),
            階級7 = ord.detail("階級7"), 自勤務期間7 = ord.detail("自勤務期間7"), 至勤務期間7 = ord.detail("至勤務期間7"),
            階級8 = ord.detail("階級8"), 自勤務期間8 = ord.detail("自勤務期間8"), 至勤務期間8 = ord.detail("至勤務期間8"),
            基本階級1 = ord.detail("基本階級1"), 基本階級2 = ord.detail("基本階級2"),
            基本階級3 = ord.detail("基本階級3"), 基本階級4 = ord.detail("基本階級4"),
            基本階級5 = ord.detail("基本階級5"), 基本階級6 = ord.detail("基本階級6"),
            基本階級7 = ord.detail("基本階級7"), 基本階級8 = ord.detail("基本階級8"),
            再入団フラグ1 = ord.detail("再入団フラグ1"), 再入団フラグ2 = ord.detail("再入団フラグ2"),
            再入団フラグ3 = ord.detail("再入団フラグ3"), 再入団フラグ4 = ord.detail("再入団フラグ4"),
            再入団フラグ5 = ord.detail("再入団フラグ5"), 再入団フラグ6 = ord.detail("再入団フラグ6"),
            再入団フラグ7 = ord.detail("再入団フラグ7"), 再入団フラグ8 = ord.detail("再入団フラグ8")

            ' The LINQ query is deferred, so the joins are evaluated only when join2 is enumerated
            ' here. Its column names come from the projected names above, and they must match the
            ' names registered in Fields for the controls to bind.
            dt = CustomLINQtoDataSetMethods.CopyToDataTable(join2)

        Catch ex As Exception
            Throw ex
        Finally
            ' These steps run only after the copy to dt has finished, so dt already holds its own
            ' rows before the source tables are disposed. Setting each variable to Nothing leaves
            ' no reference behind for code after the Try.
            If (Not tbl1 Is Nothing) Then
                tbl1.Dispose()
                tbl1 = Nothing
            End If

            If (Not tbl2 Is Nothing) Then
                tbl2.Dispose()
                tbl2 = Nothing
            End If
            If (Not tbl3 Is Nothing) Then
                tbl3.Dispose()
                tbl3 = Nothing
            End If
        End Try
    End Sub
    'データソース指定前プロパティ設定
    Private Sub R_個人別消防団員名簿_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        ' DataInitialize fires before the report reads its data source. Fields added here give
        ' each bound control a field of the same name to look up. The order of the Add calls has
        ' no effect on binding, which works by name.
        Try
            'フィールド設定
            Me.Fields.Add("メモ")
            Me.Fields.Add("メモ2")
            Me.Fields.Add("メモ3")
            Me.Fields.Add("メモ4")
            Me.Fields.Add("メモ5")
            Me.Fields.Add("メモ6")
            Me.Fields.Add("メモ7")
            Me.Fields.Add("メモ8")
            Me.Fields.Add("メモ9")
            Me.Fields.Add("メモ10")
            Me.Fields.Add("メモ11")
            Me.Fields.Add("メモ12")
            Me.Fields.Add("印刷日")
            Me.Fields.Add("階級1")
            Me.Fields.Add("階級2")
            Me.Fields.Add("階級3")
            Me.Fields.Add("階級4")
            Me.Fields.Add("階級5")
            Me.Fields.Add("階級6")
            Me.Fields.Add("階級7")
            Me.Fields.Add("階級8")
            Me.Fields.Add("階級名")
            Me.Fields.Add("基本階級1")
            Me.Fields.Add("基本階級2")
            Me.Fields.Add("基本階級3")
            Me.Fields.Add("基本階級4")
            Me.Fields.Add("基本階級5")
            Me.Fields.Add("基本階級6")
            Me.Fields.Add("基本階級7")
            Me.Fields.Add("基本階級8")
            Me.Fields.Add("勤務月数1")
            Me.Fields.Add("勤務月数2")
            ' The 勤務至, 勤務自, 再入フラグ, 支給月, 支給千円, 支給年 and 死亡退職 names do not appear among the columns
            ' the constructor projects. Their values therefore cannot come from a dt column of the
            ' same name.
            Me.Fields.Add("勤務至1")
            Me.Fields.Add("勤務至2")
            Me.Fields.Add("勤務至3")
            Me.Fields.Add("勤務至4")
            Me.Fields.Add("勤務至5")
            Me.Fields.Add("勤務至6")
            Me.Fields.Add("勤務至7")
            Me.Fields.Add("勤務至8")
            Me.Fields.Add("勤務自1")
            Me.Fields.Add("勤務自2")
            Me.Fields.Add("勤務自3")
            Me.Fields.Add("勤務自4")
            Me.Fields.Add("勤務自5")
            Me.Fields.Add("勤務自6")
            Me.Fields.Add("勤務自7")
            Me.Fields.Add("勤務自8")
            Me.Fields.Add("勤務先")
            Me.Fields.Add("勤務先電話番号")
            Me.Fields.Add("勤務地区分")
            Me.Fields.Add("勤務年数1")
            Me.Fields.Add("勤務年数2")
            Me.Fields.Add("再入フラグ1")
            Me.Fields.Add("再入フラグ2")
            Me.Fields.Add("再入フラグ3")
            Me.Fields.Add("再入フラグ4")
            Me.Fields.Add("再入フラグ5")
            Me.Fields.Add("再入フラグ6")
            Me.Fields.Add("再入フラグ7")
            Me.Fields.Add("再入フラグ8")
            Me.Fields.Add("支給額1")
            Me.Fields.Add("支給額2")
            Me.Fields.Add("支給基礎階級1")
            Me.Fields.Add("支給基礎階級2")
            Me.Fields.Add("支給月1")
            Me.Fields.Add("支給月2")
            Me.Fields.Add("支給千円1")
            Me.Fields.Add("支給千円2")
            Me.Fields.Add("支給年1")
            Me.Fields.Add("支給年2")
            Me.Fields.Add("支給年月日1")
            Me.Fields.Add("支給年月日2")
            Me.Fields.Add("死亡退職情報")
            Me.Fields.Add("死亡退職続柄1")
            Me.Fields.Add("死亡退職続柄2")
            Me.Fields.Add("氏名")
            Me.Fields.Add("至勤務期間1")
            Me.Fields.Add("至勤務期間2")
            Me.Fields.Add("至勤務期間3")
            Me.Fields.Add("至勤務期間4")
            Me.Fields.Add("至勤務期間5")
            Me.Fields.Add("至勤務期間6")
            Me.Fields.Add("至勤務期間7")
            Me.Fields.Add("至勤務期間8")
            Me.Fields.Add("自勤務期間1")
            Me.Fields.Add("自勤務期間2")
            Me.Fields.Add("自勤務期間3")
            Me.Fields.Add("自勤務期間4")
            Me.Fields.Add("自勤務期間5")
            Me.Fields.Add("自勤務期間6")
            Me.Fields.Add("自勤務期間7")
            Me.Fields.Add("自勤務期間8")
            Me.Fields.Add("授与年月日1")
            Me.Fields.Add("授与年月日2")
            Me.Fields.Add("授与年月日3")
            Me.Fields.Add("授与年月日4")
            Me.Fields.Add("授与年月日5")
            Me.Fields.Add("授与年月日6")
            Me.Fields.Add("授与年月日7")
            Me.Fields.Add("就業形態")
            Me.Fields.Add("住所1")
            Me.Fields.Add("住所2")
            Me.Fields.Add("所属分団等")
            Me.Fields.Add("消防団名")
            Me.Fields.Add("職業名")
            Me.Fields.Add("性別")
            Me.Fields.Add("生年月日")
            Me.Fields.Add("続柄氏名1")
            Me.Fields.Add("続柄氏名2")
            Me.Fields.Add("退職事由1")
            Me.Fields.Add("退職事由2")
            Me.Fields.Add("退職年月日1")
            Me.Fields.Add("退職年月日2")
            Me.Fields.Add("団員番号")
            Me.Fields.Add("団体名")
            Me.Fields.Add("電話番号")
            Me.Fields.Add("入団年月日1")
            Me.Fields.Add("入団年月日2")
            Me.Fields.Add("年齢")
            Me.Fields.Add("表彰名1")
            Me.Fields.Add("表彰名2")
            Me.Fields.Add("表彰名3")
            Me.Fields.Add("表彰名4")
            Me.Fields.Add("表彰名5")
            Me.Fields.Add("表彰名6")
            Me.Fields.Add("表彰名7")
            Me.Fields.Add("郵便番号")
            ' The half-width ﾌﾘｶﾞﾅ matches the alias used in the constructor's projection, not the
            ' source column フリガナ, and it must stay spelled this way for binding to find it.
            Me.Fields.Add("ﾌﾘｶﾞﾅ")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
