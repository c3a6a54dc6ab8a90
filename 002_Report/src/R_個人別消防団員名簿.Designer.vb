Partial Public Class R_個人別消防団員名簿
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(R_個人別消防団員名簿))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.txt団体名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtページ番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt消防団名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.txt自勤務期間5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt表彰名7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line32 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt表彰名1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtメモ11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt支給年1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt表彰名2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line22 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Text17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Text5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text47 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt階級2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtメモ2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtﾌﾘｶﾞﾅ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt至勤務期間7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務月数1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line24 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt退職事由1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt至勤務期間4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt階級6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Text40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt自勤務期間1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt自勤務期間4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt支給額1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt再入1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt死亡退職続柄1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務地区分 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line16 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt電話番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt生年月日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt住所1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line14 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt再入6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt所属分団等 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt階級名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt年齢 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line34 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Text26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt授与年月日6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtメモ10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt死亡退職続柄2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line35 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt勤務自3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務至8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt続柄氏名2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務自4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務自7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt再入5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt勤務至7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line29 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt氏名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt自勤務期間6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt勤務至6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt基本階級4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt退職事由2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt入団年月日2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt支給千円1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtメモ9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt支給年月日1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt再入4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt退職年月日1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt至勤務期間3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務自5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text41 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt勤務自1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtメモ6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt表彰名5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt団員番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt至勤務期間6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt勤務月数2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt支給月1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt死亡退職情報 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line21 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Text27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line31 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt再入3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Text31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt授与年月日1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt階級1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt授与年月日4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line25 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txtメモ8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text42 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt自勤務期間8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt基本階級3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt勤務自6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt支給額2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt支給月2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt表彰名4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt表彰名6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt再入8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt至勤務期間2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line37 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt就業形態 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt支給年月日2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt支給基礎階級2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt基本階級8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt階級4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt基本階級7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line36 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt職業名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務先 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt授与年月日3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt授与年月日2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line28 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt自勤務期間7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt自勤務期間2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt基本階級2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt授与年月日5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務至4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt支給基礎階級1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt至勤務期間5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtメモ5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt自勤務期間3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtメモ12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務年数2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt続柄氏名1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務至2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt階級8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt基本階級6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text45 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt至勤務期間1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt基本階級1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtメモ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt階級7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtメモ7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text44 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt再入7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt支給千円2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt再入2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務至1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line38 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line33 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt表彰名3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line26 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt勤務至3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt支給年2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtメモ4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt基本階級5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt住所2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt授与年月日7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務至5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line27 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt退職年月日2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Text8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line23 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Text23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt至勤務期間8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務自2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line30 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt階級5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text46 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Text36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt勤務自8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Text30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txt勤務年数1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt入団年月日1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt階級3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt勤務先電話番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtメモ3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt性別 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt郵便番号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txt印刷日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.txt団体名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtページ番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt消防団名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表彰名7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表彰名1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtメモ11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支給年1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表彰名2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt階級2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtメモ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtﾌﾘｶﾞﾅ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務月数1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt退職事由1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt階級6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支給額1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt死亡退職続柄1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務地区分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt電話番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt生年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt住所1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt所属分団等, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt階級名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt年齢, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt授与年月日6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtメモ10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt死亡退職続柄2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務自3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務至8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt続柄氏名2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務自4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務自7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務至7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務至6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基本階級4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt退職事由2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt入団年月日2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支給千円1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtメモ9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支給年月日1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt退職年月日1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務自5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務自1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtメモ6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表彰名5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt団員番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務月数2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支給月1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt死亡退職情報, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt授与年月日1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt階級1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt授与年月日4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtメモ8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基本階級3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務自6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支給額2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支給月2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表彰名4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表彰名6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt就業形態, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支給年月日2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支給基礎階級2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基本階級8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt階級4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基本階級7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt職業名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務先, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt授与年月日3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt授与年月日2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基本階級2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt授与年月日5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務至4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支給基礎階級1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtメモ5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtメモ12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務年数2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt続柄氏名1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務至2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt階級8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基本階級6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基本階級1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtメモ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt階級7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtメモ7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支給千円2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務至1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表彰名3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務至3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支給年2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtメモ4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基本階級5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt住所2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt授与年月日7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務至5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt退職年月日2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務自2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt階級5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務自8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務年数1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt入団年月日1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt階級3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務先電話番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtメモ3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt性別, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt郵便番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt印刷日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt団体名, Me.txtページ番号, Me.txt消防団名, Me.Text2, Me.Text1})
        Me.PageHeader.Height = 0.9566929!
        Me.PageHeader.Name = "PageHeader"
        '
        'txt団体名
        '
        Me.txt団体名.CanGrow = False
        Me.txt団体名.DataField = "団体名"
        Me.txt団体名.Height = 0.1614173!
        Me.txt団体名.Left = 5.915355!
        Me.txt団体名.Name = "txt団体名"
        Me.txt団体名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt団体名.Text = "団体名"
        Me.txt団体名.Top = 0.5614173!
        Me.txt団体名.Width = 4.5!
        '
        'txtページ番号
        '
        Me.txtページ番号.CanGrow = False
        Me.txtページ番号.Height = 0.1614173!
        Me.txtページ番号.Left = 9.175591!
        Me.txtページ番号.Name = "txtページ番号"
        Me.txtページ番号.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txtページ番号.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.txtページ番号.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.txtページ番号.Text = "PageNumber"
        Me.txtページ番号.Top = 0.06141733!
        Me.txtページ番号.Width = 0.7!
        '
        'txt消防団名
        '
        Me.txt消防団名.CanGrow = False
        Me.txt消防団名.DataField = "消防団名"
        Me.txt消防団名.Height = 0.1614173!
        Me.txt消防団名.Left = 5.915355!
        Me.txt消防団名.Name = "txt消防団名"
        Me.txt消防団名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt消防団名.Text = "消防団名"
        Me.txt消防団名.Top = 0.7692914!
        Me.txt消防団名.Width = 4.5!
        '
        'Text2
        '
        Me.Text2.Height = 0.1614173!
        Me.Text2.HyperLink = Nothing
        Me.Text2.Left = 9.915355!
        Me.Text2.Name = "Text2"
        Me.Text2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Text2.Text = "ページ"
        Me.Text2.Top = 0.07165354!
        Me.Text2.Width = 0.5!
        '
        'Text1
        '
        Me.Text1.Height = 0.2519685!
        Me.Text1.HyperLink = Nothing
        Me.Text1.Left = 0.08188977!
        Me.Text1.Name = "Text1"
        Me.Text1.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 16pt; font-weight: bold; text-al" & _
            "ign: center; ddo-char-set: 1"
        Me.Text1.Text = "個 人 別 消 防 団 員 名 簿"
        Me.Text1.Top = 0.2279528!
        Me.Text1.Width = 10.33465!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape1, Me.txt自勤務期間5, Me.txt表彰名7, Me.Line20, Me.Line32, Me.txt表彰名1, Me.txtメモ11, Me.txt支給年1, Me.Line12, Me.txt表彰名2, Me.Line22, Me.Text17, Me.Line9, Me.Text5, Me.Text47, Me.txt階級2, Me.txtメモ2, Me.txtﾌﾘｶﾞﾅ, Me.txt至勤務期間7, Me.txt勤務月数1, Me.Text7, Me.Text21, Me.Text33, Me.Line24, Me.Line15, Me.txt退職事由1, Me.txt至勤務期間4, Me.txt階級6, Me.Line8, Me.Text40, Me.Text11, Me.Line1, Me.txt自勤務期間1, Me.Line7, Me.txt自勤務期間4, Me.txt支給額1, Me.txt再入1, Me.txt死亡退職続柄1, Me.txt勤務地区分, Me.Line16, Me.txt電話番号, Me.Text32, Me.txt生年月日, Me.txt住所1, Me.Line14, Me.Line10, Me.txt再入6, Me.Text20, Me.Text28, Me.txt所属分団等, Me.txt階級名, Me.txt年齢, Me.Line34, Me.Text26, Me.Line5, Me.txt授与年月日6, Me.txtメモ10, Me.txt死亡退職続柄2, Me.Line35, Me.txt勤務自3, Me.txt勤務至8, Me.txt続柄氏名2, Me.txt勤務自4, Me.txt勤務自7, Me.Line18, Me.txt再入5, Me.Line17, Me.txt勤務至7, Me.Line29, Me.txt氏名, Me.txt自勤務期間6, Me.Text14, Me.txt勤務至6, Me.txt基本階級4, Me.Line19, Me.txt退職事由2, Me.txt入団年月日2, Me.txt支給千円1, Me.txtメモ9, Me.txt支給年月日1, Me.txt再入4, Me.txt退職年月日1, Me.Text4, Me.txt至勤務期間3, Me.txt勤務自5, Me.Text15, Me.Text41, Me.Text35, Me.Text3, Me.txt勤務自1, Me.Text29, Me.Text38, Me.txtメモ6, Me.txt表彰名5, Me.txt団員番号, Me.txt至勤務期間6, Me.Text9, Me.Text24, Me.txt勤務月数2, Me.txt支給月1, Me.txt死亡退職情報, Me.Line21, Me.Text27, Me.Line31, Me.txt再入3, Me.Line4, Me.Text31, Me.txt授与年月日1, Me.txt階級1, Me.txt授与年月日4, Me.Line25, Me.txtメモ8, Me.Text22, Me.Text42, Me.txt自勤務期間8, Me.txt基本階級3, Me.Text25, Me.txt勤務自6, Me.txt支給額2, Me.txt支給月2, Me.txt表彰名4, Me.txt表彰名6, Me.txt再入8, Me.txt至勤務期間2, Me.Line3, Me.Line37, Me.txt就業形態, Me.txt支給年月日2, Me.txt支給基礎階級2, Me.txt基本階級8, Me.Line6, Me.txt階級4, Me.Text6, Me.txt基本階級7, Me.Line36, Me.txt職業名, Me.txt勤務先, Me.txt授与年月日3, Me.txt授与年月日2, Me.Line28, Me.txt自勤務期間7, Me.txt自勤務期間2, Me.Text19, Me.Text39, Me.txt基本階級2, Me.txt授与年月日5, Me.txt勤務至4, Me.txt支給基礎階級1, Me.Text16, Me.txt至勤務期間5, Me.txtメモ5, Me.txt自勤務期間3, Me.txtメモ12, Me.txt勤務年数2, Me.Text34, Me.txt続柄氏名1, Me.txt勤務至2, Me.txt階級8, Me.txt基本階級6, Me.Text45, Me.txt至勤務期間1, Me.Text37, Me.txt基本階級1, Me.txtメモ, Me.txt階級7, Me.txtメモ7, Me.Text44, Me.txt再入7, Me.txt支給千円2, Me.txt再入2, Me.txt勤務至1, Me.Line38, Me.Line33, Me.txt表彰名3, Me.Line26, Me.txt勤務至3, Me.Text18, Me.txt支給年2, Me.Text10, Me.txtメモ4, Me.txt基本階級5, Me.txt住所2, Me.txt授与年月日7, Me.txt勤務至5, Me.Line11, Me.Line27, Me.txt退職年月日2, Me.Line2, Me.Text8, Me.Line23, Me.Text23, Me.txt至勤務期間8, Me.txt勤務自2, Me.Line30, Me.Line13, Me.txt階級5, Me.Text46, Me.Text43, Me.Text36, Me.txt勤務自8, Me.Text30, Me.txt勤務年数1, Me.txt入団年月日1, Me.txt階級3, Me.txt勤務先電話番号, Me.txtメモ3, Me.txt性別, Me.txt郵便番号})
        Me.Detail.Height = 5.866142!
        Me.Detail.Name = "Detail"
        '
        'Shape1
        '
        Me.Shape1.Height = 5.744095!
        Me.Shape1.Left = 0.08267716!
        Me.Shape1.LineWeight = 2.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = 9.999999!
        Me.Shape1.Top = 0.0!
        Me.Shape1.Width = 10.62992!
        '
        'txt自勤務期間5
        '
        Me.txt自勤務期間5.CanGrow = False
        Me.txt自勤務期間5.DataField = "自勤務期間5"
        Me.txt自勤務期間5.Height = 0.1614173!
        Me.txt自勤務期間5.Left = 9.525198!
        Me.txt自勤務期間5.Name = "txt自勤務期間5"
        Me.txt自勤務期間5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間5.Text = "自勤務期間5"
        Me.txt自勤務期間5.Top = 2.277953!
        Me.txt自勤務期間5.Width = 1.188976!
        '
        'txt表彰名7
        '
        Me.txt表彰名7.CanGrow = False
        Me.txt表彰名7.DataField = "表彰名7"
        Me.txt表彰名7.Height = 0.1614173!
        Me.txt表彰名7.Left = 7.227953!
        Me.txt表彰名7.Name = "txt表彰名7"
        Me.txt表彰名7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt表彰名7.Text = "表彰名7"
        Me.txt表彰名7.Top = 5.531497!
        Me.txt表彰名7.Width = 2.3125!
        '
        'Line20
        '
        Me.Line20.Height = 1.665354!
        Me.Line20.Left = 5.842378!
        Me.Line20.LineWeight = 0.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 2.625984!
        Me.Line20.Width = 0!
        Me.Line20.X1 = 5.842378!
        Me.Line20.X2 = 5.842378!
        Me.Line20.Y1 = 2.625984!
        Me.Line20.Y2 = 4.291338!
        '
        'Line32
        '
        Me.Line32.Height = 0!
        Me.Line32.Left = 7.175712!
        Me.Line32.LineWeight = 0.0!
        Me.Line32.Name = "Line32"
        Me.Line32.Top = 4.291667!
        Me.Line32.Width = 3.532948!
        Me.Line32.X1 = 7.175712!
        Me.Line32.X2 = 10.70866!
        Me.Line32.Y1 = 4.291667!
        Me.Line32.Y2 = 4.291667!
        '
        'txt表彰名1
        '
        Me.txt表彰名1.CanGrow = False
        Me.txt表彰名1.DataField = "表彰名1"
        Me.txt表彰名1.Height = 0.1614173!
        Me.txt表彰名1.Left = 7.227953!
        Me.txt表彰名1.Name = "txt表彰名1"
        Me.txt表彰名1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt表彰名1.Text = "表彰名1"
        Me.txt表彰名1.Top = 4.323229!
        Me.txt表彰名1.Width = 2.3125!
        '
        'txtメモ11
        '
        Me.txtメモ11.CanGrow = False
        Me.txtメモ11.DataField = "メモ11"
        Me.txtメモ11.Height = 0.1614173!
        Me.txtメモ11.Left = 0.1551181!
        Me.txtメモ11.Name = "txtメモ11"
        Me.txtメモ11.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txtメモ11.Text = "メモ11"
        Me.txtメモ11.Top = 5.218898!
        Me.txtメモ11.Width = 4.583333!
        '
        'txt支給年1
        '
        Me.txt支給年1.CanGrow = False
        Me.txt支給年1.DataField = "支給年1"
        Me.txt支給年1.Height = 0.1614173!
        Me.txt支給年1.Left = 6.113386!
        Me.txt支給年1.Name = "txt支給年1"
        Me.txt支給年1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt支給年1.Text = "年"
        Me.txt支給年1.Top = 3.072835!
        Me.txt支給年1.Width = 0.1402778!
        '
        'Line12
        '
        Me.Line12.Height = 0!
        Me.Line12.Left = 4.831962!
        Me.Line12.LineWeight = 2.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 4.291667!
        Me.Line12.Width = 2.345204!
        Me.Line12.X1 = 4.831962!
        Me.Line12.X2 = 7.177166!
        Me.Line12.Y1 = 4.291667!
        Me.Line12.Y2 = 4.291667!
        '
        'txt表彰名2
        '
        Me.txt表彰名2.CanGrow = False
        Me.txt表彰名2.DataField = "表彰名2"
        Me.txt表彰名2.Height = 0.1614173!
        Me.txt表彰名2.Left = 7.227953!
        Me.txt表彰名2.Name = "txt表彰名2"
        Me.txt表彰名2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt表彰名2.Text = "表彰名2"
        Me.txt表彰名2.Top = 4.531497!
        Me.txt表彰名2.Width = 2.3125!
        '
        'Line22
        '
        Me.Line22.Height = 0!
        Me.Line22.Left = 7.177166!
        Me.Line22.LineWeight = 0.0!
        Me.Line22.Name = "Line22"
        Me.Line22.Top = 0.5416667!
        Me.Line22.Width = 3.531494!
        Me.Line22.X1 = 7.177166!
        Me.Line22.X2 = 10.70866!
        Me.Line22.Y1 = 0.5416667!
        Me.Line22.Y2 = 0.5416667!
        '
        'Text17
        '
        Me.Text17.Height = 0.1614173!
        Me.Text17.HyperLink = Nothing
        Me.Text17.Left = 1.071654!
        Me.Text17.Name = "Text17"
        Me.Text17.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Text17.Text = "勤務先電話番号"
        Me.Text17.Top = 2.062598!
        Me.Text17.Width = 1.0!
        '
        'Line9
        '
        Me.Line9.Height = 0!
        Me.Line9.Left = 0.08661418!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 2.625!
        Me.Line9.Width = 7.090552!
        Me.Line9.X1 = 0.08661418!
        Me.Line9.X2 = 7.177166!
        Me.Line9.Y1 = 2.625!
        Me.Line9.Y2 = 2.625!
        '
        'Text5
        '
        Me.Text5.Height = 0.1614173!
        Me.Text5.HyperLink = Nothing
        Me.Text5.Left = 0.1653543!
        Me.Text5.Name = "Text5"
        Me.Text5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text5.Text = "氏　　名"
        Me.Text5.Top = 0.396063!
        Me.Text5.Width = 0.75!
        '
        'Text47
        '
        Me.Text47.Height = 0.1614173!
        Me.Text47.HyperLink = Nothing
        Me.Text47.Left = 7.23819!
        Me.Text47.Name = "Text47"
        Me.Text47.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text47.Text = "表　彰　内　容"
        Me.Text47.Top = 4.104331!
        Me.Text47.Width = 2.165354!
        '
        'txt階級2
        '
        Me.txt階級2.CanGrow = False
        Me.txt階級2.DataField = "階級2"
        Me.txt階級2.Height = 0.1614173!
        Me.txt階級2.Left = 7.207087!
        Me.txt階級2.Name = "txt階級2"
        Me.txt階級2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt階級2.Text = "階級2"
        Me.txt階級2.Top = 1.027953!
        Me.txt階級2.Width = 1.916667!
        '
        'txtメモ2
        '
        Me.txtメモ2.CanGrow = False
        Me.txtメモ2.DataField = "メモ2"
        Me.txtメモ2.Height = 0.1614173!
        Me.txtメモ2.Left = 0.1551181!
        Me.txtメモ2.Name = "txtメモ2"
        Me.txtメモ2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txtメモ2.Text = "メモ2"
        Me.txtメモ2.Top = 2.927166!
        Me.txtメモ2.Width = 4.583333!
        '
        'txtﾌﾘｶﾞﾅ
        '
        Me.txtﾌﾘｶﾞﾅ.CanGrow = False
        Me.txtﾌﾘｶﾞﾅ.DataField = "ﾌﾘｶﾞﾅ"
        Me.txtﾌﾘｶﾞﾅ.Height = 0.1614173!
        Me.txtﾌﾘｶﾞﾅ.Left = 1.071654!
        Me.txtﾌﾘｶﾞﾅ.Name = "txtﾌﾘｶﾞﾅ"
        Me.txtﾌﾘｶﾞﾅ.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txtﾌﾘｶﾞﾅ.Text = "ﾌﾘｶﾞﾅ"
        Me.txtﾌﾘｶﾞﾅ.Top = 0.2295276!
        Me.txtﾌﾘｶﾞﾅ.Width = 2.583333!
        '
        'txt至勤務期間7
        '
        Me.txt至勤務期間7.CanGrow = False
        Me.txt至勤務期間7.DataField = "至勤務期間7"
        Me.txt至勤務期間7.Height = 0.1614173!
        Me.txt至勤務期間7.Left = 9.525198!
        Me.txt至勤務期間7.Name = "txt至勤務期間7"
        Me.txt至勤務期間7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間7.Text = "至勤務期間7"
        Me.txt至勤務期間7.Top = 3.288189!
        Me.txt至勤務期間7.Width = 1.188976!
        '
        'txt勤務月数1
        '
        Me.txt勤務月数1.CanGrow = False
        Me.txt勤務月数1.DataField = "勤務月数1"
        Me.txt勤務月数1.Height = 0.1614173!
        Me.txt勤務月数1.Left = 6.300788!
        Me.txt勤務月数1.Name = "txt勤務月数1"
        Me.txt勤務月数1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務月数1.Text = "勤務月数1"
        Me.txt勤務月数1.Top = 3.072835!
        Me.txt勤務月数1.Width = 0.2097222!
        '
        'Text7
        '
        Me.Text7.Height = 0.1614173!
        Me.Text7.HyperLink = Nothing
        Me.Text7.Left = 0.1653543!
        Me.Text7.Name = "Text7"
        Me.Text7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text7.Text = "所属分団等"
        Me.Text7.Top = 0.8228347!
        Me.Text7.Width = 0.75!
        '
        'Text21
        '
        Me.Text21.Height = 0.1614173!
        Me.Text21.HyperLink = Nothing
        Me.Text21.Left = 5.248819!
        Me.Text21.Name = "Text21"
        Me.Text21.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text21.Text = "]"
        Me.Text21.Top = 1.906299!
        Me.Text21.Width = 0.1597222!
        '
        'Text33
        '
        Me.Text33.Height = 0.1614173!
        Me.Text33.HyperLink = Nothing
        Me.Text33.Left = 4.883859!
        Me.Text33.Name = "Text33"
        Me.Text33.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text33.Text = "支給基礎階級"
        Me.Text33.Top = 2.854331!
        Me.Text33.Width = 0.9034722!
        '
        'Line24
        '
        Me.Line24.Height = 0!
        Me.Line24.Left = 7.177166!
        Me.Line24.LineWeight = 0.0!
        Me.Line24.Name = "Line24"
        Me.Line24.Top = 1.375!
        Me.Line24.Width = 3.531494!
        Me.Line24.X1 = 7.177166!
        Me.Line24.X2 = 10.70866!
        Me.Line24.Y1 = 1.375!
        Me.Line24.Y2 = 1.375!
        '
        'Line15
        '
        Me.Line15.Height = 0!
        Me.Line15.Left = 4.830709!
        Me.Line15.LineWeight = 0.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 3.041667!
        Me.Line15.Width = 2.346457!
        Me.Line15.X1 = 4.830709!
        Me.Line15.X2 = 7.177166!
        Me.Line15.Y1 = 3.041667!
        Me.Line15.Y2 = 3.041667!
        '
        'txt退職事由1
        '
        Me.txt退職事由1.CanGrow = False
        Me.txt退職事由1.DataField = "退職事由1"
        Me.txt退職事由1.Height = 0.1614173!
        Me.txt退職事由1.Left = 4.748819!
        Me.txt退職事由1.Name = "txt退職事由1"
        Me.txt退職事由1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt退職事由1.Text = "退職事由1"
        Me.txt退職事由1.Top = 0.8228347!
        Me.txt退職事由1.Width = 2.322917!
        '
        'txt至勤務期間4
        '
        Me.txt至勤務期間4.CanGrow = False
        Me.txt至勤務期間4.DataField = "至勤務期間4"
        Me.txt至勤務期間4.Height = 0.1614173!
        Me.txt至勤務期間4.Left = 9.525198!
        Me.txt至勤務期間4.Name = "txt至勤務期間4"
        Me.txt至勤務期間4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間4.Text = "至勤務期間4"
        Me.txt至勤務期間4.Top = 2.027953!
        Me.txt至勤務期間4.Width = 1.188976!
        '
        'txt階級6
        '
        Me.txt階級6.CanGrow = False
        Me.txt階級6.DataField = "階級6"
        Me.txt階級6.Height = 0.1614173!
        Me.txt階級6.Left = 7.207087!
        Me.txt階級6.Name = "txt階級6"
        Me.txt階級6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt階級6.Text = "階級6"
        Me.txt階級6.Top = 2.694488!
        Me.txt階級6.Width = 1.916667!
        '
        'Line8
        '
        Me.Line8.Height = 0!
        Me.Line8.Left = 0.08661418!
        Me.Line8.LineWeight = 2.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 2.416667!
        Me.Line8.Width = 7.090552!
        Me.Line8.X1 = 0.08661418!
        Me.Line8.X2 = 7.177166!
        Me.Line8.Y1 = 2.416667!
        Me.Line8.Y2 = 2.416667!
        '
        'Text40
        '
        Me.Text40.Height = 0.1614173!
        Me.Text40.HyperLink = Nothing
        Me.Text40.Left = 4.873622!
        Me.Text40.Name = "Text40"
        Me.Text40.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text40.Text = "支給額"
        Me.Text40.Top = 4.104331!
        Me.Text40.Width = 0.9034722!
        '
        'Text11
        '
        Me.Text11.Height = 0.1614173!
        Me.Text11.HyperLink = Nothing
        Me.Text11.Left = 0.1653543!
        Me.Text11.Name = "Text11"
        Me.Text11.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text11.Text = "職　　業"
        Me.Text11.Top = 1.896063!
        Me.Text11.Width = 0.75!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0.08751719!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.2083333!
        Me.Line1.Width = 3.661111!
        Me.Line1.X1 = 0.08751719!
        Me.Line1.X2 = 3.748628!
        Me.Line1.Y1 = 0.2083333!
        Me.Line1.Y2 = 0.2083333!
        '
        'txt自勤務期間1
        '
        Me.txt自勤務期間1.CanGrow = False
        Me.txt自勤務期間1.DataField = "自勤務期間1"
        Me.txt自勤務期間1.Height = 0.1614173!
        Me.txt自勤務期間1.Left = 9.525198!
        Me.txt自勤務期間1.Name = "txt自勤務期間1"
        Me.txt自勤務期間1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間1.Text = "自勤務期間1"
        Me.txt自勤務期間1.Top = 0.6114174!
        Me.txt自勤務期間1.Width = 1.188976!
        '
        'Line7
        '
        Me.Line7.Height = 0!
        Me.Line7.Left = 0.08661418!
        Me.Line7.LineWeight = 2.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 1.708333!
        Me.Line7.Width = 7.090552!
        Me.Line7.X1 = 0.08661418!
        Me.Line7.X2 = 7.177166!
        Me.Line7.Y1 = 1.708333!
        Me.Line7.Y2 = 1.708333!
        '
        'txt自勤務期間4
        '
        Me.txt自勤務期間4.CanGrow = False
        Me.txt自勤務期間4.DataField = "自勤務期間4"
        Me.txt自勤務期間4.Height = 0.1614173!
        Me.txt自勤務期間4.Left = 9.525198!
        Me.txt自勤務期間4.Name = "txt自勤務期間4"
        Me.txt自勤務期間4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間4.Text = "自勤務期間4"
        Me.txt自勤務期間4.Top = 1.861417!
        Me.txt自勤務期間4.Width = 1.188976!
        '
        'txt支給額1
        '
        Me.txt支給額1.CanGrow = False
        Me.txt支給額1.DataField = "支給額1"
        Me.txt支給額1.Height = 0.1614173!
        Me.txt支給額1.Left = 5.915355!
        Me.txt支給額1.Name = "txt支給額1"
        Me.txt支給額1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt支給額1.Text = "支給額1"
        Me.txt支給額1.Top = 3.281103!
        Me.txt支給額1.Width = 0.4201389!
        '
        'txt再入1
        '
        Me.txt再入1.CanGrow = False
        Me.txt再入1.DataField = "再入フラグ1"
        Me.txt再入1.Height = 0.1614173!
        Me.txt再入1.Left = 9.196851!
        Me.txt再入1.Name = "txt再入1"
        Me.txt再入1.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8.5pt; text-align: left"
        Me.txt再入1.Text = "再"
        Me.txt再入1.Top = 0.6279528!
        Me.txt再入1.Width = 0.1402778!
        '
        'txt死亡退職続柄1
        '
        Me.txt死亡退職続柄1.CanGrow = False
        Me.txt死亡退職続柄1.DataField = "死亡退職続柄1"
        Me.txt死亡退職続柄1.Height = 0.1614173!
        Me.txt死亡退職続柄1.Left = 5.019685!
        Me.txt死亡退職続柄1.Name = "txt死亡退職続柄1"
        Me.txt死亡退職続柄1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt死亡退職続柄1.Text = "続柄1"
        Me.txt死亡退職続柄1.Top = 4.937796!
        Me.txt死亡退職続柄1.Width = 0.7916667!
        '
        'txt勤務地区分
        '
        Me.txt勤務地区分.CanGrow = False
        Me.txt勤務地区分.DataField = "勤務地区分"
        Me.txt勤務地区分.Height = 0.1614173!
        Me.txt勤務地区分.Left = 5.540158!
        Me.txt勤務地区分.Name = "txt勤務地区分"
        Me.txt勤務地区分.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務地区分.Text = "勤務地区分"
        Me.txt勤務地区分.Top = 1.896063!
        Me.txt勤務地区分.Width = 0.5416667!
        '
        'Line16
        '
        Me.Line16.Height = 0!
        Me.Line16.Left = 4.831962!
        Me.Line16.LineWeight = 0.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 3.25!
        Me.Line16.Width = 2.345204!
        Me.Line16.X1 = 4.831962!
        Me.Line16.X2 = 7.177166!
        Me.Line16.Y1 = 3.25!
        Me.Line16.Y2 = 3.25!
        '
        'txt電話番号
        '
        Me.txt電話番号.CanGrow = False
        Me.txt電話番号.DataField = "電話番号"
        Me.txt電話番号.Height = 0.1614173!
        Me.txt電話番号.Left = 2.155118!
        Me.txt電話番号.Name = "txt電話番号"
        Me.txt電話番号.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt電話番号.Text = "電話番号"
        Me.txt電話番号.Top = 1.531102!
        Me.txt電話番号.Width = 1.166667!
        '
        'Text32
        '
        Me.Text32.Height = 0.1614173!
        Me.Text32.HyperLink = Nothing
        Me.Text32.Left = 4.883859!
        Me.Text32.Name = "Text32"
        Me.Text32.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text32.Text = "退 職 報 償 金 関 係"
        Me.Text32.Top = 2.437795!
        Me.Text32.Width = 2.208333!
        '
        'txt生年月日
        '
        Me.txt生年月日.CanGrow = False
        Me.txt生年月日.DataField = "生年月日"
        Me.txt生年月日.Height = 0.1614173!
        Me.txt生年月日.Left = 1.071654!
        Me.txt生年月日.Name = "txt生年月日"
        Me.txt生年月日.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt生年月日.Text = "生年月日"
        Me.txt生年月日.Top = 0.614567!
        Me.txt生年月日.Width = 1.239583!
        '
        'txt住所1
        '
        Me.txt住所1.CanGrow = False
        Me.txt住所1.DataField = "住所1"
        Me.txt住所1.Height = 0.1614173!
        Me.txt住所1.Left = 1.988583!
        Me.txt住所1.Name = "txt住所1"
        Me.txt住所1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt住所1.Text = "住所1"
        Me.txt住所1.Top = 1.187795!
        Me.txt住所1.Width = 5.0625!
        '
        'Line14
        '
        Me.Line14.Height = 0!
        Me.Line14.Left = 4.831962!
        Me.Line14.LineWeight = 0.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 2.833333!
        Me.Line14.Width = 2.345204!
        Me.Line14.X1 = 4.831962!
        Me.Line14.X2 = 7.177166!
        Me.Line14.Y1 = 2.833333!
        Me.Line14.Y2 = 2.833333!
        '
        'Line10
        '
        Me.Line10.Height = 3.322916!
        Me.Line10.Left = 4.831962!
        Me.Line10.LineWeight = 2.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 2.416667!
        Me.Line10.Width = 0!
        Me.Line10.X1 = 4.831962!
        Me.Line10.X2 = 4.831962!
        Me.Line10.Y1 = 2.416667!
        Me.Line10.Y2 = 5.739583!
        '
        'txt再入6
        '
        Me.txt再入6.CanGrow = False
        Me.txt再入6.DataField = "再入フラグ6"
        Me.txt再入6.Height = 0.1381944!
        Me.txt再入6.Left = 9.196851!
        Me.txt再入6.Name = "txt再入6"
        Me.txt再入6.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8.5pt; text-align: left"
        Me.txt再入6.Text = "再"
        Me.txt再入6.Top = 2.711417!
        Me.txt再入6.Width = 0.1409722!
        '
        'Text20
        '
        Me.Text20.Height = 0.1614173!
        Me.Text20.HyperLink = Nothing
        Me.Text20.Left = 5.248819!
        Me.Text20.Name = "Text20"
        Me.Text20.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text20.Text = "]"
        Me.Text20.Top = 1.739764!
        Me.Text20.Width = 0.1597222!
        '
        'Text28
        '
        Me.Text28.Height = 0.1614173!
        Me.Text28.HyperLink = Nothing
        Me.Text28.Left = 3.83189!
        Me.Text28.Name = "Text28"
        Me.Text28.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text28.Text = "退職年月日"
        Me.Text28.Top = 0.4480315!
        Me.Text28.Width = 0.75!
        '
        'txt所属分団等
        '
        Me.txt所属分団等.CanGrow = False
        Me.txt所属分団等.DataField = "所属分団等"
        Me.txt所属分団等.Height = 0.1614173!
        Me.txt所属分団等.Left = 1.08189!
        Me.txt所属分団等.Name = "txt所属分団等"
        Me.txt所属分団等.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt所属分団等.Text = "所属分団等"
        Me.txt所属分団等.Top = 0.8228347!
        Me.txt所属分団等.Width = 2.572917!
        '
        'txt階級名
        '
        Me.txt階級名.CanGrow = False
        Me.txt階級名.DataField = "階級名"
        Me.txt階級名.Height = 0.1614173!
        Me.txt階級名.Left = 1.08189!
        Me.txt階級名.Name = "txt階級名"
        Me.txt階級名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt階級名.Text = "階級名"
        Me.txt階級名.Top = 0.9897639!
        Me.txt階級名.Width = 2.572917!
        '
        'txt年齢
        '
        Me.txt年齢.CanGrow = False
        Me.txt年齢.DataField = "年齢"
        Me.txt年齢.Height = 0.1614173!
        Me.txt年齢.Left = 2.476772!
        Me.txt年齢.Name = "txt年齢"
        Me.txt年齢.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt年齢.Text = "年齢"
        Me.txt年齢.Top = 0.614567!
        Me.txt年齢.Width = 0.2820926!
        '
        'Line34
        '
        Me.Line34.Height = 2.416667!
        Me.Line34.Left = 0.9986283!
        Me.Line34.LineWeight = 1.0!
        Me.Line34.Name = "Line34"
        Me.Line34.Top = 0.0!
        Me.Line34.Width = 0!
        Me.Line34.X1 = 0.9986283!
        Me.Line34.X2 = 0.9986283!
        Me.Line34.Y1 = 0.0!
        Me.Line34.Y2 = 2.416667!
        '
        'Text26
        '
        Me.Text26.Height = 0.1614173!
        Me.Text26.HyperLink = Nothing
        Me.Text26.Left = 6.040158!
        Me.Text26.Name = "Text26"
        Me.Text26.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text26.Text = "]"
        Me.Text26.Top = 1.906299!
        Me.Text26.Width = 0.1597222!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 3.748032!
        Me.Line5.LineWeight = 2.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.4166667!
        Me.Line5.Width = 3.42768!
        Me.Line5.X1 = 3.748032!
        Me.Line5.X2 = 7.175712!
        Me.Line5.Y1 = 0.4166667!
        Me.Line5.Y2 = 0.4166667!
        '
        'txt授与年月日6
        '
        Me.txt授与年月日6.CanGrow = False
        Me.txt授与年月日6.DataField = "授与年月日6"
        Me.txt授与年月日6.Height = 0.1614173!
        Me.txt授与年月日6.Left = 9.540552!
        Me.txt授与年月日6.Name = "txt授与年月日6"
        Me.txt授与年月日6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt授与年月日6.Text = "授与年月日6"
        Me.txt授与年月日6.Top = 5.333465!
        Me.txt授与年月日6.Width = 1.188976!
        '
        'txtメモ10
        '
        Me.txtメモ10.CanGrow = False
        Me.txtメモ10.DataField = "メモ10"
        Me.txtメモ10.Height = 0.1614173!
        Me.txtメモ10.Left = 0.1551181!
        Me.txtメモ10.Name = "txtメモ10"
        Me.txtメモ10.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txtメモ10.Text = "メモ10"
        Me.txtメモ10.Top = 4.958268!
        Me.txtメモ10.Width = 4.583333!
        '
        'txt死亡退職続柄2
        '
        Me.txt死亡退職続柄2.CanGrow = False
        Me.txt死亡退職続柄2.DataField = "死亡退職続柄2"
        Me.txt死亡退職続柄2.Height = 0.1614173!
        Me.txt死亡退職続柄2.Left = 5.019685!
        Me.txt死亡退職続柄2.Name = "txt死亡退職続柄2"
        Me.txt死亡退職続柄2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt死亡退職続柄2.Text = "続柄2"
        Me.txt死亡退職続柄2.Top = 5.125197!
        Me.txt死亡退職続柄2.Width = 0.7916667!
        '
        'Line35
        '
        Me.Line35.Height = 1.159723!
        Me.Line35.Left = 4.665295!
        Me.Line35.LineWeight = 1.0!
        Me.Line35.Name = "Line35"
        Me.Line35.Top = 0.006944444!
        Me.Line35.Width = 0!
        Me.Line35.X1 = 4.665295!
        Me.Line35.X2 = 4.665295!
        Me.Line35.Y1 = 0.006944444!
        Me.Line35.Y2 = 1.166667!
        '
        'txt勤務自3
        '
        Me.txt勤務自3.CanGrow = False
        Me.txt勤務自3.DataField = "勤務自3"
        Me.txt勤務自3.Height = 0.1614173!
        Me.txt勤務自3.Left = 9.358662!
        Me.txt勤務自3.Name = "txt勤務自3"
        Me.txt勤務自3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務自3.Text = "自"
        Me.txt勤務自3.Top = 1.444488!
        Me.txt勤務自3.Width = 0.1402778!
        '
        'txt勤務至8
        '
        Me.txt勤務至8.CanGrow = False
        Me.txt勤務至8.DataField = "勤務至8"
        Me.txt勤務至8.Height = 0.1614173!
        Me.txt勤務至8.Left = 9.358662!
        Me.txt勤務至8.Name = "txt勤務至8"
        Me.txt勤務至8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務至8.Text = "至"
        Me.txt勤務至8.Top = 3.694489!
        Me.txt勤務至8.Width = 0.1402778!
        '
        'txt続柄氏名2
        '
        Me.txt続柄氏名2.CanGrow = False
        Me.txt続柄氏名2.DataField = "続柄氏名2"
        Me.txt続柄氏名2.Height = 0.1614173!
        Me.txt続柄氏名2.Left = 5.925985!
        Me.txt続柄氏名2.Name = "txt続柄氏名2"
        Me.txt続柄氏名2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt続柄氏名2.Text = "続柄氏名2"
        Me.txt続柄氏名2.Top = 5.125197!
        Me.txt続柄氏名2.Width = 0.9791667!
        '
        'txt勤務自4
        '
        Me.txt勤務自4.CanGrow = False
        Me.txt勤務自4.DataField = "勤務自4"
        Me.txt勤務自4.Height = 0.1614173!
        Me.txt勤務自4.Left = 9.358662!
        Me.txt勤務自4.Name = "txt勤務自4"
        Me.txt勤務自4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務自4.Text = "自4"
        Me.txt勤務自4.Top = 1.861417!
        Me.txt勤務自4.Width = 0.1402778!
        '
        'txt勤務自7
        '
        Me.txt勤務自7.CanGrow = False
        Me.txt勤務自7.DataField = "勤務自7"
        Me.txt勤務自7.Height = 0.1614173!
        Me.txt勤務自7.Left = 9.358662!
        Me.txt勤務自7.Name = "txt勤務自7"
        Me.txt勤務自7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務自7.Text = "自"
        Me.txt勤務自7.Top = 3.111418!
        Me.txt勤務自7.Width = 0.1402778!
        '
        'Line18
        '
        Me.Line18.Height = 0!
        Me.Line18.Left = 4.831962!
        Me.Line18.LineWeight = 0.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 3.875!
        Me.Line18.Width = 2.345204!
        Me.Line18.X1 = 4.831962!
        Me.Line18.X2 = 7.177166!
        Me.Line18.Y1 = 3.875!
        Me.Line18.Y2 = 3.875!
        '
        'txt再入5
        '
        Me.txt再入5.CanGrow = False
        Me.txt再入5.DataField = "再入フラグ5"
        Me.txt再入5.Height = 0.1381944!
        Me.txt再入5.Left = 9.196851!
        Me.txt再入5.Name = "txt再入5"
        Me.txt再入5.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8.5pt; text-align: left"
        Me.txt再入5.Text = "再"
        Me.txt再入5.Top = 2.294488!
        Me.txt再入5.Width = 0.1409722!
        '
        'Line17
        '
        Me.Line17.Height = 0!
        Me.Line17.Left = 4.831962!
        Me.Line17.LineWeight = 0.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 3.666667!
        Me.Line17.Width = 2.345204!
        Me.Line17.X1 = 4.831962!
        Me.Line17.X2 = 7.177166!
        Me.Line17.Y1 = 3.666667!
        Me.Line17.Y2 = 3.666667!
        '
        'txt勤務至7
        '
        Me.txt勤務至7.CanGrow = False
        Me.txt勤務至7.DataField = "勤務至7"
        Me.txt勤務至7.Height = 0.1614173!
        Me.txt勤務至7.Left = 9.358662!
        Me.txt勤務至7.Name = "txt勤務至7"
        Me.txt勤務至7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務至7.Text = "至"
        Me.txt勤務至7.Top = 3.288189!
        Me.txt勤務至7.Width = 0.1402778!
        '
        'Line29
        '
        Me.Line29.Height = 0!
        Me.Line29.Left = 7.177166!
        Me.Line29.LineWeight = 0.0!
        Me.Line29.Name = "Line29"
        Me.Line29.Top = 3.458333!
        Me.Line29.Width = 3.531494!
        Me.Line29.X1 = 7.177166!
        Me.Line29.X2 = 10.70866!
        Me.Line29.Y1 = 3.458333!
        Me.Line29.Y2 = 3.458333!
        '
        'txt氏名
        '
        Me.txt氏名.CanGrow = False
        Me.txt氏名.DataField = "氏名"
        Me.txt氏名.Height = 0.1614173!
        Me.txt氏名.Left = 1.071654!
        Me.txt氏名.Name = "txt氏名"
        Me.txt氏名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt氏名.Text = "氏名"
        Me.txt氏名.Top = 0.396063!
        Me.txt氏名.Width = 2.0!
        '
        'txt自勤務期間6
        '
        Me.txt自勤務期間6.CanGrow = False
        Me.txt自勤務期間6.DataField = "自勤務期間6"
        Me.txt自勤務期間6.Height = 0.1614173!
        Me.txt自勤務期間6.Left = 9.525198!
        Me.txt自勤務期間6.Name = "txt自勤務期間6"
        Me.txt自勤務期間6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間6.Text = "自勤務期間6"
        Me.txt自勤務期間6.Top = 2.694488!
        Me.txt自勤務期間6.Width = 1.188976!
        '
        'Text14
        '
        Me.Text14.Height = 0.1614173!
        Me.Text14.HyperLink = Nothing
        Me.Text14.Left = 1.071654!
        Me.Text14.Name = "Text14"
        Me.Text14.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Text14.Text = "電話番号"
        Me.Text14.Top = 1.531102!
        Me.Text14.Width = 0.9166667!
        '
        'txt勤務至6
        '
        Me.txt勤務至6.CanGrow = False
        Me.txt勤務至6.DataField = "勤務至6"
        Me.txt勤務至6.Height = 0.1614173!
        Me.txt勤務至6.Left = 9.358662!
        Me.txt勤務至6.Name = "txt勤務至6"
        Me.txt勤務至6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務至6.Text = "至"
        Me.txt勤務至6.Top = 2.861418!
        Me.txt勤務至6.Width = 0.1402778!
        '
        'txt基本階級4
        '
        Me.txt基本階級4.CanGrow = False
        Me.txt基本階級4.DataField = "基本階級4"
        Me.txt基本階級4.Height = 0.1614173!
        Me.txt基本階級4.Left = 7.207087!
        Me.txt基本階級4.Name = "txt基本階級4"
        Me.txt基本階級4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基本階級4.Text = "基本階級4"
        Me.txt基本階級4.Top = 2.027953!
        Me.txt基本階級4.Width = 1.916667!
        '
        'Line19
        '
        Me.Line19.Height = 0!
        Me.Line19.Left = 4.831962!
        Me.Line19.LineWeight = 0.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 4.083333!
        Me.Line19.Width = 2.345204!
        Me.Line19.X1 = 4.831962!
        Me.Line19.X2 = 7.177166!
        Me.Line19.Y1 = 4.083333!
        Me.Line19.Y2 = 4.083333!
        '
        'txt退職事由2
        '
        Me.txt退職事由2.CanGrow = False
        Me.txt退職事由2.DataField = "退職事由2"
        Me.txt退職事由2.Height = 0.1614173!
        Me.txt退職事由2.Left = 4.748819!
        Me.txt退職事由2.Name = "txt退職事由2"
        Me.txt退職事由2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt退職事由2.Text = "退職事由2"
        Me.txt退職事由2.Top = 0.9897639!
        Me.txt退職事由2.Width = 2.3125!
        '
        'txt入団年月日2
        '
        Me.txt入団年月日2.CanGrow = False
        Me.txt入団年月日2.DataField = "入団年月日2"
        Me.txt入団年月日2.Height = 0.1614173!
        Me.txt入団年月日2.Left = 4.748819!
        Me.txt入団年月日2.Name = "txt入団年月日2"
        Me.txt入団年月日2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt入団年月日2.Text = "入団年月日2"
        Me.txt入団年月日2.Top = 0.1874016!
        Me.txt入団年月日2.Width = 1.5!
        '
        'txt支給千円1
        '
        Me.txt支給千円1.CanGrow = False
        Me.txt支給千円1.DataField = "支給千円1"
        Me.txt支給千円1.Height = 0.1614173!
        Me.txt支給千円1.Left = 6.384253!
        Me.txt支給千円1.Name = "txt支給千円1"
        Me.txt支給千円1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt支給千円1.Text = "千円1"
        Me.txt支給千円1.Top = 3.281103!
        Me.txt支給千円1.Width = 0.3069444!
        '
        'txtメモ9
        '
        Me.txtメモ9.CanGrow = False
        Me.txtメモ9.DataField = "メモ9"
        Me.txtメモ9.Height = 0.1614173!
        Me.txtメモ9.Left = 0.1551181!
        Me.txtメモ9.Name = "txtメモ9"
        Me.txtメモ9.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txtメモ9.Text = "メモ9"
        Me.txtメモ9.Top = 4.698032!
        Me.txtメモ9.Width = 4.583333!
        '
        'txt支給年月日1
        '
        Me.txt支給年月日1.CanGrow = False
        Me.txt支給年月日1.DataField = "支給年月日1"
        Me.txt支給年月日1.Height = 0.1614173!
        Me.txt支給年月日1.Left = 5.894489!
        Me.txt支給年月日1.Name = "txt支給年月日1"
        Me.txt支給年月日1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt支給年月日1.Text = "支給年月日1"
        Me.txt支給年月日1.Top = 2.656299!
        Me.txt支給年月日1.Width = 1.1875!
        '
        'txt再入4
        '
        Me.txt再入4.CanGrow = False
        Me.txt再入4.DataField = "再入フラグ4"
        Me.txt再入4.Height = 0.1381944!
        Me.txt再入4.Left = 9.196851!
        Me.txt再入4.Name = "txt再入4"
        Me.txt再入4.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8.5pt; text-align: left"
        Me.txt再入4.Text = "再"
        Me.txt再入4.Top = 1.877953!
        Me.txt再入4.Width = 0.1409722!
        '
        'txt退職年月日1
        '
        Me.txt退職年月日1.CanGrow = False
        Me.txt退職年月日1.DataField = "退職年月日1"
        Me.txt退職年月日1.Height = 0.1614173!
        Me.txt退職年月日1.Left = 4.748819!
        Me.txt退職年月日1.Name = "txt退職年月日1"
        Me.txt退職年月日1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt退職年月日1.Text = "退職年月日1"
        Me.txt退職年月日1.Top = 0.4374016!
        Me.txt退職年月日1.Width = 1.5!
        '
        'Text4
        '
        Me.Text4.Height = 0.1614173!
        Me.Text4.HyperLink = Nothing
        Me.Text4.Left = 0.1653543!
        Me.Text4.Name = "Text4"
        Me.Text4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text4.Text = "フリガナ"
        Me.Text4.Top = 0.2295276!
        Me.Text4.Width = 0.75!
        '
        'txt至勤務期間3
        '
        Me.txt至勤務期間3.CanGrow = False
        Me.txt至勤務期間3.DataField = "至勤務期間3"
        Me.txt至勤務期間3.Height = 0.1614173!
        Me.txt至勤務期間3.Left = 9.525198!
        Me.txt至勤務期間3.Name = "txt至勤務期間3"
        Me.txt至勤務期間3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間3.Text = "至勤務期間3"
        Me.txt至勤務期間3.Top = 1.611417!
        Me.txt至勤務期間3.Width = 1.188976!
        '
        'txt勤務自5
        '
        Me.txt勤務自5.CanGrow = False
        Me.txt勤務自5.DataField = "勤務自5"
        Me.txt勤務自5.Height = 0.1614173!
        Me.txt勤務自5.Left = 9.358662!
        Me.txt勤務自5.Name = "txt勤務自5"
        Me.txt勤務自5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務自5.Text = "自"
        Me.txt勤務自5.Top = 2.277953!
        Me.txt勤務自5.Width = 0.1402778!
        '
        'Text15
        '
        Me.Text15.Height = 0.1614173!
        Me.Text15.HyperLink = Nothing
        Me.Text15.Left = 1.071654!
        Me.Text15.Name = "Text15"
        Me.Text15.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Text15.Text = "職業名"
        Me.Text15.Top = 1.729528!
        Me.Text15.Width = 0.5!
        '
        'Text41
        '
        Me.Text41.Height = 0.1614173!
        Me.Text41.HyperLink = Nothing
        Me.Text41.Left = 4.883859!
        Me.Text41.Name = "Text41"
        Me.Text41.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text41.Text = "死 亡 退 職 情 報"
        Me.Text41.Top = 4.354331!
        Me.Text41.Width = 2.208333!
        '
        'Text35
        '
        Me.Text35.Height = 0.1614173!
        Me.Text35.HyperLink = Nothing
        Me.Text35.Left = 4.883859!
        Me.Text35.Name = "Text35"
        Me.Text35.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text35.Text = "勤務年数"
        Me.Text35.Top = 3.062599!
        Me.Text35.Width = 0.9034722!
        '
        'Text3
        '
        Me.Text3.Height = 0.1614173!
        Me.Text3.HyperLink = Nothing
        Me.Text3.Left = 0.1653543!
        Me.Text3.Name = "Text3"
        Me.Text3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text3.Text = "団員番号"
        Me.Text3.Top = 0.03110236!
        Me.Text3.Width = 0.7519685!
        '
        'txt勤務自1
        '
        Me.txt勤務自1.CanGrow = False
        Me.txt勤務自1.DataField = "勤務自1"
        Me.txt勤務自1.Height = 0.1614173!
        Me.txt勤務自1.Left = 9.358662!
        Me.txt勤務自1.Name = "txt勤務自1"
        Me.txt勤務自1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務自1.Text = "自"
        Me.txt勤務自1.Top = 0.6114174!
        Me.txt勤務自1.Width = 0.1402778!
        '
        'Text29
        '
        Me.Text29.Height = 0.1614173!
        Me.Text29.HyperLink = Nothing
        Me.Text29.Left = 3.83189!
        Me.Text29.Name = "Text29"
        Me.Text29.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text29.Text = "退職事由"
        Me.Text29.Top = 0.8228347!
        Me.Text29.Width = 0.75!
        '
        'Text38
        '
        Me.Text38.Height = 0.1614173!
        Me.Text38.HyperLink = Nothing
        Me.Text38.Left = 4.883859!
        Me.Text38.Name = "Text38"
        Me.Text38.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text38.Text = "支給基礎階級"
        Me.Text38.Top = 3.687796!
        Me.Text38.Width = 0.9034722!
        '
        'txtメモ6
        '
        Me.txtメモ6.CanGrow = False
        Me.txtメモ6.DataField = "メモ6"
        Me.txtメモ6.Height = 0.1614173!
        Me.txtメモ6.Left = 0.1551181!
        Me.txtメモ6.Name = "txtメモ6"
        Me.txtメモ6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txtメモ6.Text = "メモ6"
        Me.txtメモ6.Top = 3.948032!
        Me.txtメモ6.Width = 4.583333!
        '
        'txt表彰名5
        '
        Me.txt表彰名5.CanGrow = False
        Me.txt表彰名5.DataField = "表彰名5"
        Me.txt表彰名5.Height = 0.1614173!
        Me.txt表彰名5.Left = 7.227953!
        Me.txt表彰名5.Name = "txt表彰名5"
        Me.txt表彰名5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt表彰名5.Text = "表彰名5"
        Me.txt表彰名5.Top = 5.135433!
        Me.txt表彰名5.Width = 2.3125!
        '
        'txt団員番号
        '
        Me.txt団員番号.CanGrow = False
        Me.txt団員番号.DataField = "団員番号"
        Me.txt団員番号.Height = 0.1614173!
        Me.txt団員番号.Left = 1.071654!
        Me.txt団員番号.Name = "txt団員番号"
        Me.txt団員番号.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt団員番号.Text = "団員番号"
        Me.txt団員番号.Top = 0.02086614!
        Me.txt団員番号.Width = 0.6653544!
        '
        'txt至勤務期間6
        '
        Me.txt至勤務期間6.CanGrow = False
        Me.txt至勤務期間6.DataField = "至勤務期間6"
        Me.txt至勤務期間6.Height = 0.1614173!
        Me.txt至勤務期間6.Left = 9.525198!
        Me.txt至勤務期間6.Name = "txt至勤務期間6"
        Me.txt至勤務期間6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間6.Text = "至勤務期間6"
        Me.txt至勤務期間6.Top = 2.861418!
        Me.txt至勤務期間6.Width = 1.188976!
        '
        'Text9
        '
        Me.Text9.Height = 0.1614173!
        Me.Text9.HyperLink = Nothing
        Me.Text9.Left = 0.1653543!
        Me.Text9.Name = "Text9"
        Me.Text9.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text9.Text = "住　　所"
        Me.Text9.Top = 1.354331!
        Me.Text9.Width = 0.75!
        '
        'Text24
        '
        Me.Text24.Height = 0.1614173!
        Me.Text24.HyperLink = Nothing
        Me.Text24.Left = 5.248819!
        Me.Text24.Name = "Text24"
        Me.Text24.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text24.Text = "]"
        Me.Text24.Top = 2.239764!
        Me.Text24.Width = 0.1597222!
        '
        'txt勤務月数2
        '
        Me.txt勤務月数2.CanGrow = False
        Me.txt勤務月数2.DataField = "勤務月数2"
        Me.txt勤務月数2.Height = 0.1614173!
        Me.txt勤務月数2.Left = 6.269685!
        Me.txt勤務月数2.Name = "txt勤務月数2"
        Me.txt勤務月数2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務月数2.Text = "勤務月数2"
        Me.txt勤務月数2.Top = 3.9063!
        Me.txt勤務月数2.Width = 0.2083333!
        '
        'txt支給月1
        '
        Me.txt支給月1.CanGrow = False
        Me.txt支給月1.DataField = "支給月1"
        Me.txt支給月1.Height = 0.1614173!
        Me.txt支給月1.Left = 6.550788!
        Me.txt支給月1.Name = "txt支給月1"
        Me.txt支給月1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt支給月1.Text = "月"
        Me.txt支給月1.Top = 3.072835!
        Me.txt支給月1.Width = 0.1402778!
        '
        'txt死亡退職情報
        '
        Me.txt死亡退職情報.CanGrow = False
        Me.txt死亡退職情報.DataField = "死亡退職情報"
        Me.txt死亡退職情報.Height = 0.1614173!
        Me.txt死亡退職情報.Left = 5.019685!
        Me.txt死亡退職情報.Name = "txt死亡退職情報"
        Me.txt死亡退職情報.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt死亡退職情報.Text = "死亡退職  5条 1項 X号該当"
        Me.txt死亡退職情報.Top = 4.739764!
        Me.txt死亡退職情報.Width = 1.895833!
        '
        'Line21
        '
        Me.Line21.Height = 0!
        Me.Line21.Left = 7.177166!
        Me.Line21.LineWeight = 1.0!
        Me.Line21.Name = "Line21"
        Me.Line21.Top = 0.2916667!
        Me.Line21.Width = 3.531494!
        Me.Line21.X1 = 7.177166!
        Me.Line21.X2 = 10.70866!
        Me.Line21.Y1 = 0.2916667!
        Me.Line21.Y2 = 0.2916667!
        '
        'Text27
        '
        Me.Text27.Height = 0.1614173!
        Me.Text27.HyperLink = Nothing
        Me.Text27.Left = 3.83189!
        Me.Text27.Name = "Text27"
        Me.Text27.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text27.Text = "入団年月日"
        Me.Text27.Top = 0.03110236!
        Me.Text27.Width = 0.75!
        '
        'Line31
        '
        Me.Line31.Height = 0!
        Me.Line31.Left = 7.177166!
        Me.Line31.LineWeight = 1.0!
        Me.Line31.Name = "Line31"
        Me.Line31.Top = 4.083333!
        Me.Line31.Width = 3.531494!
        Me.Line31.X1 = 7.177166!
        Me.Line31.X2 = 10.70866!
        Me.Line31.Y1 = 4.083333!
        Me.Line31.Y2 = 4.083333!
        '
        'txt再入3
        '
        Me.txt再入3.CanGrow = False
        Me.txt再入3.DataField = "再入フラグ3"
        Me.txt再入3.Height = 0.1381944!
        Me.txt再入3.Left = 9.196851!
        Me.txt再入3.Name = "txt再入3"
        Me.txt再入3.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8.5pt; text-align: left"
        Me.txt再入3.Text = "再"
        Me.txt再入3.Top = 1.461417!
        Me.txt再入3.Width = 0.1354167!
        '
        'Line4
        '
        Me.Line4.Height = 0!
        Me.Line4.Left = 0.08661418!
        Me.Line4.LineWeight = 2.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 1.166667!
        Me.Line4.Width = 7.089098!
        Me.Line4.X1 = 0.08661418!
        Me.Line4.X2 = 7.175712!
        Me.Line4.Y1 = 1.166667!
        Me.Line4.Y2 = 1.166667!
        '
        'Text31
        '
        Me.Text31.Height = 0.1614173!
        Me.Text31.HyperLink = Nothing
        Me.Text31.Left = 0.1653543!
        Me.Text31.Name = "Text31"
        Me.Text31.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text31.Text = "メ　　モ"
        Me.Text31.Top = 2.437795!
        Me.Text31.Width = 0.75!
        '
        'txt授与年月日1
        '
        Me.txt授与年月日1.CanGrow = False
        Me.txt授与年月日1.DataField = "授与年月日1"
        Me.txt授与年月日1.Height = 0.1614173!
        Me.txt授与年月日1.Left = 9.540552!
        Me.txt授与年月日1.Name = "txt授与年月日1"
        Me.txt授与年月日1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt授与年月日1.Text = "授与年月日1"
        Me.txt授与年月日1.Top = 4.323229!
        Me.txt授与年月日1.Width = 1.188976!
        '
        'txt階級1
        '
        Me.txt階級1.CanGrow = False
        Me.txt階級1.DataField = "階級1"
        Me.txt階級1.Height = 0.1614173!
        Me.txt階級1.Left = 7.207087!
        Me.txt階級1.Name = "txt階級1"
        Me.txt階級1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt階級1.Text = "階級1"
        Me.txt階級1.Top = 0.6114174!
        Me.txt階級1.Width = 1.916667!
        '
        'txt授与年月日4
        '
        Me.txt授与年月日4.CanGrow = False
        Me.txt授与年月日4.DataField = "授与年月日4"
        Me.txt授与年月日4.Height = 0.1614173!
        Me.txt授与年月日4.Left = 9.540552!
        Me.txt授与年月日4.Name = "txt授与年月日4"
        Me.txt授与年月日4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt授与年月日4.Text = "授与年月日4"
        Me.txt授与年月日4.Top = 4.937796!
        Me.txt授与年月日4.Width = 1.188976!
        '
        'Line25
        '
        Me.Line25.Height = 0!
        Me.Line25.Left = 7.177166!
        Me.Line25.LineWeight = 0.0!
        Me.Line25.Name = "Line25"
        Me.Line25.Top = 1.78125!
        Me.Line25.Width = 3.531494!
        Me.Line25.X1 = 7.177166!
        Me.Line25.X2 = 10.70866!
        Me.Line25.Y1 = 1.78125!
        Me.Line25.Y2 = 1.78125!
        '
        'txtメモ8
        '
        Me.txtメモ8.CanGrow = False
        Me.txtメモ8.DataField = "メモ8"
        Me.txtメモ8.Height = 0.1614173!
        Me.txtメモ8.Left = 0.1551181!
        Me.txtメモ8.Name = "txtメモ8"
        Me.txtメモ8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txtメモ8.Text = "メモ8"
        Me.txtメモ8.Top = 4.437402!
        Me.txtメモ8.Width = 4.583333!
        '
        'Text22
        '
        Me.Text22.Height = 0.1614173!
        Me.Text22.HyperLink = Nothing
        Me.Text22.Left = 1.071654!
        Me.Text22.Name = "Text22"
        Me.Text22.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Text22.Text = "就業形態"
        Me.Text22.Top = 2.229528!
        Me.Text22.Width = 0.5833333!
        '
        'Text42
        '
        Me.Text42.Height = 0.1614173!
        Me.Text42.HyperLink = Nothing
        Me.Text42.Left = 7.269292!
        Me.Text42.Name = "Text42"
        Me.Text42.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text42.Text = "消　防　団　員　履　歴"
        Me.Text42.Top = 0.06259843!
        Me.Text42.Width = 3.375!
        '
        'txt自勤務期間8
        '
        Me.txt自勤務期間8.CanGrow = False
        Me.txt自勤務期間8.DataField = "自勤務期間8"
        Me.txt自勤務期間8.Height = 0.1614173!
        Me.txt自勤務期間8.Left = 9.525198!
        Me.txt自勤務期間8.Name = "txt自勤務期間8"
        Me.txt自勤務期間8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間8.Text = "自勤務期間8"
        Me.txt自勤務期間8.Top = 3.527953!
        Me.txt自勤務期間8.Width = 1.188976!
        '
        'txt基本階級3
        '
        Me.txt基本階級3.CanGrow = False
        Me.txt基本階級3.DataField = "基本階級3"
        Me.txt基本階級3.Height = 0.1614173!
        Me.txt基本階級3.Left = 7.207087!
        Me.txt基本階級3.Name = "txt基本階級3"
        Me.txt基本階級3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基本階級3.Text = "基本階級3"
        Me.txt基本階級3.Top = 1.611417!
        Me.txt基本階級3.Width = 1.916667!
        '
        'Text25
        '
        Me.Text25.Height = 0.1614173!
        Me.Text25.HyperLink = Nothing
        Me.Text25.Left = 5.415355!
        Me.Text25.Name = "Text25"
        Me.Text25.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text25.Text = "["
        Me.Text25.Top = 1.906299!
        Me.Text25.Width = 0.1666667!
        '
        'txt勤務自6
        '
        Me.txt勤務自6.CanGrow = False
        Me.txt勤務自6.DataField = "勤務自6"
        Me.txt勤務自6.Height = 0.1614173!
        Me.txt勤務自6.Left = 9.358662!
        Me.txt勤務自6.Name = "txt勤務自6"
        Me.txt勤務自6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務自6.Text = "自"
        Me.txt勤務自6.Top = 2.694488!
        Me.txt勤務自6.Width = 0.1402778!
        '
        'txt支給額2
        '
        Me.txt支給額2.CanGrow = False
        Me.txt支給額2.DataField = "支給額2"
        Me.txt支給額2.Height = 0.1614173!
        Me.txt支給額2.Left = 5.905118!
        Me.txt支給額2.Name = "txt支給額2"
        Me.txt支給額2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt支給額2.Text = "支給額2"
        Me.txt支給額2.Top = 4.104331!
        Me.txt支給額2.Width = 0.4201389!
        '
        'txt支給月2
        '
        Me.txt支給月2.CanGrow = False
        Me.txt支給月2.DataField = "支給月2"
        Me.txt支給月2.Height = 0.1614173!
        Me.txt支給月2.Left = 6.540552!
        Me.txt支給月2.Name = "txt支給月2"
        Me.txt支給月2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt支給月2.Text = "月"
        Me.txt支給月2.Top = 3.9063!
        Me.txt支給月2.Width = 0.1402778!
        '
        'txt表彰名4
        '
        Me.txt表彰名4.CanGrow = False
        Me.txt表彰名4.DataField = "表彰名4"
        Me.txt表彰名4.Height = 0.1614173!
        Me.txt表彰名4.Left = 7.227953!
        Me.txt表彰名4.Name = "txt表彰名4"
        Me.txt表彰名4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt表彰名4.Text = "表彰名4"
        Me.txt表彰名4.Top = 4.937796!
        Me.txt表彰名4.Width = 2.3125!
        '
        'txt表彰名6
        '
        Me.txt表彰名6.CanGrow = False
        Me.txt表彰名6.DataField = "表彰名6"
        Me.txt表彰名6.Height = 0.1614173!
        Me.txt表彰名6.Left = 7.227953!
        Me.txt表彰名6.Name = "txt表彰名6"
        Me.txt表彰名6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt表彰名6.Text = "表彰名6"
        Me.txt表彰名6.Top = 5.333465!
        Me.txt表彰名6.Width = 2.3125!
        '
        'txt再入8
        '
        Me.txt再入8.CanGrow = False
        Me.txt再入8.DataField = "再入フラグ8"
        Me.txt再入8.Height = 0.1381944!
        Me.txt再入8.Left = 9.196851!
        Me.txt再入8.Name = "txt再入8"
        Me.txt再入8.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8.5pt; text-align: left"
        Me.txt再入8.Text = "再"
        Me.txt再入8.Top = 3.544488!
        Me.txt再入8.Width = 0.1354167!
        '
        'txt至勤務期間2
        '
        Me.txt至勤務期間2.CanGrow = False
        Me.txt至勤務期間2.DataField = "至勤務期間2"
        Me.txt至勤務期間2.Height = 0.1614173!
        Me.txt至勤務期間2.Left = 9.525198!
        Me.txt至勤務期間2.Name = "txt至勤務期間2"
        Me.txt至勤務期間2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間2.Text = "至勤務期間2"
        Me.txt至勤務期間2.Top = 1.194488!
        Me.txt至勤務期間2.Width = 1.188976!
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0.08661418!
        Me.Line3.LineWeight = 2.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.7916667!
        Me.Line3.Width = 3.662014!
        Me.Line3.X1 = 0.08661418!
        Me.Line3.X2 = 3.748628!
        Me.Line3.Y1 = 0.7916667!
        Me.Line3.Y2 = 0.7916667!
        '
        'Line37
        '
        Me.Line37.Height = 1.65625!
        Me.Line37.Left = 9.429184!
        Me.Line37.LineWeight = 0.0!
        Me.Line37.Name = "Line37"
        Me.Line37.Top = 4.083333!
        Me.Line37.Width = 0!
        Me.Line37.X1 = 9.429184!
        Me.Line37.X2 = 9.429184!
        Me.Line37.Y1 = 4.083333!
        Me.Line37.Y2 = 5.739583!
        '
        'txt就業形態
        '
        Me.txt就業形態.CanGrow = False
        Me.txt就業形態.DataField = "就業形態"
        Me.txt就業形態.Height = 0.1614173!
        Me.txt就業形態.Left = 1.821654!
        Me.txt就業形態.Name = "txt就業形態"
        Me.txt就業形態.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt就業形態.Text = "就業形態"
        Me.txt就業形態.Top = 2.239764!
        Me.txt就業形態.Width = 3.416667!
        '
        'txt支給年月日2
        '
        Me.txt支給年月日2.CanGrow = False
        Me.txt支給年月日2.DataField = "支給年月日2"
        Me.txt支給年月日2.Height = 0.1614173!
        Me.txt支給年月日2.Left = 5.894489!
        Me.txt支給年月日2.Name = "txt支給年月日2"
        Me.txt支給年月日2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt支給年月日2.Text = "支給年月日2"
        Me.txt支給年月日2.Top = 3.489764!
        Me.txt支給年月日2.Width = 1.1875!
        '
        'txt支給基礎階級2
        '
        Me.txt支給基礎階級2.CanGrow = False
        Me.txt支給基礎階級2.DataField = "支給基礎階級2"
        Me.txt支給基礎階級2.Height = 0.1614173!
        Me.txt支給基礎階級2.Left = 5.894489!
        Me.txt支給基礎階級2.Name = "txt支給基礎階級2"
        Me.txt支給基礎階級2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt支給基礎階級2.Text = "支給基礎階級2"
        Me.txt支給基礎階級2.Top = 3.698032!
        Me.txt支給基礎階級2.Width = 1.1875!
        '
        'txt基本階級8
        '
        Me.txt基本階級8.CanGrow = False
        Me.txt基本階級8.DataField = "基本階級8"
        Me.txt基本階級8.Height = 0.1614173!
        Me.txt基本階級8.Left = 7.207087!
        Me.txt基本階級8.Name = "txt基本階級8"
        Me.txt基本階級8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基本階級8.Text = "基本階級8"
        Me.txt基本階級8.Top = 3.694489!
        Me.txt基本階級8.Width = 1.916667!
        '
        'Line6
        '
        Me.Line6.Height = 0!
        Me.Line6.Left = 3.748032!
        Me.Line6.LineWeight = 2.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.7916667!
        Me.Line6.Width = 3.42768!
        Me.Line6.X1 = 3.748032!
        Me.Line6.X2 = 7.175712!
        Me.Line6.Y1 = 0.7916667!
        Me.Line6.Y2 = 0.7916667!
        '
        'txt階級4
        '
        Me.txt階級4.CanGrow = False
        Me.txt階級4.DataField = "階級4"
        Me.txt階級4.Height = 0.1614173!
        Me.txt階級4.Left = 7.207087!
        Me.txt階級4.Name = "txt階級4"
        Me.txt階級4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt階級4.Text = "階級4"
        Me.txt階級4.Top = 1.861417!
        Me.txt階級4.Width = 1.916667!
        '
        'Text6
        '
        Me.Text6.Height = 0.1614173!
        Me.Text6.HyperLink = Nothing
        Me.Text6.Left = 0.1653543!
        Me.Text6.Name = "Text6"
        Me.Text6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text6.Text = "生年月日"
        Me.Text6.Top = 0.6043308!
        Me.Text6.Width = 0.75!
        '
        'txt基本階級7
        '
        Me.txt基本階級7.CanGrow = False
        Me.txt基本階級7.DataField = "基本階級7"
        Me.txt基本階級7.Height = 0.1614173!
        Me.txt基本階級7.Left = 7.207087!
        Me.txt基本階級7.Name = "txt基本階級7"
        Me.txt基本階級7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基本階級7.Text = "基本階級7"
        Me.txt基本階級7.Top = 3.288189!
        Me.txt基本階級7.Width = 1.916667!
        '
        'Line36
        '
        Me.Line36.Height = 3.582349!
        Me.Line36.Left = 9.170851!
        Me.Line36.LineWeight = 0.0!
        Me.Line36.Name = "Line36"
        Me.Line36.Top = 0.2916667!
        Me.Line36.Width = 0!
        Me.Line36.X1 = 9.170851!
        Me.Line36.X2 = 9.170851!
        Me.Line36.Y1 = 0.2916667!
        Me.Line36.Y2 = 3.874016!
        '
        'txt職業名
        '
        Me.txt職業名.CanGrow = False
        Me.txt職業名.DataField = "職業名"
        Me.txt職業名.Height = 0.1614173!
        Me.txt職業名.Left = 1.821654!
        Me.txt職業名.Name = "txt職業名"
        Me.txt職業名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt職業名.Text = "職業名"
        Me.txt職業名.Top = 1.729528!
        Me.txt職業名.Width = 3.416667!
        '
        'txt勤務先
        '
        Me.txt勤務先.CanGrow = False
        Me.txt勤務先.DataField = "勤務先"
        Me.txt勤務先.Height = 0.1614173!
        Me.txt勤務先.Left = 1.821654!
        Me.txt勤務先.Name = "txt勤務先"
        Me.txt勤務先.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務先.Text = "勤務先"
        Me.txt勤務先.Top = 1.896063!
        Me.txt勤務先.Width = 3.416667!
        '
        'txt授与年月日3
        '
        Me.txt授与年月日3.CanGrow = False
        Me.txt授与年月日3.DataField = "授与年月日3"
        Me.txt授与年月日3.Height = 0.1614173!
        Me.txt授与年月日3.Left = 9.540552!
        Me.txt授与年月日3.Name = "txt授与年月日3"
        Me.txt授与年月日3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt授与年月日3.Text = "授与年月日3"
        Me.txt授与年月日3.Top = 4.739764!
        Me.txt授与年月日3.Width = 1.188976!
        '
        'txt授与年月日2
        '
        Me.txt授与年月日2.CanGrow = False
        Me.txt授与年月日2.DataField = "授与年月日2"
        Me.txt授与年月日2.Height = 0.1614173!
        Me.txt授与年月日2.Left = 9.540552!
        Me.txt授与年月日2.Name = "txt授与年月日2"
        Me.txt授与年月日2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt授与年月日2.Text = "授与年月日2"
        Me.txt授与年月日2.Top = 4.531497!
        Me.txt授与年月日2.Width = 1.188976!
        '
        'Line28
        '
        Me.Line28.Height = 0!
        Me.Line28.Left = 7.177166!
        Me.Line28.LineWeight = 0.0!
        Me.Line28.Name = "Line28"
        Me.Line28.Top = 3.041667!
        Me.Line28.Width = 3.531494!
        Me.Line28.X1 = 7.177166!
        Me.Line28.X2 = 10.70866!
        Me.Line28.Y1 = 3.041667!
        Me.Line28.Y2 = 3.041667!
        '
        'txt自勤務期間7
        '
        Me.txt自勤務期間7.CanGrow = False
        Me.txt自勤務期間7.DataField = "自勤務期間7"
        Me.txt自勤務期間7.Height = 0.1614173!
        Me.txt自勤務期間7.Left = 9.525198!
        Me.txt自勤務期間7.Name = "txt自勤務期間7"
        Me.txt自勤務期間7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間7.Text = "自勤務期間7"
        Me.txt自勤務期間7.Top = 3.111418!
        Me.txt自勤務期間7.Width = 1.188976!
        '
        'txt自勤務期間2
        '
        Me.txt自勤務期間2.CanGrow = False
        Me.txt自勤務期間2.DataField = "自勤務期間2"
        Me.txt自勤務期間2.Height = 0.1614173!
        Me.txt自勤務期間2.Left = 9.525198!
        Me.txt自勤務期間2.Name = "txt自勤務期間2"
        Me.txt自勤務期間2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間2.Text = "自勤務期間2"
        Me.txt自勤務期間2.Top = 1.027953!
        Me.txt自勤務期間2.Width = 1.188976!
        '
        'Text19
        '
        Me.Text19.Height = 0.1614173!
        Me.Text19.HyperLink = Nothing
        Me.Text19.Left = 1.665354!
        Me.Text19.Name = "Text19"
        Me.Text19.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text19.Text = "["
        Me.Text19.Top = 1.906299!
        Me.Text19.Width = 0.1597222!
        '
        'Text39
        '
        Me.Text39.Height = 0.1614173!
        Me.Text39.HyperLink = Nothing
        Me.Text39.Left = 4.883859!
        Me.Text39.Name = "Text39"
        Me.Text39.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text39.Text = "勤務年数"
        Me.Text39.Top = 3.896063!
        Me.Text39.Width = 0.9034722!
        '
        'txt基本階級2
        '
        Me.txt基本階級2.CanGrow = False
        Me.txt基本階級2.DataField = "基本階級2"
        Me.txt基本階級2.Height = 0.1614173!
        Me.txt基本階級2.Left = 7.207087!
        Me.txt基本階級2.Name = "txt基本階級2"
        Me.txt基本階級2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基本階級2.Text = "基本階級2"
        Me.txt基本階級2.Top = 1.194488!
        Me.txt基本階級2.Width = 1.916667!
        '
        'txt授与年月日5
        '
        Me.txt授与年月日5.CanGrow = False
        Me.txt授与年月日5.DataField = "授与年月日5"
        Me.txt授与年月日5.Height = 0.1614173!
        Me.txt授与年月日5.Left = 9.540552!
        Me.txt授与年月日5.Name = "txt授与年月日5"
        Me.txt授与年月日5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt授与年月日5.Text = "授与年月日5"
        Me.txt授与年月日5.Top = 5.135433!
        Me.txt授与年月日5.Width = 1.188976!
        '
        'txt勤務至4
        '
        Me.txt勤務至4.CanGrow = False
        Me.txt勤務至4.DataField = "勤務至4"
        Me.txt勤務至4.Height = 0.1614173!
        Me.txt勤務至4.Left = 9.358662!
        Me.txt勤務至4.Name = "txt勤務至4"
        Me.txt勤務至4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務至4.Text = "至"
        Me.txt勤務至4.Top = 2.027953!
        Me.txt勤務至4.Width = 0.1402778!
        '
        'txt支給基礎階級1
        '
        Me.txt支給基礎階級1.CanGrow = False
        Me.txt支給基礎階級1.DataField = "支給基礎階級1"
        Me.txt支給基礎階級1.Height = 0.1614173!
        Me.txt支給基礎階級1.Left = 5.894489!
        Me.txt支給基礎階級1.Name = "txt支給基礎階級1"
        Me.txt支給基礎階級1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt支給基礎階級1.Text = "支給基礎階級1"
        Me.txt支給基礎階級1.Top = 2.864567!
        Me.txt支給基礎階級1.Width = 1.1875!
        '
        'Text16
        '
        Me.Text16.Height = 0.1614173!
        Me.Text16.HyperLink = Nothing
        Me.Text16.Left = 1.071654!
        Me.Text16.Name = "Text16"
        Me.Text16.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Text16.Text = "勤務先"
        Me.Text16.Top = 1.896063!
        Me.Text16.Width = 0.5!
        '
        'txt至勤務期間5
        '
        Me.txt至勤務期間5.CanGrow = False
        Me.txt至勤務期間5.DataField = "至勤務期間5"
        Me.txt至勤務期間5.Height = 0.1614173!
        Me.txt至勤務期間5.Left = 9.525198!
        Me.txt至勤務期間5.Name = "txt至勤務期間5"
        Me.txt至勤務期間5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間5.Text = "至勤務期間5"
        Me.txt至勤務期間5.Top = 2.444488!
        Me.txt至勤務期間5.Width = 1.188976!
        '
        'txtメモ5
        '
        Me.txtメモ5.CanGrow = False
        Me.txtメモ5.DataField = "メモ5"
        Me.txtメモ5.Height = 0.1614173!
        Me.txtメモ5.Left = 0.1551181!
        Me.txtメモ5.Name = "txtメモ5"
        Me.txtメモ5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txtメモ5.Text = "メモ5"
        Me.txtメモ5.Top = 3.687402!
        Me.txtメモ5.Width = 4.583333!
        '
        'txt自勤務期間3
        '
        Me.txt自勤務期間3.CanGrow = False
        Me.txt自勤務期間3.DataField = "自勤務期間3"
        Me.txt自勤務期間3.Height = 0.1614173!
        Me.txt自勤務期間3.Left = 9.525198!
        Me.txt自勤務期間3.Name = "txt自勤務期間3"
        Me.txt自勤務期間3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間3.Text = "自勤務期間3"
        Me.txt自勤務期間3.Top = 1.444488!
        Me.txt自勤務期間3.Width = 1.188976!
        '
        'txtメモ12
        '
        Me.txtメモ12.CanGrow = False
        Me.txtメモ12.DataField = "メモ12"
        Me.txtメモ12.Height = 0.1614173!
        Me.txtメモ12.Left = 0.1551181!
        Me.txtメモ12.Name = "txtメモ12"
        Me.txtメモ12.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txtメモ12.Text = "メモ12"
        Me.txtメモ12.Top = 5.458268!
        Me.txtメモ12.Width = 4.583333!
        '
        'txt勤務年数2
        '
        Me.txt勤務年数2.CanGrow = False
        Me.txt勤務年数2.DataField = "勤務年数2"
        Me.txt勤務年数2.Height = 0.1614173!
        Me.txt勤務年数2.Left = 5.894489!
        Me.txt勤務年数2.Name = "txt勤務年数2"
        Me.txt勤務年数2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務年数2.Text = "勤務年数2"
        Me.txt勤務年数2.Top = 3.9063!
        Me.txt勤務年数2.Width = 0.2083333!
        '
        'Text34
        '
        Me.Text34.Height = 0.1614173!
        Me.Text34.HyperLink = Nothing
        Me.Text34.Left = 4.883859!
        Me.Text34.Name = "Text34"
        Me.Text34.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text34.Text = "支給年月日"
        Me.Text34.Top = 2.656299!
        Me.Text34.Width = 0.9034722!
        '
        'txt続柄氏名1
        '
        Me.txt続柄氏名1.CanGrow = False
        Me.txt続柄氏名1.DataField = "続柄氏名1"
        Me.txt続柄氏名1.Height = 0.1614173!
        Me.txt続柄氏名1.Left = 5.925985!
        Me.txt続柄氏名1.Name = "txt続柄氏名1"
        Me.txt続柄氏名1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt続柄氏名1.Text = "続柄氏名1"
        Me.txt続柄氏名1.Top = 4.937796!
        Me.txt続柄氏名1.Width = 0.9791667!
        '
        'txt勤務至2
        '
        Me.txt勤務至2.CanGrow = False
        Me.txt勤務至2.DataField = "勤務至2"
        Me.txt勤務至2.Height = 0.1614173!
        Me.txt勤務至2.Left = 9.358662!
        Me.txt勤務至2.Name = "txt勤務至2"
        Me.txt勤務至2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務至2.Text = "至"
        Me.txt勤務至2.Top = 1.194488!
        Me.txt勤務至2.Width = 0.1402778!
        '
        'txt階級8
        '
        Me.txt階級8.CanGrow = False
        Me.txt階級8.DataField = "階級8"
        Me.txt階級8.Height = 0.1614173!
        Me.txt階級8.Left = 7.207087!
        Me.txt階級8.Name = "txt階級8"
        Me.txt階級8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt階級8.Text = "階級8"
        Me.txt階級8.Top = 3.527953!
        Me.txt階級8.Width = 1.916667!
        '
        'txt基本階級6
        '
        Me.txt基本階級6.CanGrow = False
        Me.txt基本階級6.DataField = "基本階級6"
        Me.txt基本階級6.Height = 0.1614173!
        Me.txt基本階級6.Left = 7.207087!
        Me.txt基本階級6.Name = "txt基本階級6"
        Me.txt基本階級6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基本階級6.Text = "基本階級6"
        Me.txt基本階級6.Top = 2.861418!
        Me.txt基本階級6.Width = 1.916667!
        '
        'Text45
        '
        Me.Text45.Height = 0.1614173!
        Me.Text45.HyperLink = Nothing
        Me.Text45.Left = 2.331962!
        Me.Text45.Name = "Text45"
        Me.Text45.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Text45.Text = "（"
        Me.Text45.Top = 0.625!
        Me.Text45.Width = 0.1868056!
        '
        'txt至勤務期間1
        '
        Me.txt至勤務期間1.CanGrow = False
        Me.txt至勤務期間1.DataField = "至勤務期間1"
        Me.txt至勤務期間1.Height = 0.1614173!
        Me.txt至勤務期間1.Left = 9.525198!
        Me.txt至勤務期間1.Name = "txt至勤務期間1"
        Me.txt至勤務期間1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間1.Text = "至勤務期間1"
        Me.txt至勤務期間1.Top = 0.7779528!
        Me.txt至勤務期間1.Width = 1.188976!
        '
        'Text37
        '
        Me.Text37.Height = 0.1614173!
        Me.Text37.HyperLink = Nothing
        Me.Text37.Left = 4.883859!
        Me.Text37.Name = "Text37"
        Me.Text37.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text37.Text = "支給年月日"
        Me.Text37.Top = 3.479528!
        Me.Text37.Width = 0.9034722!
        '
        'txt基本階級1
        '
        Me.txt基本階級1.CanGrow = False
        Me.txt基本階級1.DataField = "基本階級1"
        Me.txt基本階級1.Height = 0.1614173!
        Me.txt基本階級1.Left = 7.207087!
        Me.txt基本階級1.Name = "txt基本階級1"
        Me.txt基本階級1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基本階級1.Text = "基本階級1"
        Me.txt基本階級1.Top = 0.7779528!
        Me.txt基本階級1.Width = 1.916667!
        '
        'txtメモ
        '
        Me.txtメモ.CanGrow = False
        Me.txtメモ.DataField = "メモ"
        Me.txtメモ.Height = 0.1614173!
        Me.txtメモ.Left = 0.1551181!
        Me.txtメモ.Name = "txtメモ"
        Me.txtメモ.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txtメモ.Text = "メモ"
        Me.txtメモ.Top = 2.666536!
        Me.txtメモ.Width = 4.583333!
        '
        'txt階級7
        '
        Me.txt階級7.CanGrow = False
        Me.txt階級7.DataField = "階級7"
        Me.txt階級7.Height = 0.1614173!
        Me.txt階級7.Left = 7.207087!
        Me.txt階級7.Name = "txt階級7"
        Me.txt階級7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt階級7.Text = "階級7"
        Me.txt階級7.Top = 3.111418!
        Me.txt階級7.Width = 1.916667!
        '
        'txtメモ7
        '
        Me.txtメモ7.CanGrow = False
        Me.txtメモ7.DataField = "メモ7"
        Me.txtメモ7.Height = 0.1614173!
        Me.txtメモ7.Left = 0.1551181!
        Me.txtメモ7.Name = "txtメモ7"
        Me.txtメモ7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txtメモ7.Text = "メモ7"
        Me.txtメモ7.Top = 4.198032!
        Me.txtメモ7.Width = 4.583333!
        '
        'Text44
        '
        Me.Text44.Height = 0.1614173!
        Me.Text44.HyperLink = Nothing
        Me.Text44.Left = 9.368898!
        Me.Text44.Name = "Text44"
        Me.Text44.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text44.Text = "任 免 年 月 日"
        Me.Text44.Top = 0.3716536!
        Me.Text44.Width = 1.334646!
        '
        'txt再入7
        '
        Me.txt再入7.CanGrow = False
        Me.txt再入7.DataField = "再入フラグ7"
        Me.txt再入7.Height = 0.1381944!
        Me.txt再入7.Left = 9.196851!
        Me.txt再入7.Name = "txt再入7"
        Me.txt再入7.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8.5pt; text-align: left"
        Me.txt再入7.Text = "再"
        Me.txt再入7.Top = 3.127953!
        Me.txt再入7.Width = 0.1409722!
        '
        'txt支給千円2
        '
        Me.txt支給千円2.CanGrow = False
        Me.txt支給千円2.DataField = "支給千円2"
        Me.txt支給千円2.Height = 0.1614173!
        Me.txt支給千円2.Left = 6.373622!
        Me.txt支給千円2.Name = "txt支給千円2"
        Me.txt支給千円2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt支給千円2.Text = "千円"
        Me.txt支給千円2.Top = 4.104331!
        Me.txt支給千円2.Width = 0.3069444!
        '
        'txt再入2
        '
        Me.txt再入2.CanGrow = False
        Me.txt再入2.DataField = "再入フラグ2"
        Me.txt再入2.Height = 0.1381944!
        Me.txt再入2.Left = 9.196851!
        Me.txt再入2.Name = "txt再入2"
        Me.txt再入2.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8.5pt; text-align: left"
        Me.txt再入2.Text = "再"
        Me.txt再入2.Top = 1.044488!
        Me.txt再入2.Width = 0.1354167!
        '
        'txt勤務至1
        '
        Me.txt勤務至1.CanGrow = False
        Me.txt勤務至1.DataField = "勤務至1"
        Me.txt勤務至1.Height = 0.1614173!
        Me.txt勤務至1.Left = 9.358662!
        Me.txt勤務至1.Name = "txt勤務至1"
        Me.txt勤務至1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務至1.Text = "至"
        Me.txt勤務至1.Top = 0.7779528!
        Me.txt勤務至1.Width = 0.1402778!
        '
        'Line38
        '
        Me.Line38.Height = 5.739583!
        Me.Line38.Left = 7.175712!
        Me.Line38.LineWeight = 2.0!
        Me.Line38.Name = "Line38"
        Me.Line38.Top = 0.0!
        Me.Line38.Width = 0!
        Me.Line38.X1 = 7.175712!
        Me.Line38.X2 = 7.175712!
        Me.Line38.Y1 = 0.0!
        Me.Line38.Y2 = 5.739583!
        '
        'Line33
        '
        Me.Line33.Height = 1.156326!
        Me.Line33.Left = 3.748628!
        Me.Line33.LineWeight = 2.0!
        Me.Line33.Name = "Line33"
        Me.Line33.Top = 0.009027778!
        Me.Line33.Width = 0!
        Me.Line33.X1 = 3.748628!
        Me.Line33.X2 = 3.748628!
        Me.Line33.Y1 = 0.009027778!
        Me.Line33.Y2 = 1.165354!
        '
        'txt表彰名3
        '
        Me.txt表彰名3.CanGrow = False
        Me.txt表彰名3.DataField = "表彰名3"
        Me.txt表彰名3.Height = 0.1614173!
        Me.txt表彰名3.Left = 7.227953!
        Me.txt表彰名3.Name = "txt表彰名3"
        Me.txt表彰名3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt表彰名3.Text = "表彰名3"
        Me.txt表彰名3.Top = 4.739764!
        Me.txt表彰名3.Width = 2.3125!
        '
        'Line26
        '
        Me.Line26.Height = 0!
        Me.Line26.Left = 7.177166!
        Me.Line26.LineWeight = 0.0!
        Me.Line26.Name = "Line26"
        Me.Line26.Top = 2.197917!
        Me.Line26.Width = 3.531494!
        Me.Line26.X1 = 7.177166!
        Me.Line26.X2 = 10.70866!
        Me.Line26.Y1 = 2.197917!
        Me.Line26.Y2 = 2.197917!
        '
        'txt勤務至3
        '
        Me.txt勤務至3.CanGrow = False
        Me.txt勤務至3.DataField = "勤務至3"
        Me.txt勤務至3.Height = 0.1614173!
        Me.txt勤務至3.Left = 9.358662!
        Me.txt勤務至3.Name = "txt勤務至3"
        Me.txt勤務至3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務至3.Text = "至"
        Me.txt勤務至3.Top = 1.611417!
        Me.txt勤務至3.Width = 0.1402778!
        '
        'Text18
        '
        Me.Text18.Height = 0.1614173!
        Me.Text18.HyperLink = Nothing
        Me.Text18.Left = 1.665354!
        Me.Text18.Name = "Text18"
        Me.Text18.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text18.Text = "["
        Me.Text18.Top = 1.739764!
        Me.Text18.Width = 0.1597222!
        '
        'txt支給年2
        '
        Me.txt支給年2.CanGrow = False
        Me.txt支給年2.DataField = "支給年2"
        Me.txt支給年2.Height = 0.1614173!
        Me.txt支給年2.Left = 6.10315!
        Me.txt支給年2.Name = "txt支給年2"
        Me.txt支給年2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt支給年2.Text = "年2"
        Me.txt支給年2.Top = 3.9063!
        Me.txt支給年2.Width = 0.1402778!
        '
        'Text10
        '
        Me.Text10.Height = 0.1614173!
        Me.Text10.HyperLink = Nothing
        Me.Text10.Left = 7.23819!
        Me.Text10.Name = "Text10"
        Me.Text10.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text10.Text = "消　防　表　彰　歴"
        Me.Text10.Top = 3.916536!
        Me.Text10.Width = 3.416667!
        '
        'txtメモ4
        '
        Me.txtメモ4.CanGrow = False
        Me.txtメモ4.DataField = "メモ4"
        Me.txtメモ4.Height = 0.1614173!
        Me.txtメモ4.Left = 0.1551181!
        Me.txtメモ4.Name = "txtメモ4"
        Me.txtメモ4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txtメモ4.Text = "メモ4"
        Me.txtメモ4.Top = 3.437402!
        Me.txtメモ4.Width = 4.583333!
        '
        'txt基本階級5
        '
        Me.txt基本階級5.CanGrow = False
        Me.txt基本階級5.DataField = "基本階級5"
        Me.txt基本階級5.Height = 0.1614173!
        Me.txt基本階級5.Left = 7.207087!
        Me.txt基本階級5.Name = "txt基本階級5"
        Me.txt基本階級5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基本階級5.Text = "基本階級5"
        Me.txt基本階級5.Top = 2.444488!
        Me.txt基本階級5.Width = 1.916667!
        '
        'txt住所2
        '
        Me.txt住所2.CanGrow = False
        Me.txt住所2.DataField = "住所2"
        Me.txt住所2.Height = 0.1614173!
        Me.txt住所2.Left = 1.988583!
        Me.txt住所2.Name = "txt住所2"
        Me.txt住所2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt住所2.Text = "住所2"
        Me.txt住所2.Top = 1.354331!
        Me.txt住所2.Width = 5.052083!
        '
        'txt授与年月日7
        '
        Me.txt授与年月日7.CanGrow = False
        Me.txt授与年月日7.DataField = "授与年月日7"
        Me.txt授与年月日7.Height = 0.1614173!
        Me.txt授与年月日7.Left = 9.540552!
        Me.txt授与年月日7.Name = "txt授与年月日7"
        Me.txt授与年月日7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt授与年月日7.Text = "授与年月日7"
        Me.txt授与年月日7.Top = 5.531497!
        Me.txt授与年月日7.Width = 1.188976!
        '
        'txt勤務至5
        '
        Me.txt勤務至5.CanGrow = False
        Me.txt勤務至5.DataField = "勤務至5"
        Me.txt勤務至5.Height = 0.1614173!
        Me.txt勤務至5.Left = 9.358662!
        Me.txt勤務至5.Name = "txt勤務至5"
        Me.txt勤務至5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務至5.Text = "至"
        Me.txt勤務至5.Top = 2.444488!
        Me.txt勤務至5.Width = 0.1402778!
        '
        'Line11
        '
        Me.Line11.Height = 0!
        Me.Line11.Left = 4.831962!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 3.458333!
        Me.Line11.Width = 2.345204!
        Me.Line11.X1 = 4.831962!
        Me.Line11.X2 = 7.177166!
        Me.Line11.Y1 = 3.458333!
        Me.Line11.Y2 = 3.458333!
        '
        'Line27
        '
        Me.Line27.Height = 0!
        Me.Line27.Left = 7.177166!
        Me.Line27.LineWeight = 0.0!
        Me.Line27.Name = "Line27"
        Me.Line27.Top = 2.625!
        Me.Line27.Width = 3.531494!
        Me.Line27.X1 = 7.177166!
        Me.Line27.X2 = 10.70866!
        Me.Line27.Y1 = 2.625!
        Me.Line27.Y2 = 2.625!
        '
        'txt退職年月日2
        '
        Me.txt退職年月日2.CanGrow = False
        Me.txt退職年月日2.DataField = "退職年月日2"
        Me.txt退職年月日2.Height = 0.1614173!
        Me.txt退職年月日2.Left = 4.748819!
        Me.txt退職年月日2.Name = "txt退職年月日2"
        Me.txt退職年月日2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt退職年月日2.Text = "退職年月日2"
        Me.txt退職年月日2.Top = 0.6043308!
        Me.txt退職年月日2.Width = 1.5!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 0.08661418!
        Me.Line2.LineWeight = 2.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.5833333!
        Me.Line2.Width = 3.662014!
        Me.Line2.X1 = 0.08661418!
        Me.Line2.X2 = 3.748628!
        Me.Line2.Y1 = 0.5833333!
        Me.Line2.Y2 = 0.5833333!
        '
        'Text8
        '
        Me.Text8.Height = 0.1614173!
        Me.Text8.HyperLink = Nothing
        Me.Text8.Left = 0.1653543!
        Me.Text8.Name = "Text8"
        Me.Text8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text8.Text = "階　　級"
        Me.Text8.Top = 0.994882!
        Me.Text8.Width = 0.75!
        '
        'Line23
        '
        Me.Line23.Height = 0!
        Me.Line23.Left = 7.177166!
        Me.Line23.LineWeight = 0.0!
        Me.Line23.Name = "Line23"
        Me.Line23.Top = 0.9583333!
        Me.Line23.Width = 3.531494!
        Me.Line23.X1 = 7.177166!
        Me.Line23.X2 = 10.70866!
        Me.Line23.Y1 = 0.9583333!
        Me.Line23.Y2 = 0.9583333!
        '
        'Text23
        '
        Me.Text23.Height = 0.1614173!
        Me.Text23.HyperLink = Nothing
        Me.Text23.Left = 1.665354!
        Me.Text23.Name = "Text23"
        Me.Text23.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text23.Text = "["
        Me.Text23.Top = 2.239764!
        Me.Text23.Width = 0.1597222!
        '
        'txt至勤務期間8
        '
        Me.txt至勤務期間8.CanGrow = False
        Me.txt至勤務期間8.DataField = "至勤務期間8"
        Me.txt至勤務期間8.Height = 0.1614173!
        Me.txt至勤務期間8.Left = 9.525198!
        Me.txt至勤務期間8.Name = "txt至勤務期間8"
        Me.txt至勤務期間8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間8.Text = "至勤務期間8"
        Me.txt至勤務期間8.Top = 3.694489!
        Me.txt至勤務期間8.Width = 1.188976!
        '
        'txt勤務自2
        '
        Me.txt勤務自2.CanGrow = False
        Me.txt勤務自2.DataField = "勤務自2"
        Me.txt勤務自2.Height = 0.1614173!
        Me.txt勤務自2.Left = 9.358662!
        Me.txt勤務自2.Name = "txt勤務自2"
        Me.txt勤務自2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務自2.Text = "自"
        Me.txt勤務自2.Top = 1.027953!
        Me.txt勤務自2.Width = 0.1402778!
        '
        'Line30
        '
        Me.Line30.Height = 0!
        Me.Line30.Left = 7.177166!
        Me.Line30.LineWeight = 2.0!
        Me.Line30.Name = "Line30"
        Me.Line30.Top = 3.875!
        Me.Line30.Width = 3.531494!
        Me.Line30.X1 = 7.177166!
        Me.Line30.X2 = 10.70866!
        Me.Line30.Y1 = 3.875!
        Me.Line30.Y2 = 3.875!
        '
        'Line13
        '
        Me.Line13.Height = 0!
        Me.Line13.Left = 4.831962!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 4.541667!
        Me.Line13.Width = 2.345204!
        Me.Line13.X1 = 4.831962!
        Me.Line13.X2 = 7.177166!
        Me.Line13.Y1 = 4.541667!
        Me.Line13.Y2 = 4.541667!
        '
        'txt階級5
        '
        Me.txt階級5.CanGrow = False
        Me.txt階級5.DataField = "階級5"
        Me.txt階級5.Height = 0.1614173!
        Me.txt階級5.Left = 7.207087!
        Me.txt階級5.Name = "txt階級5"
        Me.txt階級5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt階級5.Text = "階級5"
        Me.txt階級5.Top = 2.277953!
        Me.txt階級5.Width = 1.916667!
        '
        'Text46
        '
        Me.Text46.Height = 0.1614173!
        Me.Text46.HyperLink = Nothing
        Me.Text46.Left = 2.779878!
        Me.Text46.Name = "Text46"
        Me.Text46.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Text46.Text = "歳）"
        Me.Text46.Top = 0.625!
        Me.Text46.Width = 0.3854167!
        '
        'Text43
        '
        Me.Text43.Height = 0.1614173!
        Me.Text43.HyperLink = Nothing
        Me.Text43.Left = 7.217323!
        Me.Text43.Name = "Text43"
        Me.Text43.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text43.Text = "階　　級"
        Me.Text43.Top = 0.3716536!
        Me.Text43.Width = 1.913386!
        '
        'Text36
        '
        Me.Text36.Height = 0.1614173!
        Me.Text36.HyperLink = Nothing
        Me.Text36.Left = 4.883859!
        Me.Text36.Name = "Text36"
        Me.Text36.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text36.Text = "支給額"
        Me.Text36.Top = 3.270866!
        Me.Text36.Width = 0.9034722!
        '
        'txt勤務自8
        '
        Me.txt勤務自8.CanGrow = False
        Me.txt勤務自8.DataField = "勤務自8"
        Me.txt勤務自8.Height = 0.1614173!
        Me.txt勤務自8.Left = 9.358662!
        Me.txt勤務自8.Name = "txt勤務自8"
        Me.txt勤務自8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務自8.Text = "自"
        Me.txt勤務自8.Top = 3.527953!
        Me.txt勤務自8.Width = 0.1402778!
        '
        'Text30
        '
        Me.Text30.Height = 0.1614173!
        Me.Text30.HyperLink = Nothing
        Me.Text30.Left = 9.509056!
        Me.Text30.Name = "Text30"
        Me.Text30.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text30.Text = "授 与 年 月 日"
        Me.Text30.Top = 4.104331!
        Me.Text30.Width = 1.145669!
        '
        'txt勤務年数1
        '
        Me.txt勤務年数1.CanGrow = False
        Me.txt勤務年数1.DataField = "勤務年数1"
        Me.txt勤務年数1.Height = 0.1614173!
        Me.txt勤務年数1.Left = 5.905118!
        Me.txt勤務年数1.Name = "txt勤務年数1"
        Me.txt勤務年数1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務年数1.Text = "勤務年数1"
        Me.txt勤務年数1.Top = 3.072835!
        Me.txt勤務年数1.Width = 0.2083333!
        '
        'txt入団年月日1
        '
        Me.txt入団年月日1.CanGrow = False
        Me.txt入団年月日1.DataField = "入団年月日1"
        Me.txt入団年月日1.Height = 0.1614173!
        Me.txt入団年月日1.Left = 4.748819!
        Me.txt入団年月日1.Name = "txt入団年月日1"
        Me.txt入団年月日1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt入団年月日1.Text = "入団年月日1"
        Me.txt入団年月日1.Top = 0.03110236!
        Me.txt入団年月日1.Width = 1.5!
        '
        'txt階級3
        '
        Me.txt階級3.CanGrow = False
        Me.txt階級3.DataField = "階級3"
        Me.txt階級3.Height = 0.1614173!
        Me.txt階級3.Left = 7.207087!
        Me.txt階級3.Name = "txt階級3"
        Me.txt階級3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt階級3.Text = "階級3"
        Me.txt階級3.Top = 1.444488!
        Me.txt階級3.Width = 1.916667!
        '
        'txt勤務先電話番号
        '
        Me.txt勤務先電話番号.CanGrow = False
        Me.txt勤務先電話番号.DataField = "勤務先電話番号"
        Me.txt勤務先電話番号.Height = 0.1614173!
        Me.txt勤務先電話番号.Left = 2.155118!
        Me.txt勤務先電話番号.Name = "txt勤務先電話番号"
        Me.txt勤務先電話番号.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt勤務先電話番号.Text = "勤務先電話番号"
        Me.txt勤務先電話番号.Top = 2.062598!
        Me.txt勤務先電話番号.Width = 1.166667!
        '
        'txtメモ3
        '
        Me.txtメモ3.CanGrow = False
        Me.txtメモ3.DataField = "メモ3"
        Me.txtメモ3.Height = 0.1614173!
        Me.txtメモ3.Left = 0.1551181!
        Me.txtメモ3.Name = "txtメモ3"
        Me.txtメモ3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txtメモ3.Text = "メモ3"
        Me.txtメモ3.Top = 3.187402!
        Me.txtメモ3.Width = 4.583333!
        '
        'txt性別
        '
        Me.txt性別.DataField = "性別"
        Me.txt性別.Height = 0.1377953!
        Me.txt性別.Left = 3.175591!
        Me.txt性別.Name = "txt性別"
        Me.txt性別.Style = "font-family: ＭＳ 明朝; font-size: 10pt; ddo-char-set: 1"
        Me.txt性別.Text = "[性]"
        Me.txt性別.Top = 0.3850394!
        Me.txt性別.Width = 0.5!
        '
        'txt郵便番号
        '
        Me.txt郵便番号.CanGrow = False
        Me.txt郵便番号.DataField = "郵便番号"
        Me.txt郵便番号.Height = 0.1614173!
        Me.txt郵便番号.Left = 1.072441!
        Me.txt郵便番号.Name = "txt郵便番号"
        Me.txt郵便番号.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt郵便番号.Text = "〒"
        Me.txt郵便番号.Top = 1.188189!
        Me.txt郵便番号.Width = 0.8346456!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt印刷日})
        Me.PageFooter.Height = 0.1811024!
        Me.PageFooter.Name = "PageFooter"
        '
        'txt印刷日
        '
        Me.txt印刷日.CanGrow = False
        Me.txt印刷日.DataField = "印刷日"
        Me.txt印刷日.Height = 0.1381944!
        Me.txt印刷日.Left = 7.665355!
        Me.txt印刷日.Name = "txt印刷日"
        Me.txt印刷日.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: right"
        Me.txt印刷日.Text = "印刷日"
        Me.txt印刷日.Top = 0.03307087!
        Me.txt印刷日.Width = 2.729861!
        '
        'R_個人別消防団員名簿
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5905512!
        Me.PageSettings.Margins.Left = 0.3937007!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.6692914!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 10.90551!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; " & _
                    "color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txt団体名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtページ番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt消防団名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表彰名7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表彰名1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtメモ11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支給年1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表彰名2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt階級2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtメモ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtﾌﾘｶﾞﾅ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務月数1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職事由1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt階級6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支給額1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt死亡退職続柄1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務地区分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt電話番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt生年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt住所1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt所属分団等, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt階級名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt年齢, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt授与年月日6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtメモ10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt死亡退職続柄2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務自3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務至8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt続柄氏名2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務自4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務自7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務至7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務至6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基本階級4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職事由2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt入団年月日2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支給千円1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtメモ9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支給年月日1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職年月日1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務自5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務自1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtメモ6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表彰名5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt団員番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務月数2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支給月1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt死亡退職情報, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt授与年月日1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt階級1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt授与年月日4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtメモ8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基本階級3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務自6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支給額2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支給月2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表彰名4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表彰名6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt就業形態, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支給年月日2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支給基礎階級2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基本階級8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt階級4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基本階級7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt職業名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務先, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt授与年月日3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt授与年月日2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基本階級2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt授与年月日5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務至4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支給基礎階級1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtメモ5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtメモ12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務年数2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt続柄氏名1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務至2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt階級8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基本階級6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基本階級1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtメモ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt階級7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtメモ7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支給千円2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務至1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表彰名3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務至3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支給年2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtメモ4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基本階級5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt住所2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt授与年月日7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務至5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt退職年月日2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務自2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt階級5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務自8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務年数1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt入団年月日1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt階級3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務先電話番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtメモ3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt性別, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt郵便番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt印刷日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
