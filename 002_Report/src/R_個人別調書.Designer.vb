Option Strict Off
Option Explicit On

Partial Class R_個人別調書
    Inherits GrapeCity.ActiveReports.SectionReport

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(R_個人別調書))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.Box1 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.txt勤務6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Text14 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt準則外階級名1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Text18 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt勤務月6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt差引月1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line21 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line25 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line14 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt再入6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算理由名2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt基礎階級名6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算月4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算月計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt死亡退職号 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務年4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt準則外階級名6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Text19 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt基礎階級名7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務年5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt請求額 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt準則外階級名5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt請求額2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt続柄氏名1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line22 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt自勤務期間1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt準則外階級名4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt至勤務期間2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Text9 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt至除算期間3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt至勤務期間1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt自除算期間4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Text15 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt勤務2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算年2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算理由名4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Text21 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt再入1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算年計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Text8 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt直近退職年月日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算理由名3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt基礎階級名4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務月4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt死亡退職続柄1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt再入7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt差引年1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt再入4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務年3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務年7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt基礎階級名1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務年1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt至勤務期間4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line28 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt所属 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算年1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt消防団名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt至勤務期間3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line23 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt至除算期間2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt自勤務期間7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Text20 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt勤務4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt差引月2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Text7 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt至除算期間1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt至勤務期間8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt自除算期間2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt生年月日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt自勤務期間8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務年計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt勤務8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算理由名1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt死亡退職 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Text16 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt至勤務期間7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt請求基礎階級名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt支給前歴 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line16 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt再入8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算年4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Text22 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt基礎階級名5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Text13 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt再入3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt自勤務期間3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務月8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt死亡退職続柄2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務月3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務月7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt自勤務期間2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算月1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt基礎階級名2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt氏名漢字 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt再入5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt自除算期間3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt差引年2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Text12 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line26 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt勤務3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt勤務1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt準則外階級名8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line27 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt勤務月1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt基礎階級名3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt除算月3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Text11 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt至除算期間4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Text24 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Text23 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt至勤務期間5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Text10 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt氏名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt準則外階級名2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt基礎階級名8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算月2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt団体名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt勤務年6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務月計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt再入2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Text17 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt続柄氏名2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt自勤務期間6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt除算年3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt至勤務期間6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務年8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt自勤務期間5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Text5 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Text6 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txt準則外階級名3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txt勤務年2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務月5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt準則外階級名7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt直近退職年月日2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt自勤務期間4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt勤務月2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt自除算期間1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line24 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.TextBox7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        CType(Me.txt勤務6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt準則外階級名1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務月6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt差引月1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算理由名2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基礎階級名6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算月4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算月計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt死亡退職号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務年4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt準則外階級名6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基礎階級名7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務年5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt請求額, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt準則外階級名5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt請求額2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt続柄氏名1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt準則外階級名4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至除算期間3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自除算期間4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算年2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算理由名4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算年計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt直近退職年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算理由名3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基礎階級名4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務月4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt死亡退職続柄1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt差引年1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務年3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務年7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基礎階級名1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務年1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt所属, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算年1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt消防団名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至除算期間2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt差引月2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至除算期間1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自除算期間2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt生年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務年計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算理由名1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt死亡退職, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt請求基礎階級名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt支給前歴, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算年4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基礎階級名5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務月8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt死亡退職続柄2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務月3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務月7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算月1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基礎階級名2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt氏名漢字, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自除算期間3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt差引年2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt準則外階級名8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務月1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基礎階級名3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算月3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至除算期間4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt準則外階級名2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt基礎階級名8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算月2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt団体名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務年6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務月計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt再入2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt続柄氏名2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt除算年3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt至勤務期間6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務年8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt準則外階級名3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務年2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務月5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt準則外階級名7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt直近退職年月日2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自勤務期間4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt勤務月2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt自除算期間1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Box1, Me.txt勤務6, Me.Text14, Me.txt準則外階級名1, Me.txt勤務7, Me.txt除算1, Me.Text18, Me.txt勤務月6, Me.txt差引月1, Me.Line20, Me.Line21, Me.Line25, Me.Line14, Me.txt再入6, Me.txt除算理由名2, Me.Line4, Me.txt基礎階級名6, Me.txt除算月4, Me.txt除算月計, Me.txt死亡退職号, Me.txt勤務年4, Me.txt準則外階級名6, Me.Text19, Me.txt基礎階級名7, Me.txt勤務年5, Me.txt請求額, Me.txt準則外階級名5, Me.txt請求額2, Me.txt続柄氏名1, Me.Line22, Me.txt自勤務期間1, Me.txt準則外階級名4, Me.txt至勤務期間2, Me.Text9, Me.txt至除算期間3, Me.Line5, Me.txt至勤務期間1, Me.txt自除算期間4, Me.Text15, Me.txt勤務2, Me.txt除算年2, Me.txt除算理由名4, Me.Text21, Me.txt再入1, Me.txt除算年計, Me.Text8, Me.txt直近退職年月日, Me.txt除算理由名3, Me.txt基礎階級名4, Me.txt勤務月4, Me.txt死亡退職続柄1, Me.Line2, Me.txt再入7, Me.txt差引年1, Me.txt再入4, Me.txt勤務年3, Me.txt勤務年7, Me.Line6, Me.txt基礎階級名1, Me.txt勤務年1, Me.txt至勤務期間4, Me.Line28, Me.txt所属, Me.txt除算3, Me.txt除算年1, Me.txt消防団名, Me.txt至勤務期間3, Me.Line23, Me.txt至除算期間2, Me.txt自勤務期間7, Me.Line3, Me.Text20, Me.txt勤務4, Me.txt差引月2, Me.Line9, Me.Text7, Me.txt至除算期間1, Me.txt至勤務期間8, Me.txt自除算期間2, Me.txt生年月日, Me.txt自勤務期間8, Me.txt勤務年計, Me.Line10, Me.txt勤務8, Me.txt除算理由名1, Me.txt死亡退職, Me.Line12, Me.Text16, Me.txt至勤務期間7, Me.txt請求基礎階級名, Me.txt支給前歴, Me.Line16, Me.txt再入8, Me.txt除算年4, Me.txt除算2, Me.Line1, Me.Text22, Me.txt基礎階級名5, Me.Text13, Me.txt再入3, Me.txt除算4, Me.txt自勤務期間3, Me.txt勤務月8, Me.txt死亡退職続柄2, Me.txt勤務月3, Me.txt勤務月7, Me.txt自勤務期間2, Me.txt除算月1, Me.txt基礎階級名2, Me.txt氏名漢字, Me.txt再入5, Me.Line15, Me.txt自除算期間3, Me.txt差引年2, Me.Text12, Me.Line18, Me.Line26, Me.txt勤務3, Me.Line19, Me.txt勤務1, Me.Line7, Me.txt準則外階級名8, Me.Line27, Me.txt勤務月1, Me.txt基礎階級名3, Me.Line11, Me.txt除算月3, Me.Text11, Me.txt至除算期間4, Me.Text24, Me.Text23, Me.txt至勤務期間5, Me.Text10, Me.txt氏名, Me.txt勤務5, Me.txt準則外階級名2, Me.txt基礎階級名8, Me.txt除算月2, Me.txt団体名, Me.Line13, Me.txt勤務年6, Me.txt勤務月計, Me.txt再入2, Me.Text17, Me.txt続柄氏名2, Me.txt自勤務期間6, Me.txt除算年3, Me.txt至勤務期間6, Me.txt勤務年8, Me.txt自勤務期間5, Me.Text5, Me.Text6, Me.txt準則外階級名3, Me.Line8, Me.Line17, Me.txt勤務年2, Me.txt勤務月5, Me.txt準則外階級名7, Me.txt直近退職年月日2, Me.txt自勤務期間4, Me.txt勤務月2, Me.txt自除算期間1, Me.Line24})
        Me.Detail.Height = 7.165355!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.White
        Me.Box1.Height = 7.0!
        Me.Box1.Left = 0.08188977!
        Me.Box1.LineWeight = 2.0!
        Me.Box1.Name = "Box1"
        Me.Box1.RoundingRadius = 9.999999!
        Me.Box1.Top = 0.08188977!
        Me.Box1.Width = 6.677083!
        '
        'txt勤務6
        '
        Me.txt勤務6.CanGrow = False
        Me.txt勤務6.DataField = "[@勤務_～6]"
        Me.txt勤務6.Height = 0.1614173!
        Me.txt勤務6.Left = 1.529921!
        Me.txt勤務6.Name = "txt勤務6"
        Me.txt勤務6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt勤務6.Text = "～"
        Me.txt勤務6.Top = 3.23504!
        Me.txt勤務6.Width = 0.1666667!
        '
        'Text14
        '
        Me.Text14.Height = 0.1614173!
        Me.Text14.HyperLink = Nothing
        Me.Text14.Left = 5.748425!
        Me.Text14.Name = "Text14"
        Me.Text14.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text14.Text = "勤務年数"
        Me.Text14.Top = 1.727953!
        Me.Text14.Width = 0.9166667!
        '
        'txt準則外階級名1
        '
        Me.txt準則外階級名1.CanGrow = False
        Me.txt準則外階級名1.DataField = "準則外階級名1"
        Me.txt準則外階級名1.Height = 0.1614173!
        Me.txt準則外階級名1.Left = 3.946851!
        Me.txt準則外階級名1.Name = "txt準則外階級名1"
        Me.txt準則外階級名1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt準則外階級名1.Text = "準則外階級名1"
        Me.txt準則外階級名1.Top = 1.985039!
        Me.txt準則外階級名1.Width = 1.666667!
        '
        'txt勤務7
        '
        Me.txt勤務7.CanGrow = False
        Me.txt勤務7.DataField = "[@勤務_～7]"
        Me.txt勤務7.Height = 0.1614173!
        Me.txt勤務7.Left = 1.529921!
        Me.txt勤務7.Name = "txt勤務7"
        Me.txt勤務7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt勤務7.Text = "～"
        Me.txt勤務7.Top = 3.48504!
        Me.txt勤務7.Width = 0.1666667!
        '
        'txt除算1
        '
        Me.txt除算1.CanGrow = False
        Me.txt除算1.DataField = "[@除算_～1]"
        Me.txt除算1.Height = 0.1614173!
        Me.txt除算1.Left = 1.529921!
        Me.txt除算1.Name = "txt除算1"
        Me.txt除算1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt除算1.Text = "～"
        Me.txt除算1.Top = 4.48504!
        Me.txt除算1.Width = 0.1666667!
        '
        'Text18
        '
        Me.Text18.Height = 0.1614173!
        Me.Text18.HyperLink = Nothing
        Me.Text18.Left = 5.748425!
        Me.Text18.Name = "Text18"
        Me.Text18.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text18.Text = "除算年数"
        Me.Text18.Top = 4.227953!
        Me.Text18.Width = 0.9166667!
        '
        'txt勤務月6
        '
        Me.txt勤務月6.CanGrow = False
        Me.txt勤務月6.DataField = "[@勤務_月6]"
        Me.txt勤務月6.Height = 0.1614173!
        Me.txt勤務月6.Left = 6.185827!
        Me.txt勤務月6.Name = "txt勤務月6"
        Me.txt勤務月6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務月6.Text = "月"
        Me.txt勤務月6.Top = 3.23504!
        Me.txt勤務月6.Width = 0.3333333!
        '
        'txt差引月1
        '
        Me.txt差引月1.CanGrow = False
        Me.txt差引月1.DataField = "[@差引_月]"
        Me.txt差引月1.Height = 0.1614173!
        Me.txt差引月1.Left = 6.185827!
        Me.txt差引月1.Name = "txt差引月1"
        Me.txt差引月1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt差引月1.Text = "月"
        Me.txt差引月1.Top = 5.745276!
        Me.txt差引月1.Width = 0.3333333!
        '
        'Line20
        '
        Me.Line20.Height = 0.0!
        Me.Line20.Left = 0.08188977!
        Me.Line20.LineWeight = 0.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 4.915223!
        Me.Line20.Width = 6.666667!
        Me.Line20.X1 = 0.08188977!
        Me.Line20.X2 = 6.748557!
        Me.Line20.Y1 = 4.915223!
        Me.Line20.Y2 = 4.915223!
        '
        'Line21
        '
        Me.Line21.Height = 0.0!
        Me.Line21.Left = 0.08188977!
        Me.Line21.LineWeight = 0.0!
        Me.Line21.Name = "Line21"
        Me.Line21.Top = 5.165223!
        Me.Line21.Width = 6.666667!
        Me.Line21.X1 = 0.08188977!
        Me.Line21.X2 = 6.748557!
        Me.Line21.Y1 = 5.165223!
        Me.Line21.Y2 = 5.165223!
        '
        'Line25
        '
        Me.Line25.Height = 1.25!
        Me.Line25.Left = 0.915223!
        Me.Line25.LineWeight = 1.0!
        Me.Line25.Name = "Line25"
        Me.Line25.Top = 0.08188977!
        Me.Line25.Width = 0.0!
        Me.Line25.X1 = 0.915223!
        Me.Line25.X2 = 0.915223!
        Me.Line25.Y1 = 0.08188977!
        Me.Line25.Y2 = 1.33189!
        '
        'Line14
        '
        Me.Line14.Height = 0.0!
        Me.Line14.Left = 0.08188977!
        Me.Line14.LineWeight = 0.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 2.915224!
        Me.Line14.Width = 6.666667!
        Me.Line14.X1 = 0.08188977!
        Me.Line14.X2 = 6.748557!
        Me.Line14.Y1 = 2.915224!
        Me.Line14.Y2 = 2.915224!
        '
        'txt再入6
        '
        Me.txt再入6.CanGrow = False
        Me.txt再入6.DataField = "[@再入フラグ6]"
        Me.txt再入6.Height = 0.1381944!
        Me.txt再入6.Left = 0.1444882!
        Me.txt再入6.Name = "txt再入6"
        Me.txt再入6.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 9pt; text-align: left"
        Me.txt再入6.Text = "再"
        Me.txt再入6.Top = 3.246063!
        Me.txt再入6.Width = 0.1715278!
        '
        'txt除算理由名2
        '
        Me.txt除算理由名2.CanGrow = False
        Me.txt除算理由名2.DataField = "除算理由名2"
        Me.txt除算理由名2.Height = 0.1614173!
        Me.txt除算理由名2.Left = 3.061418!
        Me.txt除算理由名2.Name = "txt除算理由名2"
        Me.txt除算理由名2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt除算理由名2.Text = "除算理由名2"
        Me.txt除算理由名2.Top = 4.745276!
        Me.txt除算理由名2.Width = 2.5!
        '
        'Line4
        '
        Me.Line4.Height = 0.0!
        Me.Line4.Left = 0.08188977!
        Me.Line4.LineWeight = 2.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 1.665223!
        Me.Line4.Width = 6.666667!
        Me.Line4.X1 = 0.08188977!
        Me.Line4.X2 = 6.748557!
        Me.Line4.Y1 = 1.665223!
        Me.Line4.Y2 = 1.665223!
        '
        'txt基礎階級名6
        '
        Me.txt基礎階級名6.CanGrow = False
        Me.txt基礎階級名6.DataField = "基礎階級名6"
        Me.txt基礎階級名6.Height = 0.1614173!
        Me.txt基礎階級名6.Left = 3.061418!
        Me.txt基礎階級名6.Name = "txt基礎階級名6"
        Me.txt基礎階級名6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基礎階級名6.Text = "基礎階級名6"
        Me.txt基礎階級名6.Top = 3.23504!
        Me.txt基礎階級名6.Width = 0.75!
        '
        'txt除算月4
        '
        Me.txt除算月4.CanGrow = False
        Me.txt除算月4.DataField = "[@除算_月4]"
        Me.txt除算月4.Height = 0.1614173!
        Me.txt除算月4.Left = 6.185827!
        Me.txt除算月4.Name = "txt除算月4"
        Me.txt除算月4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt除算月4.Text = "月"
        Me.txt除算月4.Top = 5.245276!
        Me.txt除算月4.Width = 0.3333333!
        '
        'txt除算月計
        '
        Me.txt除算月計.CanGrow = False
        Me.txt除算月計.DataField = "[@除算_月計]"
        Me.txt除算月計.Height = 0.1614173!
        Me.txt除算月計.Left = 6.185827!
        Me.txt除算月計.Name = "txt除算月計"
        Me.txt除算月計.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt除算月計.Text = "月"
        Me.txt除算月計.Top = 5.48504!
        Me.txt除算月計.Width = 0.3333333!
        '
        'txt死亡退職号
        '
        Me.txt死亡退職号.CanGrow = False
        Me.txt死亡退職号.DataField = "[@死亡退職_号]"
        Me.txt死亡退職号.Height = 0.1614173!
        Me.txt死亡退職号.Left = 1.321654!
        Me.txt死亡退職号.Name = "txt死亡退職号"
        Me.txt死亡退職号.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt死亡退職号.Text = "5条1項X号該当"
        Me.txt死亡退職号.Top = 6.519685!
        Me.txt死亡退職号.Width = 1.083333!
        '
        'txt勤務年4
        '
        Me.txt勤務年4.CanGrow = False
        Me.txt勤務年4.DataField = "[@勤務_年4]"
        Me.txt勤務年4.Height = 0.1614173!
        Me.txt勤務年4.Left = 5.83189!
        Me.txt勤務年4.Name = "txt勤務年4"
        Me.txt勤務年4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務年4.Text = "年"
        Me.txt勤務年4.Top = 2.735039!
        Me.txt勤務年4.Width = 0.3333333!
        '
        'txt準則外階級名6
        '
        Me.txt準則外階級名6.CanGrow = False
        Me.txt準則外階級名6.DataField = "準則外階級名6"
        Me.txt準則外階級名6.Height = 0.1614173!
        Me.txt準則外階級名6.Left = 3.946851!
        Me.txt準則外階級名6.Name = "txt準則外階級名6"
        Me.txt準則外階級名6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt準則外階級名6.Text = "準則外階級名6"
        Me.txt準則外階級名6.Top = 3.23504!
        Me.txt準則外階級名6.Width = 1.666667!
        '
        'Text19
        '
        Me.Text19.Height = 0.1614173!
        Me.Text19.HyperLink = Nothing
        Me.Text19.Left = 3.957087!
        Me.Text19.Name = "Text19"
        Me.Text19.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.Text19.Text = "除算年数　計（Ｂ）"
        Me.Text19.Top = 5.48504!
        Me.Text19.Width = 1.614583!
        '
        'txt基礎階級名7
        '
        Me.txt基礎階級名7.CanGrow = False
        Me.txt基礎階級名7.DataField = "基礎階級名7"
        Me.txt基礎階級名7.Height = 0.1614173!
        Me.txt基礎階級名7.Left = 3.061418!
        Me.txt基礎階級名7.Name = "txt基礎階級名7"
        Me.txt基礎階級名7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基礎階級名7.Text = "基礎階級名7"
        Me.txt基礎階級名7.Top = 3.48504!
        Me.txt基礎階級名7.Width = 0.75!
        '
        'txt勤務年5
        '
        Me.txt勤務年5.CanGrow = False
        Me.txt勤務年5.DataField = "[@勤務_年5]"
        Me.txt勤務年5.Height = 0.1614173!
        Me.txt勤務年5.Left = 5.83189!
        Me.txt勤務年5.Name = "txt勤務年5"
        Me.txt勤務年5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務年5.Text = "年"
        Me.txt勤務年5.Top = 2.985039!
        Me.txt勤務年5.Width = 0.3333333!
        '
        'txt請求額
        '
        Me.txt請求額.CanGrow = False
        Me.txt請求額.DataField = "請求額"
        Me.txt請求額.Height = 0.1614173!
        Me.txt請求額.Left = 5.592126!
        Me.txt請求額.Name = "txt請求額"
        Me.txt請求額.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt請求額.Text = "請求額"
        Me.txt請求額.Top = 6.852757!
        Me.txt請求額.Width = 0.4201389!
        '
        'txt準則外階級名5
        '
        Me.txt準則外階級名5.CanGrow = False
        Me.txt準則外階級名5.DataField = "準則外階級名5"
        Me.txt準則外階級名5.Height = 0.1614173!
        Me.txt準則外階級名5.Left = 3.946851!
        Me.txt準則外階級名5.Name = "txt準則外階級名5"
        Me.txt準則外階級名5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt準則外階級名5.Text = "準則外階級名5"
        Me.txt準則外階級名5.Top = 2.985039!
        Me.txt準則外階級名5.Width = 1.666667!
        '
        'txt請求額2
        '
        Me.txt請求額2.CanGrow = False
        Me.txt請求額2.DataField = "[@請求額]"
        Me.txt請求額2.Height = 0.1614173!
        Me.txt請求額2.Left = 5.988189!
        Me.txt請求額2.Name = "txt請求額2"
        Me.txt請求額2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt請求額2.Text = "千円"
        Me.txt請求額2.Top = 6.852757!
        Me.txt請求額2.Width = 0.3333333!
        '
        'txt続柄氏名1
        '
        Me.txt続柄氏名1.CanGrow = False
        Me.txt続柄氏名1.DataField = "続柄氏名1"
        Me.txt続柄氏名1.Height = 0.1614173!
        Me.txt続柄氏名1.Left = 3.405118!
        Me.txt続柄氏名1.Name = "txt続柄氏名1"
        Me.txt続柄氏名1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt続柄氏名1.Text = "続柄氏名1"
        Me.txt続柄氏名1.Top = 6.519685!
        Me.txt続柄氏名1.Width = 0.9027778!
        '
        'Line22
        '
        Me.Line22.Height = 0.0!
        Me.Line22.Left = 0.08188977!
        Me.Line22.LineWeight = 1.0!
        Me.Line22.Name = "Line22"
        Me.Line22.Top = 5.415223!
        Me.Line22.Width = 6.666667!
        Me.Line22.X1 = 0.08188977!
        Me.Line22.X2 = 6.748557!
        Me.Line22.Y1 = 5.415223!
        Me.Line22.Y2 = 5.415223!
        '
        'txt自勤務期間1
        '
        Me.txt自勤務期間1.CanGrow = False
        Me.txt自勤務期間1.DataField = "自勤務期間1"
        Me.txt自勤務期間1.Height = 0.1614173!
        Me.txt自勤務期間1.Left = 0.3527559!
        Me.txt自勤務期間1.Name = "txt自勤務期間1"
        Me.txt自勤務期間1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間1.Text = "自勤務期間1"
        Me.txt自勤務期間1.Top = 1.985039!
        Me.txt自勤務期間1.Width = 1.166667!
        '
        'txt準則外階級名4
        '
        Me.txt準則外階級名4.CanGrow = False
        Me.txt準則外階級名4.DataField = "準則外階級名4"
        Me.txt準則外階級名4.Height = 0.1614173!
        Me.txt準則外階級名4.Left = 3.946851!
        Me.txt準則外階級名4.Name = "txt準則外階級名4"
        Me.txt準則外階級名4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt準則外階級名4.Text = "準則外階級名4"
        Me.txt準則外階級名4.Top = 2.735039!
        Me.txt準則外階級名4.Width = 1.666667!
        '
        'txt至勤務期間2
        '
        Me.txt至勤務期間2.CanGrow = False
        Me.txt至勤務期間2.DataField = "至勤務期間2"
        Me.txt至勤務期間2.Height = 0.1614173!
        Me.txt至勤務期間2.Left = 1.748819!
        Me.txt至勤務期間2.Name = "txt至勤務期間2"
        Me.txt至勤務期間2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間2.Text = "至勤務期間2"
        Me.txt至勤務期間2.Top = 2.235039!
        Me.txt至勤務期間2.Width = 1.166667!
        '
        'Text9
        '
        Me.Text9.Height = 0.1614173!
        Me.Text9.HyperLink = Nothing
        Me.Text9.Left = 0.1374016!
        Me.Text9.Name = "Text9"
        Me.Text9.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text9.Text = "生年月日"
        Me.Text9.Top = 1.102756!
        Me.Text9.Width = 0.7222222!
        '
        'txt至除算期間3
        '
        Me.txt至除算期間3.CanGrow = False
        Me.txt至除算期間3.DataField = "至除算期間3"
        Me.txt至除算期間3.Height = 0.1614173!
        Me.txt至除算期間3.Left = 1.748819!
        Me.txt至除算期間3.Name = "txt至除算期間3"
        Me.txt至除算期間3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至除算期間3.Text = "至除算期間3"
        Me.txt至除算期間3.Top = 4.995276!
        Me.txt至除算期間3.Width = 1.166667!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.08188977!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 1.915223!
        Me.Line5.Width = 6.666667!
        Me.Line5.X1 = 0.08188977!
        Me.Line5.X2 = 6.748557!
        Me.Line5.Y1 = 1.915223!
        Me.Line5.Y2 = 1.915223!
        '
        'txt至勤務期間1
        '
        Me.txt至勤務期間1.CanGrow = False
        Me.txt至勤務期間1.DataField = "至勤務期間1"
        Me.txt至勤務期間1.Height = 0.1614173!
        Me.txt至勤務期間1.Left = 1.748819!
        Me.txt至勤務期間1.Name = "txt至勤務期間1"
        Me.txt至勤務期間1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間1.Text = "至勤務期間1"
        Me.txt至勤務期間1.Top = 1.985039!
        Me.txt至勤務期間1.Width = 1.166667!
        '
        'txt自除算期間4
        '
        Me.txt自除算期間4.CanGrow = False
        Me.txt自除算期間4.DataField = "自除算期間4"
        Me.txt自除算期間4.Height = 0.1614173!
        Me.txt自除算期間4.Left = 0.3527559!
        Me.txt自除算期間4.Name = "txt自除算期間4"
        Me.txt自除算期間4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自除算期間4.Text = "自除算期間4"
        Me.txt自除算期間4.Top = 5.245276!
        Me.txt自除算期間4.Width = 1.166667!
        '
        'Text15
        '
        Me.Text15.Height = 0.1614173!
        Me.Text15.HyperLink = Nothing
        Me.Text15.Left = 3.957087!
        Me.Text15.Name = "Text15"
        Me.Text15.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.Text15.Text = "勤務年数　計（Ａ）"
        Me.Text15.Top = 3.98504!
        Me.Text15.Width = 1.65625!
        '
        'txt勤務2
        '
        Me.txt勤務2.CanGrow = False
        Me.txt勤務2.DataField = "[@勤務_～2]"
        Me.txt勤務2.Height = 0.1614173!
        Me.txt勤務2.Left = 1.529921!
        Me.txt勤務2.Name = "txt勤務2"
        Me.txt勤務2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt勤務2.Text = "～"
        Me.txt勤務2.Top = 2.235039!
        Me.txt勤務2.Width = 0.1666667!
        '
        'txt除算年2
        '
        Me.txt除算年2.CanGrow = False
        Me.txt除算年2.DataField = "[@除算_年2]"
        Me.txt除算年2.Height = 0.1614173!
        Me.txt除算年2.Left = 5.83189!
        Me.txt除算年2.Name = "txt除算年2"
        Me.txt除算年2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt除算年2.Text = "年"
        Me.txt除算年2.Top = 4.745276!
        Me.txt除算年2.Width = 0.3333333!
        '
        'txt除算理由名4
        '
        Me.txt除算理由名4.CanGrow = False
        Me.txt除算理由名4.DataField = "除算理由名4"
        Me.txt除算理由名4.Height = 0.1614173!
        Me.txt除算理由名4.Left = 3.061418!
        Me.txt除算理由名4.Name = "txt除算理由名4"
        Me.txt除算理由名4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt除算理由名4.Text = "除算理由名4"
        Me.txt除算理由名4.Top = 5.245276!
        Me.txt除算理由名4.Width = 2.5!
        '
        'Text21
        '
        Me.Text21.Height = 0.1614173!
        Me.Text21.HyperLink = Nothing
        Me.Text21.Left = 0.1826772!
        Me.Text21.Name = "Text21"
        Me.Text21.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Text21.Text = "請求基礎階級："
        Me.Text21.Top = 6.852757!
        Me.Text21.Width = 1.083333!
        '
        'txt再入1
        '
        Me.txt再入1.CanGrow = False
        Me.txt再入1.DataField = "[@再入フラグ1]"
        Me.txt再入1.Height = 0.1381944!
        Me.txt再入1.Left = 0.1444882!
        Me.txt再入1.Name = "txt再入1"
        Me.txt再入1.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 9pt; text-align: left"
        Me.txt再入1.Text = "再"
        Me.txt再入1.Top = 1.996063!
        Me.txt再入1.Width = 0.1618056!
        '
        'txt除算年計
        '
        Me.txt除算年計.CanGrow = False
        Me.txt除算年計.DataField = "[@除算_年計]"
        Me.txt除算年計.Height = 0.1614173!
        Me.txt除算年計.Left = 5.83189!
        Me.txt除算年計.Name = "txt除算年計"
        Me.txt除算年計.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt除算年計.Text = "年"
        Me.txt除算年計.Top = 5.48504!
        Me.txt除算年計.Width = 0.3333333!
        '
        'Text8
        '
        Me.Text8.Height = 0.1614173!
        Me.Text8.HyperLink = Nothing
        Me.Text8.Left = 5.665355!
        Me.Text8.Name = "Text8"
        Me.Text8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Text8.Text = "）"
        Me.Text8.Top = 0.7799213!
        Me.Text8.Width = 0.1666667!
        '
        'txt直近退職年月日
        '
        Me.txt直近退職年月日.CanGrow = False
        Me.txt直近退職年月日.DataField = "直近退職年月日"
        Me.txt直近退職年月日.Height = 0.1614173!
        Me.txt直近退職年月日.Left = 2.571654!
        Me.txt直近退職年月日.Name = "txt直近退職年月日"
        Me.txt直近退職年月日.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt直近退職年月日.Text = "直近退職年月日"
        Me.txt直近退職年月日.Top = 6.269685!
        Me.txt直近退職年月日.Width = 1.597222!
        '
        'txt除算理由名3
        '
        Me.txt除算理由名3.CanGrow = False
        Me.txt除算理由名3.DataField = "除算理由名3"
        Me.txt除算理由名3.Height = 0.1614173!
        Me.txt除算理由名3.Left = 3.061418!
        Me.txt除算理由名3.Name = "txt除算理由名3"
        Me.txt除算理由名3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt除算理由名3.Text = "除算理由名3"
        Me.txt除算理由名3.Top = 4.995276!
        Me.txt除算理由名3.Width = 2.5!
        '
        'txt基礎階級名4
        '
        Me.txt基礎階級名4.CanGrow = False
        Me.txt基礎階級名4.DataField = "基礎階級名4"
        Me.txt基礎階級名4.Height = 0.1614173!
        Me.txt基礎階級名4.Left = 3.061418!
        Me.txt基礎階級名4.Name = "txt基礎階級名4"
        Me.txt基礎階級名4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基礎階級名4.Text = "基礎階級名4"
        Me.txt基礎階級名4.Top = 2.735039!
        Me.txt基礎階級名4.Width = 0.75!
        '
        'txt勤務月4
        '
        Me.txt勤務月4.CanGrow = False
        Me.txt勤務月4.DataField = "[@勤務_月4]"
        Me.txt勤務月4.Height = 0.1614173!
        Me.txt勤務月4.Left = 6.185827!
        Me.txt勤務月4.Name = "txt勤務月4"
        Me.txt勤務月4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務月4.Text = "月"
        Me.txt勤務月4.Top = 2.735039!
        Me.txt勤務月4.Width = 0.3333333!
        '
        'txt死亡退職続柄1
        '
        Me.txt死亡退職続柄1.CanGrow = False
        Me.txt死亡退職続柄1.DataField = "[@死亡退職_続柄1]"
        Me.txt死亡退職続柄1.Height = 0.1614173!
        Me.txt死亡退職続柄1.Left = 2.571654!
        Me.txt死亡退職続柄1.Name = "txt死亡退職続柄1"
        Me.txt死亡退職続柄1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt死亡退職続柄1.Text = "死亡退職続柄1"
        Me.txt死亡退職続柄1.Top = 6.519685!
        Me.txt死亡退職続柄1.Width = 0.9027558!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.08188977!
        Me.Line2.LineWeight = 2.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.9985563!
        Me.Line2.Width = 6.666667!
        Me.Line2.X1 = 0.08188977!
        Me.Line2.X2 = 6.748557!
        Me.Line2.Y1 = 0.9985563!
        Me.Line2.Y2 = 0.9985563!
        '
        'txt再入7
        '
        Me.txt再入7.CanGrow = False
        Me.txt再入7.DataField = "[@再入フラグ7]"
        Me.txt再入7.Height = 0.1381944!
        Me.txt再入7.Left = 0.1444882!
        Me.txt再入7.Name = "txt再入7"
        Me.txt再入7.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 9pt; text-align: left"
        Me.txt再入7.Text = "再"
        Me.txt再入7.Top = 3.496063!
        Me.txt再入7.Width = 0.1618056!
        '
        'txt差引年1
        '
        Me.txt差引年1.CanGrow = False
        Me.txt差引年1.DataField = "[@差引_年]"
        Me.txt差引年1.Height = 0.1614173!
        Me.txt差引年1.Left = 5.83189!
        Me.txt差引年1.Name = "txt差引年1"
        Me.txt差引年1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt差引年1.Text = "年"
        Me.txt差引年1.Top = 5.745276!
        Me.txt差引年1.Width = 0.3333333!
        '
        'txt再入4
        '
        Me.txt再入4.CanGrow = False
        Me.txt再入4.DataField = "[@再入フラグ4]"
        Me.txt再入4.Height = 0.1381944!
        Me.txt再入4.Left = 0.1444882!
        Me.txt再入4.Name = "txt再入4"
        Me.txt再入4.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 9pt; text-align: left"
        Me.txt再入4.Text = "再"
        Me.txt再入4.Top = 2.746063!
        Me.txt再入4.Width = 0.1618056!
        '
        'txt勤務年3
        '
        Me.txt勤務年3.CanGrow = False
        Me.txt勤務年3.DataField = "[@勤務_年3]"
        Me.txt勤務年3.Height = 0.1614173!
        Me.txt勤務年3.Left = 5.83189!
        Me.txt勤務年3.Name = "txt勤務年3"
        Me.txt勤務年3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務年3.Text = "年"
        Me.txt勤務年3.Top = 2.485039!
        Me.txt勤務年3.Width = 0.3333333!
        '
        'txt勤務年7
        '
        Me.txt勤務年7.CanGrow = False
        Me.txt勤務年7.DataField = "[@勤務_年7]"
        Me.txt勤務年7.Height = 0.1614173!
        Me.txt勤務年7.Left = 5.83189!
        Me.txt勤務年7.Name = "txt勤務年7"
        Me.txt勤務年7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務年7.Text = "年"
        Me.txt勤務年7.Top = 3.48504!
        Me.txt勤務年7.Width = 0.3333333!
        '
        'Line6
        '
        Me.Line6.Height = 2.25!
        Me.Line6.Left = 2.998557!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 1.665223!
        Me.Line6.Width = 0.0!
        Me.Line6.X1 = 2.998557!
        Me.Line6.X2 = 2.998557!
        Me.Line6.Y1 = 1.665223!
        Me.Line6.Y2 = 3.915223!
        '
        'txt基礎階級名1
        '
        Me.txt基礎階級名1.CanGrow = False
        Me.txt基礎階級名1.DataField = "基礎階級名1"
        Me.txt基礎階級名1.Height = 0.1614173!
        Me.txt基礎階級名1.Left = 3.061418!
        Me.txt基礎階級名1.Name = "txt基礎階級名1"
        Me.txt基礎階級名1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基礎階級名1.Text = "基礎階級名1"
        Me.txt基礎階級名1.Top = 1.985039!
        Me.txt基礎階級名1.Width = 0.75!
        '
        'txt勤務年1
        '
        Me.txt勤務年1.CanGrow = False
        Me.txt勤務年1.DataField = "[@勤務_年1]"
        Me.txt勤務年1.Height = 0.1614173!
        Me.txt勤務年1.Left = 5.83189!
        Me.txt勤務年1.Name = "txt勤務年1"
        Me.txt勤務年1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務年1.Text = "年"
        Me.txt勤務年1.Top = 1.985039!
        Me.txt勤務年1.Width = 0.3333333!
        '
        'txt至勤務期間4
        '
        Me.txt至勤務期間4.CanGrow = False
        Me.txt至勤務期間4.DataField = "至勤務期間4"
        Me.txt至勤務期間4.Height = 0.1614173!
        Me.txt至勤務期間4.Left = 1.748819!
        Me.txt至勤務期間4.Name = "txt至勤務期間4"
        Me.txt至勤務期間4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間4.Text = "至勤務期間4"
        Me.txt至勤務期間4.Top = 2.735039!
        Me.txt至勤務期間4.Width = 1.166667!
        '
        'Line28
        '
        Me.Line28.Height = 0.0!
        Me.Line28.Left = 0.08188977!
        Me.Line28.LineWeight = 2.0!
        Me.Line28.Name = "Line28"
        Me.Line28.Top = 6.748557!
        Me.Line28.Width = 6.666667!
        Me.Line28.X1 = 0.08188977!
        Me.Line28.X2 = 6.748557!
        Me.Line28.Y1 = 6.748557!
        Me.Line28.Y2 = 6.748557!
        '
        'txt所属
        '
        Me.txt所属.CanGrow = False
        Me.txt所属.DataField = "所属"
        Me.txt所属.Height = 0.1614173!
        Me.txt所属.Left = 3.47441!
        Me.txt所属.Name = "txt所属"
        Me.txt所属.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt所属.Text = "所属"
        Me.txt所属.Top = 0.4362205!
        Me.txt所属.Width = 2.458333!
        '
        'txt除算3
        '
        Me.txt除算3.CanGrow = False
        Me.txt除算3.DataField = "[@除算_～3]"
        Me.txt除算3.Height = 0.1614173!
        Me.txt除算3.Left = 1.529921!
        Me.txt除算3.Name = "txt除算3"
        Me.txt除算3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt除算3.Text = "～"
        Me.txt除算3.Top = 4.995276!
        Me.txt除算3.Width = 0.1666667!
        '
        'txt除算年1
        '
        Me.txt除算年1.CanGrow = False
        Me.txt除算年1.DataField = "[@除算_年1]"
        Me.txt除算年1.Height = 0.1614173!
        Me.txt除算年1.Left = 5.83189!
        Me.txt除算年1.Name = "txt除算年1"
        Me.txt除算年1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt除算年1.Text = "年"
        Me.txt除算年1.Top = 4.48504!
        Me.txt除算年1.Width = 0.3333333!
        '
        'txt消防団名
        '
        Me.txt消防団名.CanGrow = False
        Me.txt消防団名.DataField = "消防団名"
        Me.txt消防団名.Height = 0.1614173!
        Me.txt消防団名.Left = 0.988189!
        Me.txt消防団名.Name = "txt消防団名"
        Me.txt消防団名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt消防団名.Text = "消防団名"
        Me.txt消防団名.Top = 0.4362205!
        Me.txt消防団名.Width = 2.430556!
        '
        'txt至勤務期間3
        '
        Me.txt至勤務期間3.CanGrow = False
        Me.txt至勤務期間3.DataField = "至勤務期間3"
        Me.txt至勤務期間3.Height = 0.1614173!
        Me.txt至勤務期間3.Left = 1.748819!
        Me.txt至勤務期間3.Name = "txt至勤務期間3"
        Me.txt至勤務期間3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間3.Text = "至勤務期間3"
        Me.txt至勤務期間3.Top = 2.485039!
        Me.txt至勤務期間3.Width = 1.166667!
        '
        'Line23
        '
        Me.Line23.Height = 1.25!
        Me.Line23.Left = 2.998557!
        Me.Line23.LineWeight = 1.0!
        Me.Line23.Name = "Line23"
        Me.Line23.Top = 4.165223!
        Me.Line23.Width = 0.0!
        Me.Line23.X1 = 2.998557!
        Me.Line23.X2 = 2.998557!
        Me.Line23.Y1 = 4.165223!
        Me.Line23.Y2 = 5.415223!
        '
        'txt至除算期間2
        '
        Me.txt至除算期間2.CanGrow = False
        Me.txt至除算期間2.DataField = "至除算期間2"
        Me.txt至除算期間2.Height = 0.1614173!
        Me.txt至除算期間2.Left = 1.748819!
        Me.txt至除算期間2.Name = "txt至除算期間2"
        Me.txt至除算期間2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至除算期間2.Text = "至除算期間2"
        Me.txt至除算期間2.Top = 4.745276!
        Me.txt至除算期間2.Width = 1.166667!
        '
        'txt自勤務期間7
        '
        Me.txt自勤務期間7.CanGrow = False
        Me.txt自勤務期間7.DataField = "自勤務期間7"
        Me.txt自勤務期間7.Height = 0.1614173!
        Me.txt自勤務期間7.Left = 0.3527559!
        Me.txt自勤務期間7.Name = "txt自勤務期間7"
        Me.txt自勤務期間7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間7.Text = "自勤務期間7"
        Me.txt自勤務期間7.Top = 3.48504!
        Me.txt自勤務期間7.Width = 1.166667!
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.08188977!
        Me.Line3.LineWeight = 2.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 1.33189!
        Me.Line3.Width = 6.666667!
        Me.Line3.X1 = 0.08188977!
        Me.Line3.X2 = 6.748557!
        Me.Line3.Y1 = 1.33189!
        Me.Line3.Y2 = 1.33189!
        '
        'Text20
        '
        Me.Text20.Height = 0.1614173!
        Me.Text20.HyperLink = Nothing
        Me.Text20.Left = 3.957087!
        Me.Text20.Name = "Text20"
        Me.Text20.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.Text20.Text = "差　引　（Ａ－Ｂ）"
        Me.Text20.Top = 5.745276!
        Me.Text20.Width = 1.604167!
        '
        'txt勤務4
        '
        Me.txt勤務4.CanGrow = False
        Me.txt勤務4.DataField = "[@勤務_～4]"
        Me.txt勤務4.Height = 0.1614173!
        Me.txt勤務4.Left = 1.529921!
        Me.txt勤務4.Name = "txt勤務4"
        Me.txt勤務4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt勤務4.Text = "～"
        Me.txt勤務4.Top = 2.735039!
        Me.txt勤務4.Width = 0.1666667!
        '
        'txt差引月2
        '
        Me.txt差引月2.CanGrow = False
        Me.txt差引月2.DataField = "[@差引_月]"
        Me.txt差引月2.Height = 0.1614173!
        Me.txt差引月2.Left = 4.133859!
        Me.txt差引月2.Name = "txt差引月2"
        Me.txt差引月2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt差引月2.Text = "月"
        Me.txt差引月2.Top = 6.852757!
        Me.txt差引月2.Width = 0.3333333!
        '
        'Line9
        '
        Me.Line9.Height = 0.0!
        Me.Line9.Left = 0.08188977!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 3.915224!
        Me.Line9.Width = 6.666667!
        Me.Line9.X1 = 0.08188977!
        Me.Line9.X2 = 6.748557!
        Me.Line9.Y1 = 3.915224!
        Me.Line9.Y2 = 3.915224!
        '
        'Text7
        '
        Me.Text7.Height = 0.1614173!
        Me.Text7.HyperLink = Nothing
        Me.Text7.Left = 3.425591!
        Me.Text7.Name = "Text7"
        Me.Text7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.Text7.Text = "（"
        Me.Text7.Top = 0.7799213!
        Me.Text7.Width = 0.1666667!
        '
        'txt至除算期間1
        '
        Me.txt至除算期間1.CanGrow = False
        Me.txt至除算期間1.DataField = "至除算期間1"
        Me.txt至除算期間1.Height = 0.1614173!
        Me.txt至除算期間1.Left = 1.748819!
        Me.txt至除算期間1.Name = "txt至除算期間1"
        Me.txt至除算期間1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至除算期間1.Text = "至除算期間1"
        Me.txt至除算期間1.Top = 4.48504!
        Me.txt至除算期間1.Width = 1.166667!
        '
        'txt至勤務期間8
        '
        Me.txt至勤務期間8.CanGrow = False
        Me.txt至勤務期間8.DataField = "至勤務期間8"
        Me.txt至勤務期間8.Height = 0.1614173!
        Me.txt至勤務期間8.Left = 1.748819!
        Me.txt至勤務期間8.Name = "txt至勤務期間8"
        Me.txt至勤務期間8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間8.Text = "至勤務期間8"
        Me.txt至勤務期間8.Top = 3.73504!
        Me.txt至勤務期間8.Width = 1.166667!
        '
        'txt自除算期間2
        '
        Me.txt自除算期間2.CanGrow = False
        Me.txt自除算期間2.DataField = "自除算期間2"
        Me.txt自除算期間2.Height = 0.1614173!
        Me.txt自除算期間2.Left = 0.3527559!
        Me.txt自除算期間2.Name = "txt自除算期間2"
        Me.txt自除算期間2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自除算期間2.Text = "自除算期間2"
        Me.txt自除算期間2.Top = 4.745276!
        Me.txt自除算期間2.Width = 1.166667!
        '
        'txt生年月日
        '
        Me.txt生年月日.CanGrow = False
        Me.txt生年月日.DataField = "生年月日"
        Me.txt生年月日.Height = 0.1614173!
        Me.txt生年月日.Left = 0.988189!
        Me.txt生年月日.Name = "txt生年月日"
        Me.txt生年月日.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt生年月日.Text = "生年月日"
        Me.txt生年月日.Top = 1.102756!
        Me.txt生年月日.Width = 1.777778!
        '
        'txt自勤務期間8
        '
        Me.txt自勤務期間8.CanGrow = False
        Me.txt自勤務期間8.DataField = "自勤務期間8"
        Me.txt自勤務期間8.Height = 0.1614173!
        Me.txt自勤務期間8.Left = 0.3527559!
        Me.txt自勤務期間8.Name = "txt自勤務期間8"
        Me.txt自勤務期間8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間8.Text = "自勤務期間8"
        Me.txt自勤務期間8.Top = 3.73504!
        Me.txt自勤務期間8.Width = 1.166667!
        '
        'txt勤務年計
        '
        Me.txt勤務年計.CanGrow = False
        Me.txt勤務年計.DataField = "[@勤務_年計]"
        Me.txt勤務年計.Height = 0.1614173!
        Me.txt勤務年計.Left = 5.83189!
        Me.txt勤務年計.Name = "txt勤務年計"
        Me.txt勤務年計.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務年計.Text = "年"
        Me.txt勤務年計.Top = 3.98504!
        Me.txt勤務年計.Width = 0.3333333!
        '
        'Line10
        '
        Me.Line10.Height = 0.0!
        Me.Line10.Left = 0.08188977!
        Me.Line10.LineWeight = 2.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 4.165223!
        Me.Line10.Width = 6.666667!
        Me.Line10.X1 = 0.08188977!
        Me.Line10.X2 = 6.748557!
        Me.Line10.Y1 = 4.165223!
        Me.Line10.Y2 = 4.165223!
        '
        'txt勤務8
        '
        Me.txt勤務8.CanGrow = False
        Me.txt勤務8.DataField = "[@勤務_～8]"
        Me.txt勤務8.Height = 0.1614173!
        Me.txt勤務8.Left = 1.529921!
        Me.txt勤務8.Name = "txt勤務8"
        Me.txt勤務8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt勤務8.Text = "～"
        Me.txt勤務8.Top = 3.73504!
        Me.txt勤務8.Width = 0.1666667!
        '
        'txt除算理由名1
        '
        Me.txt除算理由名1.CanGrow = False
        Me.txt除算理由名1.DataField = "除算理由名1"
        Me.txt除算理由名1.Height = 0.1614173!
        Me.txt除算理由名1.Left = 3.061418!
        Me.txt除算理由名1.Name = "txt除算理由名1"
        Me.txt除算理由名1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt除算理由名1.Text = "除算理由名1"
        Me.txt除算理由名1.Top = 4.48504!
        Me.txt除算理由名1.Width = 2.5!
        '
        'txt死亡退職
        '
        Me.txt死亡退職.CanGrow = False
        Me.txt死亡退職.DataField = "[@死亡退職]"
        Me.txt死亡退職.Height = 0.1614173!
        Me.txt死亡退職.Left = 0.238189!
        Me.txt死亡退職.Name = "txt死亡退職"
        Me.txt死亡退職.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt死亡退職.Text = "［死亡退職］"
        Me.txt死亡退職.Top = 6.519685!
        Me.txt死亡退職.Width = 0.8750658!
        '
        'Line12
        '
        Me.Line12.Height = 0.0!
        Me.Line12.Left = 0.08188977!
        Me.Line12.LineWeight = 0.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 2.415224!
        Me.Line12.Width = 6.666667!
        Me.Line12.X1 = 0.08188977!
        Me.Line12.X2 = 6.748557!
        Me.Line12.Y1 = 2.415224!
        Me.Line12.Y2 = 2.415224!
        '
        'Text16
        '
        Me.Text16.Height = 0.1614173!
        Me.Text16.HyperLink = Nothing
        Me.Text16.Left = 0.1653543!
        Me.Text16.Name = "Text16"
        Me.Text16.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text16.Text = "（Ａ）から除算する期間（Ｂ）"
        Me.Text16.Top = 4.227953!
        Me.Text16.Width = 2.75!
        '
        'txt至勤務期間7
        '
        Me.txt至勤務期間7.CanGrow = False
        Me.txt至勤務期間7.DataField = "至勤務期間7"
        Me.txt至勤務期間7.Height = 0.1614173!
        Me.txt至勤務期間7.Left = 1.748819!
        Me.txt至勤務期間7.Name = "txt至勤務期間7"
        Me.txt至勤務期間7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間7.Text = "至勤務期間7"
        Me.txt至勤務期間7.Top = 3.48504!
        Me.txt至勤務期間7.Width = 1.166667!
        '
        'txt請求基礎階級名
        '
        Me.txt請求基礎階級名.CanGrow = False
        Me.txt請求基礎階級名.DataField = "請求基礎階級名"
        Me.txt請求基礎階級名.Height = 0.1614173!
        Me.txt請求基礎階級名.Left = 1.238189!
        Me.txt請求基礎階級名.Name = "txt請求基礎階級名"
        Me.txt請求基礎階級名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt請求基礎階級名.Text = "請求基礎階級名"
        Me.txt請求基礎階級名.Top = 6.852757!
        Me.txt請求基礎階級名.Width = 0.8333333!
        '
        'txt支給前歴
        '
        Me.txt支給前歴.CanGrow = False
        Me.txt支給前歴.DataField = "[@支給前歴]"
        Me.txt支給前歴.Height = 0.1614173!
        Me.txt支給前歴.Left = 0.238189!
        Me.txt支給前歴.Name = "txt支給前歴"
        Me.txt支給前歴.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt支給前歴.Text = "［支給前歴］"
        Me.txt支給前歴.Top = 6.269685!
        Me.txt支給前歴.Width = 0.8750658!
        '
        'Line16
        '
        Me.Line16.Height = 0.0!
        Me.Line16.Left = 0.08188977!
        Me.Line16.LineWeight = 0.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 3.415224!
        Me.Line16.Width = 6.666667!
        Me.Line16.X1 = 0.08188977!
        Me.Line16.X2 = 6.748557!
        Me.Line16.Y1 = 3.415224!
        Me.Line16.Y2 = 3.415224!
        '
        'txt再入8
        '
        Me.txt再入8.CanGrow = False
        Me.txt再入8.DataField = "[@再入フラグ8]"
        Me.txt再入8.Height = 0.1381944!
        Me.txt再入8.Left = 0.1444882!
        Me.txt再入8.Name = "txt再入8"
        Me.txt再入8.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 9pt; text-align: left"
        Me.txt再入8.Text = "再"
        Me.txt再入8.Top = 3.746063!
        Me.txt再入8.Width = 0.15625!
        '
        'txt除算年4
        '
        Me.txt除算年4.CanGrow = False
        Me.txt除算年4.DataField = "[@除算_年4]"
        Me.txt除算年4.Height = 0.1614173!
        Me.txt除算年4.Left = 5.83189!
        Me.txt除算年4.Name = "txt除算年4"
        Me.txt除算年4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt除算年4.Text = "年"
        Me.txt除算年4.Top = 5.245276!
        Me.txt除算年4.Width = 0.3333333!
        '
        'txt除算2
        '
        Me.txt除算2.CanGrow = False
        Me.txt除算2.DataField = "[@除算_～2]"
        Me.txt除算2.Height = 0.1614173!
        Me.txt除算2.Left = 1.529921!
        Me.txt除算2.Name = "txt除算2"
        Me.txt除算2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt除算2.Text = "～"
        Me.txt除算2.Top = 4.745276!
        Me.txt除算2.Width = 0.1666667!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.08188977!
        Me.Line1.LineWeight = 2.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.665223!
        Me.Line1.Width = 6.666667!
        Me.Line1.X1 = 0.08188977!
        Me.Line1.X2 = 6.748557!
        Me.Line1.Y1 = 0.665223!
        Me.Line1.Y2 = 0.665223!
        '
        'Text22
        '
        Me.Text22.Height = 0.1614173!
        Me.Text22.HyperLink = Nothing
        Me.Text22.Left = 2.529922!
        Me.Text22.Name = "Text22"
        Me.Text22.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Text22.Text = "請求基礎勤務年数："
        Me.Text22.Top = 6.852757!
        Me.Text22.Width = 1.361111!
        '
        'txt基礎階級名5
        '
        Me.txt基礎階級名5.CanGrow = False
        Me.txt基礎階級名5.DataField = "基礎階級名5"
        Me.txt基礎階級名5.Height = 0.1614173!
        Me.txt基礎階級名5.Left = 3.061418!
        Me.txt基礎階級名5.Name = "txt基礎階級名5"
        Me.txt基礎階級名5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基礎階級名5.Text = "基礎階級名5"
        Me.txt基礎階級名5.Top = 2.985039!
        Me.txt基礎階級名5.Width = 0.75!
        '
        'Text13
        '
        Me.Text13.Height = 0.1614173!
        Me.Text13.HyperLink = Nothing
        Me.Text13.Left = 3.998425!
        Me.Text13.Name = "Text13"
        Me.Text13.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text13.Text = "基準以外の階級"
        Me.Text13.Top = 1.727953!
        Me.Text13.Width = 1.583333!
        '
        'txt再入3
        '
        Me.txt再入3.CanGrow = False
        Me.txt再入3.DataField = "[@再入フラグ3]"
        Me.txt再入3.Height = 0.1381944!
        Me.txt再入3.Left = 0.1444882!
        Me.txt再入3.Name = "txt再入3"
        Me.txt再入3.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 9pt; text-align: left"
        Me.txt再入3.Text = "再"
        Me.txt再入3.Top = 2.496063!
        Me.txt再入3.Width = 0.1666667!
        '
        'txt除算4
        '
        Me.txt除算4.CanGrow = False
        Me.txt除算4.DataField = "[@除算_～4]"
        Me.txt除算4.Height = 0.1614173!
        Me.txt除算4.Left = 1.529921!
        Me.txt除算4.Name = "txt除算4"
        Me.txt除算4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt除算4.Text = "～"
        Me.txt除算4.Top = 5.245276!
        Me.txt除算4.Width = 0.1666667!
        '
        'txt自勤務期間3
        '
        Me.txt自勤務期間3.CanGrow = False
        Me.txt自勤務期間3.DataField = "自勤務期間3"
        Me.txt自勤務期間3.Height = 0.1614173!
        Me.txt自勤務期間3.Left = 0.3527559!
        Me.txt自勤務期間3.Name = "txt自勤務期間3"
        Me.txt自勤務期間3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間3.Text = "自勤務期間3"
        Me.txt自勤務期間3.Top = 2.485039!
        Me.txt自勤務期間3.Width = 1.166667!
        '
        'txt勤務月8
        '
        Me.txt勤務月8.CanGrow = False
        Me.txt勤務月8.DataField = "[@勤務_月8]"
        Me.txt勤務月8.Height = 0.1614173!
        Me.txt勤務月8.Left = 6.185827!
        Me.txt勤務月8.Name = "txt勤務月8"
        Me.txt勤務月8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務月8.Text = "月"
        Me.txt勤務月8.Top = 3.73504!
        Me.txt勤務月8.Width = 0.3333333!
        '
        'txt死亡退職続柄2
        '
        Me.txt死亡退職続柄2.CanGrow = False
        Me.txt死亡退職続柄2.DataField = "[@死亡退職_続柄2]"
        Me.txt死亡退職続柄2.Height = 0.1614173!
        Me.txt死亡退職続柄2.Left = 4.321654!
        Me.txt死亡退職続柄2.Name = "txt死亡退職続柄2"
        Me.txt死亡退職続柄2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt死亡退職続柄2.Text = "死亡退職続柄2"
        Me.txt死亡退職続柄2.Top = 6.519685!
        Me.txt死亡退職続柄2.Width = 0.8645666!
        '
        'txt勤務月3
        '
        Me.txt勤務月3.CanGrow = False
        Me.txt勤務月3.DataField = "[@勤務_月3]"
        Me.txt勤務月3.Height = 0.1614173!
        Me.txt勤務月3.Left = 6.185827!
        Me.txt勤務月3.Name = "txt勤務月3"
        Me.txt勤務月3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務月3.Text = "月"
        Me.txt勤務月3.Top = 2.485039!
        Me.txt勤務月3.Width = 0.3333333!
        '
        'txt勤務月7
        '
        Me.txt勤務月7.CanGrow = False
        Me.txt勤務月7.DataField = "[@勤務_月7]"
        Me.txt勤務月7.Height = 0.1614173!
        Me.txt勤務月7.Left = 6.185827!
        Me.txt勤務月7.Name = "txt勤務月7"
        Me.txt勤務月7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務月7.Text = "月"
        Me.txt勤務月7.Top = 3.48504!
        Me.txt勤務月7.Width = 0.3333333!
        '
        'txt自勤務期間2
        '
        Me.txt自勤務期間2.CanGrow = False
        Me.txt自勤務期間2.DataField = "自勤務期間2"
        Me.txt自勤務期間2.Height = 0.1614173!
        Me.txt自勤務期間2.Left = 0.3527559!
        Me.txt自勤務期間2.Name = "txt自勤務期間2"
        Me.txt自勤務期間2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間2.Text = "自勤務期間2"
        Me.txt自勤務期間2.Top = 2.235039!
        Me.txt自勤務期間2.Width = 1.166667!
        '
        'txt除算月1
        '
        Me.txt除算月1.CanGrow = False
        Me.txt除算月1.DataField = "[@除算_月1]"
        Me.txt除算月1.Height = 0.1614173!
        Me.txt除算月1.Left = 6.185827!
        Me.txt除算月1.Name = "txt除算月1"
        Me.txt除算月1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt除算月1.Text = "月"
        Me.txt除算月1.Top = 4.48504!
        Me.txt除算月1.Width = 0.3333333!
        '
        'txt基礎階級名2
        '
        Me.txt基礎階級名2.CanGrow = False
        Me.txt基礎階級名2.DataField = "基礎階級名2"
        Me.txt基礎階級名2.Height = 0.1614173!
        Me.txt基礎階級名2.Left = 3.061418!
        Me.txt基礎階級名2.Name = "txt基礎階級名2"
        Me.txt基礎階級名2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基礎階級名2.Text = "基礎階級名2"
        Me.txt基礎階級名2.Top = 2.235039!
        Me.txt基礎階級名2.Width = 0.75!
        '
        'txt氏名漢字
        '
        Me.txt氏名漢字.CanGrow = False
        Me.txt氏名漢字.DataField = "氏名漢字"
        Me.txt氏名漢字.Height = 0.1614173!
        Me.txt氏名漢字.Left = 3.571654!
        Me.txt氏名漢字.Name = "txt氏名漢字"
        Me.txt氏名漢字.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt氏名漢字.Text = "氏名漢字"
        Me.txt氏名漢字.Top = 0.7799213!
        Me.txt氏名漢字.Width = 2.083333!
        '
        'txt再入5
        '
        Me.txt再入5.CanGrow = False
        Me.txt再入5.DataField = "[@再入フラグ5]"
        Me.txt再入5.Height = 0.1381944!
        Me.txt再入5.Left = 0.1444882!
        Me.txt再入5.Name = "txt再入5"
        Me.txt再入5.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 9pt; text-align: left"
        Me.txt再入5.Text = "再"
        Me.txt再入5.Top = 2.996063!
        Me.txt再入5.Width = 0.1666667!
        '
        'Line15
        '
        Me.Line15.Height = 0.0!
        Me.Line15.Left = 0.08188977!
        Me.Line15.LineWeight = 0.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 3.165224!
        Me.Line15.Width = 6.666667!
        Me.Line15.X1 = 0.08188977!
        Me.Line15.X2 = 6.748557!
        Me.Line15.Y1 = 3.165224!
        Me.Line15.Y2 = 3.165224!
        '
        'txt自除算期間3
        '
        Me.txt自除算期間3.CanGrow = False
        Me.txt自除算期間3.DataField = "自除算期間3"
        Me.txt自除算期間3.Height = 0.1614173!
        Me.txt自除算期間3.Left = 0.3527559!
        Me.txt自除算期間3.Name = "txt自除算期間3"
        Me.txt自除算期間3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自除算期間3.Text = "自除算期間3"
        Me.txt自除算期間3.Top = 4.995276!
        Me.txt自除算期間3.Width = 1.166667!
        '
        'txt差引年2
        '
        Me.txt差引年2.CanGrow = False
        Me.txt差引年2.DataField = "[@差引_年]"
        Me.txt差引年2.Height = 0.1614173!
        Me.txt差引年2.Left = 3.800394!
        Me.txt差引年2.Name = "txt差引年2"
        Me.txt差引年2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt差引年2.Text = "年"
        Me.txt差引年2.Top = 6.852757!
        Me.txt差引年2.Width = 0.3333333!
        '
        'Text12
        '
        Me.Text12.Height = 0.1614173!
        Me.Text12.HyperLink = Nothing
        Me.Text12.Left = 3.08189!
        Me.Text12.Name = "Text12"
        Me.Text12.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text12.Text = "階　　級"
        Me.Text12.Top = 1.727953!
        Me.Text12.Width = 0.75!
        '
        'Line18
        '
        Me.Line18.Height = 0.0!
        Me.Line18.Left = 0.08188977!
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 4.415223!
        Me.Line18.Width = 6.666667!
        Me.Line18.X1 = 0.08188977!
        Me.Line18.X2 = 6.748557!
        Me.Line18.Y1 = 4.415223!
        Me.Line18.Y2 = 4.415223!
        '
        'Line26
        '
        Me.Line26.Height = 0.0!
        Me.Line26.Left = 0.08188977!
        Me.Line26.LineWeight = 2.0!
        Me.Line26.Name = "Line26"
        Me.Line26.Top = 5.915223!
        Me.Line26.Width = 6.666667!
        Me.Line26.X1 = 0.08188977!
        Me.Line26.X2 = 6.748557!
        Me.Line26.Y1 = 5.915223!
        Me.Line26.Y2 = 5.915223!
        '
        'txt勤務3
        '
        Me.txt勤務3.CanGrow = False
        Me.txt勤務3.DataField = "[@勤務_～3]"
        Me.txt勤務3.Height = 0.1614173!
        Me.txt勤務3.Left = 1.529921!
        Me.txt勤務3.Name = "txt勤務3"
        Me.txt勤務3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt勤務3.Text = "～"
        Me.txt勤務3.Top = 2.485039!
        Me.txt勤務3.Width = 0.1666667!
        '
        'Line19
        '
        Me.Line19.Height = 0.0!
        Me.Line19.Left = 0.08188977!
        Me.Line19.LineWeight = 0.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 4.665223!
        Me.Line19.Width = 6.666667!
        Me.Line19.X1 = 0.08188977!
        Me.Line19.X2 = 6.748557!
        Me.Line19.Y1 = 4.665223!
        Me.Line19.Y2 = 4.665223!
        '
        'txt勤務1
        '
        Me.txt勤務1.CanGrow = False
        Me.txt勤務1.DataField = "[@勤務_～1]"
        Me.txt勤務1.Height = 0.1614173!
        Me.txt勤務1.Left = 1.529921!
        Me.txt勤務1.Name = "txt勤務1"
        Me.txt勤務1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt勤務1.Text = "～"
        Me.txt勤務1.Top = 1.985039!
        Me.txt勤務1.Width = 0.1666667!
        '
        'Line7
        '
        Me.Line7.Height = 2.25!
        Me.Line7.Left = 3.915224!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 1.665223!
        Me.Line7.Width = 0.0!
        Me.Line7.X1 = 3.915224!
        Me.Line7.X2 = 3.915224!
        Me.Line7.Y1 = 1.665223!
        Me.Line7.Y2 = 3.915223!
        '
        'txt準則外階級名8
        '
        Me.txt準則外階級名8.CanGrow = False
        Me.txt準則外階級名8.DataField = "準則外階級名8"
        Me.txt準則外階級名8.Height = 0.1614173!
        Me.txt準則外階級名8.Left = 3.946851!
        Me.txt準則外階級名8.Name = "txt準則外階級名8"
        Me.txt準則外階級名8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt準則外階級名8.Text = "準則外階級名8"
        Me.txt準則外階級名8.Top = 3.73504!
        Me.txt準則外階級名8.Width = 1.666667!
        '
        'Line27
        '
        Me.Line27.Height = 0.0!
        Me.Line27.Left = 0.08188977!
        Me.Line27.LineWeight = 1.0!
        Me.Line27.Name = "Line27"
        Me.Line27.Top = 6.165223!
        Me.Line27.Width = 6.666667!
        Me.Line27.X1 = 0.08188977!
        Me.Line27.X2 = 6.748557!
        Me.Line27.Y1 = 6.165223!
        Me.Line27.Y2 = 6.165223!
        '
        'txt勤務月1
        '
        Me.txt勤務月1.CanGrow = False
        Me.txt勤務月1.DataField = "[@勤務_月1]"
        Me.txt勤務月1.Height = 0.1614173!
        Me.txt勤務月1.Left = 6.185827!
        Me.txt勤務月1.Name = "txt勤務月1"
        Me.txt勤務月1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務月1.Text = "月"
        Me.txt勤務月1.Top = 1.985039!
        Me.txt勤務月1.Width = 0.3333333!
        '
        'txt基礎階級名3
        '
        Me.txt基礎階級名3.CanGrow = False
        Me.txt基礎階級名3.DataField = "基礎階級名3"
        Me.txt基礎階級名3.Height = 0.1614173!
        Me.txt基礎階級名3.Left = 3.061418!
        Me.txt基礎階級名3.Name = "txt基礎階級名3"
        Me.txt基礎階級名3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基礎階級名3.Text = "基礎階級名3"
        Me.txt基礎階級名3.Top = 2.485039!
        Me.txt基礎階級名3.Width = 0.75!
        '
        'Line11
        '
        Me.Line11.Height = 0.0!
        Me.Line11.Left = 0.08188977!
        Me.Line11.LineWeight = 0.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 2.165224!
        Me.Line11.Width = 6.666667!
        Me.Line11.X1 = 0.08188977!
        Me.Line11.X2 = 6.748557!
        Me.Line11.Y1 = 2.165224!
        Me.Line11.Y2 = 2.165224!
        '
        'txt除算月3
        '
        Me.txt除算月3.CanGrow = False
        Me.txt除算月3.DataField = "[@除算_月3]"
        Me.txt除算月3.Height = 0.1614173!
        Me.txt除算月3.Left = 6.185827!
        Me.txt除算月3.Name = "txt除算月3"
        Me.txt除算月3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt除算月3.Text = "月"
        Me.txt除算月3.Top = 4.995276!
        Me.txt除算月3.Width = 0.3333333!
        '
        'Text11
        '
        Me.Text11.Height = 0.1614173!
        Me.Text11.HyperLink = Nothing
        Me.Text11.Left = 0.1653543!
        Me.Text11.Name = "Text11"
        Me.Text11.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text11.Text = "全　期　間　（Ａ）"
        Me.Text11.Top = 1.727953!
        Me.Text11.Width = 2.75!
        '
        'txt至除算期間4
        '
        Me.txt至除算期間4.CanGrow = False
        Me.txt至除算期間4.DataField = "至除算期間4"
        Me.txt至除算期間4.Height = 0.1614173!
        Me.txt至除算期間4.Left = 1.748819!
        Me.txt至除算期間4.Name = "txt至除算期間4"
        Me.txt至除算期間4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至除算期間4.Text = "至除算期間4"
        Me.txt至除算期間4.Top = 5.245276!
        Me.txt至除算期間4.Width = 1.166667!
        '
        'Text24
        '
        Me.Text24.Height = 0.1614173!
        Me.Text24.HyperLink = Nothing
        Me.Text24.Left = 0.1653543!
        Me.Text24.Name = "Text24"
        Me.Text24.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text24.Text = "請求 （Ｃ）"
        Me.Text24.Top = 5.977953!
        Me.Text24.Width = 6.5!
        '
        'Text23
        '
        Me.Text23.Height = 0.1614173!
        Me.Text23.HyperLink = Nothing
        Me.Text23.Left = 4.988189!
        Me.Text23.Name = "Text23"
        Me.Text23.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Text23.Text = "請求額："
        Me.Text23.Top = 6.852757!
        Me.Text23.Width = 0.5833333!
        '
        'txt至勤務期間5
        '
        Me.txt至勤務期間5.CanGrow = False
        Me.txt至勤務期間5.DataField = "至勤務期間5"
        Me.txt至勤務期間5.Height = 0.1614173!
        Me.txt至勤務期間5.Left = 1.748819!
        Me.txt至勤務期間5.Name = "txt至勤務期間5"
        Me.txt至勤務期間5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間5.Text = "至勤務期間5"
        Me.txt至勤務期間5.Top = 2.985039!
        Me.txt至勤務期間5.Width = 1.166667!
        '
        'Text10
        '
        Me.Text10.Height = 0.1614173!
        Me.Text10.HyperLink = Nothing
        Me.Text10.Left = 0.1653543!
        Me.Text10.Name = "Text10"
        Me.Text10.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text10.Text = "任 免 及 び 勤 務 年 数 等 の 明 細"
        Me.Text10.Top = 1.436221!
        Me.Text10.Width = 6.5!
        '
        'txt氏名
        '
        Me.txt氏名.CanGrow = False
        Me.txt氏名.DataField = "氏名カナ"
        Me.txt氏名.Height = 0.1614173!
        Me.txt氏名.Left = 0.988189!
        Me.txt氏名.Name = "txt氏名"
        Me.txt氏名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt氏名.Text = "氏名カナ"
        Me.txt氏名.Top = 0.7696851!
        Me.txt氏名.Width = 2.402778!
        '
        'txt勤務5
        '
        Me.txt勤務5.CanGrow = False
        Me.txt勤務5.DataField = "[@勤務_～5]"
        Me.txt勤務5.Height = 0.1614173!
        Me.txt勤務5.Left = 1.529921!
        Me.txt勤務5.Name = "txt勤務5"
        Me.txt勤務5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.txt勤務5.Text = "～"
        Me.txt勤務5.Top = 2.985039!
        Me.txt勤務5.Width = 0.1666667!
        '
        'txt準則外階級名2
        '
        Me.txt準則外階級名2.CanGrow = False
        Me.txt準則外階級名2.DataField = "準則外階級名2"
        Me.txt準則外階級名2.Height = 0.1614173!
        Me.txt準則外階級名2.Left = 3.946851!
        Me.txt準則外階級名2.Name = "txt準則外階級名2"
        Me.txt準則外階級名2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt準則外階級名2.Text = "準則外階級名2"
        Me.txt準則外階級名2.Top = 2.235039!
        Me.txt準則外階級名2.Width = 1.666667!
        '
        'txt基礎階級名8
        '
        Me.txt基礎階級名8.CanGrow = False
        Me.txt基礎階級名8.DataField = "基礎階級名8"
        Me.txt基礎階級名8.Height = 0.1614173!
        Me.txt基礎階級名8.Left = 3.061418!
        Me.txt基礎階級名8.Name = "txt基礎階級名8"
        Me.txt基礎階級名8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt基礎階級名8.Text = "基礎階級名8"
        Me.txt基礎階級名8.Top = 3.73504!
        Me.txt基礎階級名8.Width = 0.75!
        '
        'txt除算月2
        '
        Me.txt除算月2.CanGrow = False
        Me.txt除算月2.DataField = "[@除算_月2]"
        Me.txt除算月2.Height = 0.1614173!
        Me.txt除算月2.Left = 6.185827!
        Me.txt除算月2.Name = "txt除算月2"
        Me.txt除算月2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt除算月2.Text = "月"
        Me.txt除算月2.Top = 4.745276!
        Me.txt除算月2.Width = 0.3333333!
        '
        'txt団体名
        '
        Me.txt団体名.CanGrow = False
        Me.txt団体名.DataField = "団体名"
        Me.txt団体名.Height = 0.1614173!
        Me.txt団体名.Left = 0.988189!
        Me.txt団体名.Name = "txt団体名"
        Me.txt団体名.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt団体名.Text = "団体名"
        Me.txt団体名.Top = 0.1862205!
        Me.txt団体名.Width = 4.944445!
        '
        'Line13
        '
        Me.Line13.Height = 0.0!
        Me.Line13.Left = 0.08188977!
        Me.Line13.LineWeight = 0.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 2.665224!
        Me.Line13.Width = 6.666667!
        Me.Line13.X1 = 0.08188977!
        Me.Line13.X2 = 6.748557!
        Me.Line13.Y1 = 2.665224!
        Me.Line13.Y2 = 2.665224!
        '
        'txt勤務年6
        '
        Me.txt勤務年6.CanGrow = False
        Me.txt勤務年6.DataField = "[@勤務_年6]"
        Me.txt勤務年6.Height = 0.1614173!
        Me.txt勤務年6.Left = 5.83189!
        Me.txt勤務年6.Name = "txt勤務年6"
        Me.txt勤務年6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務年6.Text = "年"
        Me.txt勤務年6.Top = 3.23504!
        Me.txt勤務年6.Width = 0.3333333!
        '
        'txt勤務月計
        '
        Me.txt勤務月計.CanGrow = False
        Me.txt勤務月計.DataField = "[@勤務_月計]"
        Me.txt勤務月計.Height = 0.1614173!
        Me.txt勤務月計.Left = 6.185827!
        Me.txt勤務月計.Name = "txt勤務月計"
        Me.txt勤務月計.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務月計.Text = "月"
        Me.txt勤務月計.Top = 3.98504!
        Me.txt勤務月計.Width = 0.3333333!
        '
        'txt再入2
        '
        Me.txt再入2.CanGrow = False
        Me.txt再入2.DataField = "[@再入フラグ2]"
        Me.txt再入2.Height = 0.1381944!
        Me.txt再入2.Left = 0.1444882!
        Me.txt再入2.Name = "txt再入2"
        Me.txt再入2.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 9pt; text-align: left"
        Me.txt再入2.Text = "再"
        Me.txt再入2.Top = 2.246063!
        Me.txt再入2.Width = 0.1618056!
        '
        'Text17
        '
        Me.Text17.Height = 0.1614173!
        Me.Text17.HyperLink = Nothing
        Me.Text17.Left = 3.08189!
        Me.Text17.Name = "Text17"
        Me.Text17.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text17.Text = "除　算　理　由"
        Me.Text17.Top = 4.227953!
        Me.Text17.Width = 2.5!
        '
        'txt続柄氏名2
        '
        Me.txt続柄氏名2.CanGrow = False
        Me.txt続柄氏名2.DataField = "続柄氏名2"
        Me.txt続柄氏名2.Height = 0.1614173!
        Me.txt続柄氏名2.Left = 5.071654!
        Me.txt続柄氏名2.Name = "txt続柄氏名2"
        Me.txt続柄氏名2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt続柄氏名2.Text = "続柄氏名2"
        Me.txt続柄氏名2.Top = 6.519685!
        Me.txt続柄氏名2.Width = 1.041667!
        '
        'txt自勤務期間6
        '
        Me.txt自勤務期間6.CanGrow = False
        Me.txt自勤務期間6.DataField = "自勤務期間6"
        Me.txt自勤務期間6.Height = 0.1614173!
        Me.txt自勤務期間6.Left = 0.3527559!
        Me.txt自勤務期間6.Name = "txt自勤務期間6"
        Me.txt自勤務期間6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間6.Text = "自勤務期間6"
        Me.txt自勤務期間6.Top = 3.23504!
        Me.txt自勤務期間6.Width = 1.166667!
        '
        'txt除算年3
        '
        Me.txt除算年3.CanGrow = False
        Me.txt除算年3.DataField = "[@除算_年3]"
        Me.txt除算年3.Height = 0.1614173!
        Me.txt除算年3.Left = 5.83189!
        Me.txt除算年3.Name = "txt除算年3"
        Me.txt除算年3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt除算年3.Text = "年"
        Me.txt除算年3.Top = 4.995276!
        Me.txt除算年3.Width = 0.3333333!
        '
        'txt至勤務期間6
        '
        Me.txt至勤務期間6.CanGrow = False
        Me.txt至勤務期間6.DataField = "至勤務期間6"
        Me.txt至勤務期間6.Height = 0.1614173!
        Me.txt至勤務期間6.Left = 1.748819!
        Me.txt至勤務期間6.Name = "txt至勤務期間6"
        Me.txt至勤務期間6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt至勤務期間6.Text = "至勤務期間6"
        Me.txt至勤務期間6.Top = 3.23504!
        Me.txt至勤務期間6.Width = 1.166667!
        '
        'txt勤務年8
        '
        Me.txt勤務年8.CanGrow = False
        Me.txt勤務年8.DataField = "[@勤務_年8]"
        Me.txt勤務年8.Height = 0.1614173!
        Me.txt勤務年8.Left = 5.83189!
        Me.txt勤務年8.Name = "txt勤務年8"
        Me.txt勤務年8.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務年8.Text = "年"
        Me.txt勤務年8.Top = 3.73504!
        Me.txt勤務年8.Width = 0.3333333!
        '
        'txt自勤務期間5
        '
        Me.txt自勤務期間5.CanGrow = False
        Me.txt自勤務期間5.DataField = "自勤務期間5"
        Me.txt自勤務期間5.Height = 0.1614173!
        Me.txt自勤務期間5.Left = 0.3527559!
        Me.txt自勤務期間5.Name = "txt自勤務期間5"
        Me.txt自勤務期間5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間5.Text = "自勤務期間5"
        Me.txt自勤務期間5.Top = 2.985039!
        Me.txt自勤務期間5.Width = 1.166667!
        '
        'Text5
        '
        Me.Text5.Height = 0.1614173!
        Me.Text5.HyperLink = Nothing
        Me.Text5.Left = 0.1374016!
        Me.Text5.Name = "Text5"
        Me.Text5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text5.Text = "所　　属"
        Me.Text5.Top = 0.1862205!
        Me.Text5.Width = 0.7222222!
        '
        'Text6
        '
        Me.Text6.Height = 0.1614173!
        Me.Text6.HyperLink = Nothing
        Me.Text6.Left = 0.1374016!
        Me.Text6.Name = "Text6"
        Me.Text6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: center"
        Me.Text6.Text = "氏　　名"
        Me.Text6.Top = 0.7696851!
        Me.Text6.Width = 0.7222222!
        '
        'txt準則外階級名3
        '
        Me.txt準則外階級名3.CanGrow = False
        Me.txt準則外階級名3.DataField = "準則外階級名3"
        Me.txt準則外階級名3.Height = 0.1614173!
        Me.txt準則外階級名3.Left = 3.946851!
        Me.txt準則外階級名3.Name = "txt準則外階級名3"
        Me.txt準則外階級名3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt準則外階級名3.Text = "準則外階級名3"
        Me.txt準則外階級名3.Top = 2.485039!
        Me.txt準則外階級名3.Width = 1.666667!
        '
        'Line8
        '
        Me.Line8.Height = 4.25!
        Me.Line8.Left = 5.665223!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 1.665223!
        Me.Line8.Width = 0.0!
        Me.Line8.X1 = 5.665223!
        Me.Line8.X2 = 5.665223!
        Me.Line8.Y1 = 1.665223!
        Me.Line8.Y2 = 5.915223!
        '
        'Line17
        '
        Me.Line17.Height = 0.0!
        Me.Line17.Left = 0.08188977!
        Me.Line17.LineWeight = 0.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 3.665224!
        Me.Line17.Width = 6.666667!
        Me.Line17.X1 = 0.08188977!
        Me.Line17.X2 = 6.748557!
        Me.Line17.Y1 = 3.665224!
        Me.Line17.Y2 = 3.665224!
        '
        'txt勤務年2
        '
        Me.txt勤務年2.CanGrow = False
        Me.txt勤務年2.DataField = "[@勤務_年2]"
        Me.txt勤務年2.Height = 0.1614173!
        Me.txt勤務年2.Left = 5.83189!
        Me.txt勤務年2.Name = "txt勤務年2"
        Me.txt勤務年2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務年2.Text = "年"
        Me.txt勤務年2.Top = 2.235039!
        Me.txt勤務年2.Width = 0.3333333!
        '
        'txt勤務月5
        '
        Me.txt勤務月5.CanGrow = False
        Me.txt勤務月5.DataField = "[@勤務_月5]"
        Me.txt勤務月5.Height = 0.1614173!
        Me.txt勤務月5.Left = 6.185827!
        Me.txt勤務月5.Name = "txt勤務月5"
        Me.txt勤務月5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務月5.Text = "月"
        Me.txt勤務月5.Top = 2.985039!
        Me.txt勤務月5.Width = 0.3333333!
        '
        'txt準則外階級名7
        '
        Me.txt準則外階級名7.CanGrow = False
        Me.txt準則外階級名7.DataField = "準則外階級名7"
        Me.txt準則外階級名7.Height = 0.1614173!
        Me.txt準則外階級名7.Left = 3.946851!
        Me.txt準則外階級名7.Name = "txt準則外階級名7"
        Me.txt準則外階級名7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt準則外階級名7.Text = "準則外階級名7"
        Me.txt準則外階級名7.Top = 3.48504!
        Me.txt準則外階級名7.Width = 1.666667!
        '
        'txt直近退職年月日2
        '
        Me.txt直近退職年月日2.CanGrow = False
        Me.txt直近退職年月日2.DataField = "[@直近退職年月日]"
        Me.txt直近退職年月日2.Height = 0.1614173!
        Me.txt直近退職年月日2.Left = 1.321654!
        Me.txt直近退職年月日2.Name = "txt直近退職年月日2"
        Me.txt直近退職年月日2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt直近退職年月日2.Text = "直近退職年月日："
        Me.txt直近退職年月日2.Top = 6.269685!
        Me.txt直近退職年月日2.Width = 1.208267!
        '
        'txt自勤務期間4
        '
        Me.txt自勤務期間4.CanGrow = False
        Me.txt自勤務期間4.DataField = "自勤務期間4"
        Me.txt自勤務期間4.Height = 0.1614173!
        Me.txt自勤務期間4.Left = 0.3527559!
        Me.txt自勤務期間4.Name = "txt自勤務期間4"
        Me.txt自勤務期間4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自勤務期間4.Text = "自勤務期間4"
        Me.txt自勤務期間4.Top = 2.735039!
        Me.txt自勤務期間4.Width = 1.166667!
        '
        'txt勤務月2
        '
        Me.txt勤務月2.CanGrow = False
        Me.txt勤務月2.DataField = "[@勤務_月2]"
        Me.txt勤務月2.Height = 0.1614173!
        Me.txt勤務月2.Left = 6.185827!
        Me.txt勤務月2.Name = "txt勤務月2"
        Me.txt勤務月2.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.txt勤務月2.Text = "月"
        Me.txt勤務月2.Top = 2.235039!
        Me.txt勤務月2.Width = 0.3333333!
        '
        'txt自除算期間1
        '
        Me.txt自除算期間1.CanGrow = False
        Me.txt自除算期間1.DataField = "自除算期間1"
        Me.txt自除算期間1.Height = 0.1614173!
        Me.txt自除算期間1.Left = 0.3527559!
        Me.txt自除算期間1.Name = "txt自除算期間1"
        Me.txt自除算期間1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.txt自除算期間1.Text = "自除算期間1"
        Me.txt自除算期間1.Top = 4.48504!
        Me.txt自除算期間1.Width = 1.166667!
        '
        'Line24
        '
        Me.Line24.Height = 0.0!
        Me.Line24.Left = 0.08188977!
        Me.Line24.LineWeight = 2.0!
        Me.Line24.Name = "Line24"
        Me.Line24.Top = 5.665223!
        Me.Line24.Width = 6.666667!
        Me.Line24.X1 = 0.08188977!
        Me.Line24.X2 = 6.748557!
        Me.Line24.Y1 = 5.665223!
        Me.Line24.Y2 = 5.665223!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox7, Me.Label4, Me.Label5, Me.Label6, Me.Label7})
        Me.GroupHeader1.DataField = "通しページ"
        Me.GroupHeader1.Height = 0.7795276!
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPage
        '
        'TextBox7
        '
        Me.TextBox7.CanGrow = False
        Me.TextBox7.DataField = "通しページ"
        Me.TextBox7.Height = 0.1614173!
        Me.TextBox7.Left = 6.175591!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.TextBox7.Text = "通しページ"
        Me.TextBox7.Top = 0.5629922!
        Me.TextBox7.Width = 0.4166667!
        '
        'Label4
        '
        Me.Label4.Height = 0.1614173!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 6.58189!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Label4.Text = "）"
        Me.Label4.Top = 0.5629922!
        Me.Label4.Width = 0.1666667!
        '
        'Label5
        '
        Me.Label5.Height = 0.1614173!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.415355!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.Label5.Text = "（通し頁："
        Me.Label5.Top = 0.5629922!
        Me.Label5.Width = 0.75!
        '
        'Label6
        '
        Me.Label6.Height = 0.1381944!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.08188977!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: left"
        Me.Label6.Text = "別記様式第12号（システム用）"
        Me.Label6.Top = -2.910383E-11!
        Me.Label6.Width = 2.583333!
        '
        'Label7
        '
        Me.Label7.Height = 0.2519685!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 0.08188977!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 16pt; font-weight: bold; text-al" & _
            "ign: center"
        Me.Label7.Text = "個 人 別 調 書"
        Me.Label7.Top = 0.2295276!
        Me.Label7.Width = 6.665355!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape1, Me.Shape2, Me.TextBox1, Me.TextBox2, Me.Label1, Me.TextBox3, Me.TextBox4, Me.Label2, Me.TextBox5, Me.Shape3, Me.Label3, Me.TextBox6})
        Me.GroupFooter1.Height = 1.346457!
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.GroupFooter1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
        Me.GroupFooter1.PrintAtBottom = True
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.Color.White
        Me.Shape1.Height = 1.065972!
        Me.Shape1.Left = 0.08188977!
        Me.Shape1.LineWeight = 2.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = 9.999999!
        Me.Shape1.Top = 0.08188977!
        Me.Shape1.Width = 4.0!
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.Color.White
        Me.Shape2.Height = 0.4166667!
        Me.Shape2.Left = 5.373557!
        Me.Shape2.LineWeight = 2.0!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = 9.999999!
        Me.Shape2.Top = 0.6652229!
        Me.Shape2.Width = 1.375!
        '
        'TextBox1
        '
        Me.TextBox1.CanGrow = False
        Me.TextBox1.DataField = "[@差額請求_差額]"
        Me.TextBox1.Height = 0.1614173!
        Me.TextBox1.Left = 2.821654!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.TextBox1.Text = "差額請求差額"
        Me.TextBox1.Top = 0.3527559!
        Me.TextBox1.Width = 1.166667!
        '
        'TextBox2
        '
        Me.TextBox2.CanGrow = False
        Me.TextBox2.DataField = "団員番号"
        Me.TextBox2.Height = 0.1614173!
        Me.TextBox2.Left = 6.092126!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: right; ddo-char" & _
            "-set: 1"
        Me.TextBox2.Text = "団員番号"
        Me.TextBox2.Top = 0.4984252!
        Me.TextBox2.Width = 0.6666667!
        '
        'Label1
        '
        Me.Label1.Height = 0.1614173!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 5.446851!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Label1.Text = "基金使用欄"
        Me.Label1.Top = 0.8629922!
        Me.Label1.Width = 0.9027778!
        '
        'TextBox3
        '
        Me.TextBox3.CanGrow = False
        Me.TextBox3.DataField = "[@差額請求_支払額]"
        Me.TextBox3.Height = 0.1614173!
        Me.TextBox3.Left = 1.321654!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.TextBox3.Text = "差額請求支払額"
        Me.TextBox3.Top = 0.3527559!
        Me.TextBox3.Width = 1.444488!
        '
        'TextBox4
        '
        Me.TextBox4.CanGrow = False
        Me.TextBox4.DataField = "印刷日"
        Me.TextBox4.Height = 0.1614173!
        Me.TextBox4.Left = 3.998425!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 8pt; text-align: right"
        Me.TextBox4.Text = "印刷日"
        Me.TextBox4.Top = 1.196457!
        Me.TextBox4.Width = 2.75!
        '
        'Label2
        '
        Me.Label2.Height = 0.1102362!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 5.363386!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "color: Black; font-family: ＭＳ 明朝; font-size: 6pt; text-align: left"
        Me.Label2.Text = "（当欄は使用しないで下さい。）"
        Me.Label2.Top = 0.6964567!
        Me.Label2.Width = 1.346457!
        '
        'TextBox5
        '
        Me.TextBox5.CanGrow = False
        Me.TextBox5.DataField = "[@差額請求]"
        Me.TextBox5.Height = 0.1614173!
        Me.TextBox5.Left = 0.238189!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.TextBox5.Text = "［差額請求］"
        Me.TextBox5.Top = 0.3527559!
        Me.TextBox5.Width = 0.8750659!
        '
        'Shape3
        '
        Me.Shape3.BackColor = System.Drawing.Color.White
        Me.Shape3.Height = 0.2118056!
        Me.Shape3.Left = 6.456891!
        Me.Shape3.LineWeight = 0.0!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = 9.999999!
        Me.Shape3.Top = 0.8318897!
        Me.Shape3.Width = 0.1666667!
        '
        'Label3
        '
        Me.Label3.Height = 0.1614173!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.1133858!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "color: Black; font-family: ＭＳ 明朝; text-align: left"
        Me.Label3.Text = "備考："
        Me.Label3.Top = 0.1129921!
        Me.Label3.Width = 0.8333333!
        '
        'TextBox6
        '
        Me.TextBox6.CanGrow = False
        Me.TextBox6.DataField = "[@団員毎_頁]"
        Me.TextBox6.Height = 0.1614173!
        Me.TextBox6.Left = 2.883858!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Style = "color: Black; font-family: ＭＳ 明朝; text-align: right"
        Me.TextBox6.Text = "団員毎頁"
        Me.TextBox6.Top = 0.9464567!
        Me.TextBox6.Width = 1.166667!
        '
        'R_個人別調書
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5905512!
        Me.PageSettings.Margins.Left = 0.7874016!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 6.889764!
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt" & _
                    "; color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txt勤務6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt準則外階級名1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務月6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt差引月1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算理由名2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基礎階級名6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算月4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算月計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt死亡退職号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務年4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt準則外階級名6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基礎階級名7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務年5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt請求額, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt準則外階級名5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt請求額2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt続柄氏名1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt準則外階級名4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至除算期間3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自除算期間4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算年2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算理由名4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算年計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt直近退職年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算理由名3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基礎階級名4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務月4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt死亡退職続柄1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt差引年1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務年3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務年7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基礎階級名1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務年1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt所属, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算年1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt消防団名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至除算期間2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt差引月2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至除算期間1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自除算期間2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt生年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務年計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算理由名1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt死亡退職, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt請求基礎階級名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt支給前歴, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算年4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基礎階級名5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務月8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt死亡退職続柄2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務月3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務月7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算月1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基礎階級名2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt氏名漢字, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自除算期間3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt差引年2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt準則外階級名8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務月1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基礎階級名3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算月3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至除算期間4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt準則外階級名2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基礎階級名8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算月2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt団体名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務年6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務月計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt再入2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt続柄氏名2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt除算年3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt至勤務期間6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務年8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt準則外階級名3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務年2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務月5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt準則外階級名7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt直近退職年月日2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自勤務期間4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt勤務月2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt自除算期間1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
