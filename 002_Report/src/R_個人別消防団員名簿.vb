' Defines part of a section report whose data come from one SQL query joining three tables on the
' pair 明細番号 and 内部番号. The query text is held in an instance field, so it is ready before any
' constructor body runs. A caller either passes a database path, in which case the constructor
' connects, runs the query into dt and disconnects, or passes a DataTable that is assigned to dt
' as is. After either of these constructors returns, dt holds the rows; the parameterless
' constructor only calls InitializeComponent and leaves dt alone.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Public Partial Class R_個人別消防団員名簿
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' WithEvents lets event handlers in this class attach to these controls through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents Text46 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Text43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Text36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt勤務自8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Text30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt勤務年数1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt入団年月日1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt階級3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt勤務先電話番号 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtメモ3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt印刷日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt性別 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt郵便番号 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape

    ''' <summary>
    ''' Selects the member columns, seven award name and date pairs, and eight rank periods with
    ''' base ranks and re-entry flags, so each result row carries a member's full record. Both joins
    ''' are INNER JOINs on 明細番号 and 内部番号, so a member row is returned only when matching rows exist
    ''' in both T_個人別消防団員名簿階級 and T_個人別消防団員名簿表彰. For example, a member keyed (内部番号 1, 明細番号 2) with a
    ''' rank row but no award row yields no result row. There is no WHERE or ORDER BY, so every
    ''' joined row comes back in the order the database returns.
    ''' </summary>
    Dim strSql As String = "SELECT " & _
                                "T_個人別消防団員名簿団員.内部番号, " & _
                                "T_個人別消防団員名簿団員.明細番号, " & _
                                "T_個人別消防団員名簿団員.団体名, " & _
                                "T_個人別消防団員名簿団員.消防団名, " & _
                                "T_個人別消防団員名簿団員.団員番号, " & _
                                "T_個人別消防団員名簿団員.[ﾌﾘｶﾞﾅ], " & _
                                "T_個人別消防団員名簿団員.氏名, " & _
                                "T_個人別消防団員名簿団員.生年月日, " & _
                                "T_個人別消防団員名簿団員.年齢, " & _
                                "T_個人別消防団員名簿団員.性別, " & _
                                "T_個人別消防団員名簿団員.所属分団等, " & _
                                "T_個人別消防団員名簿団員.階級名, " & _
                                "T_個人別消防団員名簿団員.入団年月日1, " & _
                                "T_個人別消防団員名簿団員.入団年月日2, " & _
                                "T_個人別消防団員名簿団員.退職年月日1, " & _
                                "T_個人別消防団員名簿団員.退職年月日2, " & _
                                "T_個人別消防団員名簿団員.退職事由1, " & _
                                "T_個人別消防団員名簿団員.退職事由2, " & _
                                "T_個人別消防団員名簿団員.郵便番号, " & _
                                "T_個人別消防団員名簿団員.住所1, " & _
                                "T_個人別消防団員名簿団員.住所2, " & _
                                "T_個人別消防団員名簿団員.電話番号, " & _
                                "T_個人別消防団員名簿団員.職業名, " & _
                                "T_個人別消防団員名簿団員.勤務先, " & _
                                "T_個人別消防団員名簿団員.勤務先電話番号, " & _
                                "T_個人別消防団員名簿団員.就業形態, " & _
                                "T_個人別消防団員名簿団員.勤務地区分, " & _
                                "T_個人別消防団員名簿団員.支給年月日1, " & _
                                "T_個人別消防団員名簿団員.支給基礎階級1, " & _
                                "T_個人別消防団員名簿団員.勤務年数1, " & _
                                "T_個人別消防団員名簿団員.勤務月数1, " & _
                                "T_個人別消防団員名簿団員.支給額1, " & _
                                "T_個人別消防団員名簿団員.支給年月日2, " & _
                                "T_個人別消防団員名簿団員.支給基礎階級2, " & _
                                "T_個人別消防団員名簿団員.勤務年数2, " & _
                                "T_個人別消防団員名簿団員.勤務月数2, " & _
                                "T_個人別消防団員名簿団員.支給額2, " & _
                                "T_個人別消防団員名簿団員.号, " & _
                                "T_個人別消防団員名簿団員.続柄名1, " & _
                                "T_個人別消防団員名簿団員.続柄氏名1, " & _
                                "T_個人別消防団員名簿団員.続柄名2, " & _
                                "T_個人別消防団員名簿団員.続柄氏名2, " & _
                                " T_個人別消防団員名簿団員.[メモ], " & _
                                "T_個人別消防団員名簿団員.印刷日, " & _
                                "T_個人別消防団員名簿団員.[メモ2], " & _
                                "T_個人別消防団員名簿団員.[メモ3], " & _
                                "T_個人別消防団員名簿団員.[メモ4], " & _
                                "T_個人別消防団員名簿団員.[メモ5], " & _
                                "T_個人別消防団員名簿団員.[メモ6], " & _
                                "T_個人別消防団員名簿団員.[メモ7], " & _
                                "T_個人別消防団員名簿団員.[メモ8], " & _
                                "T_個人別消防団員名簿団員.[メモ9], " & _
                                "T_個人別消防団員名簿団員.[メモ10], " & _
                                "T_個人別消防団員名簿団員.[メモ11], " & _
                                "T_個人別消防団員名簿団員.[メモ12], " & _
                                " T_個人別消防団員名簿表彰.表彰名1, " & _
                                "T_個人別消防団員名簿表彰.授与年月日1, " & _
                                "T_個人別消防団員名簿表彰.表彰名2, " & _
                                "T_個人別消防団員名簿表彰.授与年月日2, " & _
                                "T_個人別消防団員名簿表彰.表彰名3, " & _
                                "T_個人別消防団員名簿表彰.授与年月日3, " & _
                                "T_個人別消防団員名簿表彰.表彰名4, " & _
                                "T_個人別消防団員名簿表彰.授与年月日4, " & _
                                "T_個人別消防団員名簿表彰.表彰名5, " & _
                                "T_個人別消防団員名簿表彰.授与年月日5, " & _
                                "T_個人別消防団員名簿表彰.表彰名6, " & _
                                "T_個人別消防団員名簿表彰.授与年月日6, " & _
                                "T_個人別消防団員名簿表彰.表彰名7, " & _
                                "T_個人別消防団員名簿表彰.授与年月日7, " & _
                                " T_個人別消防団員名簿階級.自勤務期間1, " & _
                                "T_個人別消防団員名簿階級.至勤務期間1, " & _
                                "T_個人別消防団員名簿階級.階級1, " & _
                                "T_個人別消防団員名簿階級.階級2, " & _
                                "T_個人別消防団員名簿階級.自勤務期間2, " & _
                                "T_個人別消防団員名簿階級.至勤務期間2, " & _
                                "T_個人別消防団員名簿階級.階級3, " & _
                                "T_個人別消防団員名簿階級.自勤務期間3, " & _
                                "T_個人別消防団員名簿階級.至勤務期間3, " & _
                                "T_個人別消防団員名簿階級.階級4, " & _
                                "T_個人別消防団員名簿階級.自勤務期間4, " & _
                                "T_個人別消防団員名簿階級.至勤務期間4, " & _
                                "T_個人別消防団員名簿階級.階級5, " & _
                                "T_個人別消防団員名簿階級.自勤務期間5, " & _
                                "T_個人別消防団員名簿階級.至勤務期間5, " & _
                                "T_個人別消防団員名簿階級.階級6, " & _
                                "T_個人別消防団員名簿階級.自勤務期間6, " & _
                                "T_個人別消防団員名簿階級.至勤務期間6, " & _
                                "T_個人別消防団員名簿階級.階級7, " & _
                                "T_個人別消防団員名簿階級.自勤務期間7, " & _
                                "T_個人別消防団員名簿階級.至勤務期間7, " & _
                                "T_個人別消防団員名簿階級.階級8, " & _
                                "T_個人別消防団員名簿階級.自勤務期間8, " & _
                                "T_個人別消防団員名簿階級.至勤務期間8, " & _
                                "T_個人別消防団員名簿階級.基本階級1, " & _
                                "T_個人別消防団員名簿階級.基本階級2, " & _
                                "T_個人別消防団員名簿階級.基本階級3, " & _
                                "T_個人別消防団員名簿階級.基本階級4, " & _
                                "T_個人別消防団員名簿階級.基本階級5, " & _
                                "T_個人別消防団員名簿階級.基本階級6, " & _
                                "T_個人別消防団員名簿階級.基本階級7, " & _
                                "T_個人別消防団員名簿階級.基本階級8, " & _
                                "T_個人別消防団員名簿階級.再入団フラグ1, " & _
                                "T_個人別消防団員名簿階級.再入団フラグ2, " & _
                                "T_個人別消防団員名簿階級.再入団フラグ3, " & _
                                "T_個人別消防団員名簿階級.再入団フラグ4, " & _
                                "T_個人別消防団員名簿階級.再入団フラグ5, " & _
                                "T_個人別消防団員名簿階級.再入団フラグ6, " & _
                                "T_個人別消防団員名簿階級.再入団フラグ7, " & _
                                "T_個人別消防団員名簿階級.再入団フラグ8 " & _
                           " FROM (T_個人別消防団員名簿階級 INNER JOIN T_個人別消防団員名簿団員 ON (T_個人別消防団員名簿階級.[明細番号] = T_個人別消防団員名簿団員.[明細番号]) AND (T_個人別消防団員名簿階級.[内部番号] = T_個人別消防団員名簿団員.[内部番号])) INNER JOIN T_個人別消防団員名簿表彰 ON (T_個人別消防団員名簿団員.[明細番号] = T_個人別消防団員名簿表彰.[明細番号]) AND (T_個人別消防団員名簿団員.[内部番号] = T_個人別消防団員名簿表彰.[内部番号]) "

    ''' <summary>
    ''' Only builds the layout; dt is not touched here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Loads the report rows from the database file at dbPath by running strSql.
    ''' </summary>
    Public Sub New(ByVal dbPath As String)
        InitializeComponent()

        ' Stored before connecting, so strDBPath is set even when the connection or query later
        ' fails.
        strDBPath = dbPath

        Try
            db = New MdbAccess
            db.Connect(dbPath)
            ' The query result replaces dt; nothing else from the database is read in this
            ' constructor.
            dt = db.Query(strSql)

        Catch ex As Exception
            ' Any failure from creating the access object, connecting or querying goes on to the
            ' caller, so the caller gets no report object at all in that case.
            Throw ex
        Finally
            ' Runs whether the query succeeded or threw, so the connection is closed before the
            ' report is used or before the exception leaves the constructor.
            db.DisConnect()
        End Try

    End Sub

    ''' <summary>
    ''' Uses rows already loaded by the caller; no database access happens and strDBPath is left
    ''' unset.
    ''' </summary>
    Public Sub New(ByVal dt As DataTable)
        InitializeComponent()
        ' ﾃﾞｰﾀｿｰｽのセット
        Me.dt = dt
    End Sub

End Class
