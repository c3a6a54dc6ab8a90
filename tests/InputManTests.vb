Imports System.Reflection

''' <summary>
''' Japanese-era dates through the program's own JpnFormat/UnJpnFormat (bas共通処理, which build a date box
''' from their format strings) and through a screen's date-range check, with the dates typed as era text.
''' </summary>
Public Class InputManTests

    Private Shared ReadOnly Prog As Assembly = GetType(請求システム.MdbAccess).Assembly
    Private Shared ReadOnly Bas As Type = Prog.GetType("請求システム.bas共通処理")

    ''' <summary>Calls bas共通処理.<name>(value, strFmt, strUnFmt), the overload chosen by the value's declared type.</summary>
    Private Shared Function Call_(name As String, valueType As Type, value As Object, fmt As String, unFmt As String) As String
        Return Bas.GetMethod(name, {valueType, GetType(String), GetType(String)}).Invoke(Nothing, {value, fmt, unFmt})
    End Function

    <Fact>
    Public Sub JpnFormat_WritesTheEraOnBothSidesOfEachEraChange()
        Dim cases = {({#1/7/1989#, "昭和64年1月7日", "S64/01/07"}),
                     ({#1/8/1989#, "平成1年1月8日", "H01/01/08"}),
                     ({#4/30/2019#, "平成31年4月30日", "H31/04/30"}),
                     ({#5/1/2019#, "令和1年5月1日", "R01/05/01"})}
        For Each c In cases
            Assert.Equal(c(1), Call_("JpnFormat", GetType(Date), c(0), "yyyy/MM/dd", "ggge年M月d日"))
            Assert.Equal(c(2), Call_("JpnFormat", GetType(Date), c(0), "yyyy/MM/dd", "gee/MM/dd"))
        Next
        ' The print timestamp keeps its time; the fiscal-year label pads nothing.
        Assert.Equal("平成22年4月1日 14時5分", Call_("JpnFormat", GetType(Date), #4/1/2010 2:05:00 PM#, "yyyy/MM/dd HH:mm:ss", "ggge年M月d日 H時m分"))
        Assert.Equal("令和2年度", Call_("JpnFormat", GetType(Date), #4/1/2020#, "yyyy/MM/dd", "ggge年度"))
    End Sub

    <Fact>
    Public Sub UnJpnFormat_ReadsEraTextBackToWesternDates()
        Assert.Equal("2019/04/30", Call_("UnJpnFormat", GetType(String), "H31/04/30", "gee/MM/dd", "yyyy/MM/dd"))
        Assert.Equal("5/1/2019", Call_("UnJpnFormat", GetType(String), "R01/05/01", "gee/MM/dd", "M/d/yyyy"))
        Assert.Equal("198901", Call_("UnJpnFormat", GetType(Date), #1/8/1989#, "yyyy/MM/dd", "yyyyMM"))
        ' Text that is no date comes back as it is.
        Assert.Equal("未定", Call_("UnJpnFormat", GetType(String), "未定", "gee/MM/dd", "yyyy/MM/dd"))
    End Sub

    <Fact>
    Public Sub JpnFormat_EmptyDateGivesEmptyText_AndADateBeforeTheErasItsShortDate()
        Assert.Equal("", Call_("JpnFormat", GetType(Object), Nothing, "yyyy/MM/dd", "ggge年M月d日"))
        Assert.Equal("", Call_("JpnFormat", GetType(Object), DBNull.Value, "yyyy/MM/dd", "ggge年M月d日"))
        ' No era before Meiji: the era fields can't be filled, so the short date is returned.
        Assert.Equal(#1/1/1800#.ToShortDateString(), Call_("JpnFormat", GetType(Date), #1/1/1800#, "yyyy/MM/dd", "ggge年M月d日"))
    End Sub

    <Fact>
    Public Sub RetirementDateRange_TypedAsEraText_IsCheckedBeforeTheSearch()
        ' Screen 3.1 (名簿在職) searching a brigade file (a copy of the template) by retirement date, the range typed
        ' in era text across the Heisei/Reiwa change.
        NewBrigadeFile("inputman_test.accdb")
        請求システム.gstr消防団コード = "1"
        Dim f As Object = New 請求システム.frm3011名簿在職()
        Dim search = Sub() f.GetType().GetMethod("cmd_検索_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
        Try
            f._chk_検索_5.CheckState = CheckState.Checked
            f._imdte_退職年月日_0.Text = "R01/05/01"
            f._imdte_退職年月日_1.Text = "H31/04/30"
            Assert.Equal(#5/1/2019#, f._imdte_退職年月日_0.Value)
            search()
            Assert.Equal("至年月日は、自年月日以降の日付を入力して下さい。", f.lbl_メッセージ.Text)
            ' An empty end date takes the start date, and the search runs.
            f._imdte_退職年月日_1.Value = Nothing
            search()
            Assert.Equal(#5/1/2019#, f._imdte_退職年月日_1.Value)
            Assert.Equal("検索件数 0件です。", f.lbl_メッセージ.Text)
        Finally
            f.Dispose()
            請求システム.gstr消防団DB名称 = "" : 請求システム.gstr消防団コード = ""
            File.Delete(Path.Combine(New 請求システム.MdbAccess().DBPath, "inputman_test.accdb"))
        End Try
    End Sub

End Class
