' Feeds an ActiveReports section report one record at a time from the class-level DataTable dt,
' using the class-level counter rowIndex as the cursor. Each FetchData call copies the raw columns
' of row rowIndex into report fields and builds display strings for the bracketed "[@...]" fields:
' "～" separators, 年 and 月 suffixes, bracketed markers, and amounts in thousands with digit
' grouping. rowIndex moves forward only after a row's fields are all written, and EOF is signalled
' once it reaches the row count. Exceptions are passed back out to the report engine.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class R_個人別調書
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' The report engine raises FetchData again and again until the handler sets EOF to True. Each
    ''' call that sets EOF to False supplies exactly one record.
    ''' </summary>
    Private Sub R_個人別調書_FetchData(ByVal sender As Object, ByVal eArgs As GrapeCity.ActiveReports.SectionReport.FetchEventArgs) Handles Me.FetchData
        Dim row As DataRow = Nothing
        Try
            ' When rowIndex equals the row count, for example 3 with three rows, control goes to
            ' the Else branch and the report ends. With an empty table the first call ends it, so
            ' no record is produced.
            If rowIndex < dt.Rows.Count Then
                '---------------
                row = dt.Rows(rowIndex)
                '----------

                ' フィールドへの値セット
                Fields("印刷日").Value = row("印刷日")

                ' Plain columns are copied unchanged, so a DBNull value reaches the field as
                ' DBNull rather than as an empty string.
                Fields("基礎階級名1").Value = row("基礎階級名1")
                Fields("基礎階級名2").Value = row("基礎階級名2")
                Fields("基礎階級名3").Value = row("基礎階級名3")
                Fields("基礎階級名4").Value = row("基礎階級名4")
                Fields("基礎階級名5").Value = row("基礎階級名5")
                Fields("基礎階級名6").Value = row("基礎階級名6")
                Fields("基礎階級名7").Value = row("基礎階級名7")
                Fields("基礎階級名8").Value = row("基礎階級名8")

                '勤務年月等（～：ページ作成時にフィールドに直接入れる）
                Fields("[@勤務_～1]").Value = IIf(IsDBNull(row("自勤務期間1")) OrElse row("自勤務期間1") = "", "", "～")
                Fields("[@勤務_～2]").Value = IIf(IsDBNull(row("自勤務期間2")) OrElse row("自勤務期間2") = "", "", "～")
                Fields("[@勤務_～3]").Value = IIf(IsDBNull(row("自勤務期間3")) OrElse row("自勤務期間3") = "", "", "～")
                Fields("[@勤務_～4]").Value = IIf(IsDBNull(row("自勤務期間4")) OrElse row("自勤務期間4") = "", "", "～")
                Fields("[@勤務_～5]").Value = IIf(IsDBNull(row("自勤務期間5")) OrElse row("自勤務期間5") = "", "", "～")
                Fields("[@勤務_～6]").Value = IIf(IsDBNull(row("自勤務期間6")) OrElse row("自勤務期間6") = "", "", "～")
                Fields("[@勤務_～7]").Value = IIf(IsDBNull(row("自勤務期間7")) OrElse row("自勤務期間7") = "", "", "～")
                Fields("[@勤務_～8]").Value = IIf(IsDBNull(row("自勤務期間8")) OrElse row("自勤務期間8") = "", "", "～")
                '勤務月
                Fields("[@勤務_月1]").Value = IIf(IsDBNull(row("自勤務期間1")) OrElse row("自勤務期間1") = "", "", row("勤務月数1") & "月")
                Fields("[@勤務_月2]").Value = IIf(IsDBNull(row("自勤務期間2")) OrElse row("自勤務期間2") = "", "", row("勤務月数2") & "月")
                Fields("[@勤務_月3]").Value = IIf(IsDBNull(row("自勤務期間3")) OrElse row("自勤務期間3") = "", "", row("勤務月数3") & "月")
                Fields("[@勤務_月4]").Value = IIf(IsDBNull(row("自勤務期間4")) OrElse row("自勤務期間4") = "", "", row("勤務月数4") & "月")
                Fields("[@勤務_月5]").Value = IIf(IsDBNull(row("自勤務期間5")) OrElse row("自勤務期間5") = "", "", row("勤務月数5") & "月")
                Fields("[@勤務_月6]").Value = IIf(IsDBNull(row("自勤務期間6")) OrElse row("自勤務期間6") = "", "", row("勤務月数6") & "月")
                Fields("[@勤務_月7]").Value = IIf(IsDBNull(row("自勤務期間7")) OrElse row("自勤務期間7") = "", "", row("勤務月数7") & "月")
                Fields("[@勤務_月8]").Value = IIf(IsDBNull(row("自勤務期間8")) OrElse row("自勤務期間8") = "", "", row("勤務月数8") & "月")
                ' The totals are gated on the total column itself, not on any period start, so a
                ' total can print even when every period line is blank.
                Fields("[@勤務_月計]").Value = IIf(IsDBNull(row("勤務月数計")) OrElse row("勤務月数計") = "", "", row("勤務月数計") & "月")

                '勤務年
                Fields("[@勤務_年1]").Value = IIf(IsDBNull(row("自勤務期間1")) OrElse row("自勤務期間1") = "", "", row("勤務年数1") & "年")
                Fields("[@勤務_年2]").Value = IIf(IsDBNull(row("自勤務期間2")) OrElse row("自勤務期間2") = "", "", row("勤務年数2") & "年")
                Fields("[@勤務_年3]").Value = IIf(IsDBNull(row("自勤務期間3")) OrElse row("自勤務期間3") = "", "", row("勤務年数3") & "年")
                Fields("[@勤務_年4]").Value = IIf(IsDBNull(row("自勤務期間4")) OrElse row("自勤務期間4") = "", "", row("勤務年数4") & "年")
                Fields("[@勤務_年5]").Value = IIf(IsDBNull(row("自勤務期間5")) OrElse row("自勤務期間5") = "", "", row("勤務年数5") & "年")
                Fields("[@勤務_年6]").Value = IIf(IsDBNull(row("自勤務期間6")) OrElse row("自勤務期間6") = "", "", row("勤務年数6") & "年")
                Fields("[@勤務_年7]").Value = IIf(IsDBNull(row("自勤務期間7")) OrElse row("自勤務期間7") = "", "", row("勤務年数7") & "年")
                Fields("[@勤務_年8]").Value = IIf(IsDBNull(row("自勤務期間8")) OrElse row("自勤務期間8") = "", "", row("勤務年数8") & "年")
                Fields("[@勤務_年計]").Value = IIf(IsDBNull(row("勤務年数計")) OrElse row("勤務年数計") = "", "", row("勤務年数計") & "年")

                '差引
                Fields("[@差引_月]").Value = IIf(IsDBNull(row("請求基礎勤務月数")) OrElse row("請求基礎勤務月数") = "", "", row("請求基礎勤務月数") & "月")
                Fields("[@差引_年]").Value = IIf(IsDBNull(row("請求基礎勤務年数")) OrElse row("請求基礎勤務年数") = "", "", row("請求基礎勤務年数") & "年")
                '差額請求
                Fields("[@差額請求]").Value = IIf(CBool(row("差額請求フラグ")), "［差額請求］", "")
                If CBool(row("差額請求フラグ")) Then
                    Fields("[@差額請求_差額]").Value = "差額　" & CInt(row("差額金額")).ToString("#,0") & "千円"
                Else
                    Fields("[@差額請求_差額]").Value = ""
                End If
                If CBool(row("差額請求フラグ")) Then
                    ' This uses the same flag test and format as the 差額 line, so both lines print
                    ' or both are blank.
                    Fields("[@差額請求_支払額]").Value = "既支払額　" & CInt(row("既支給額")).ToString("#,0") & "千円"
                Else
                    Fields("[@差額請求_支払額]").Value = ""
                End If
                '再入団
                Fields("[@再入フラグ1]").Value = IIf(CBool(row("再入団フラグ1")), "再", "")
                Fields("[@再入フラグ2]").Value = IIf(CBool(row("再入団フラグ2")), "再", "")
                Fields("[@再入フラグ3]").Value = IIf(CBool(row("再入団フラグ3")), "再", "")
                Fields("[@再入フラグ4]").Value = IIf(CBool(row("再入団フラグ4")), "再", "")
                Fields("[@再入フラグ5]").Value = IIf(CBool(row("再入団フラグ5")), "再", "")
                Fields("[@再入フラグ6]").Value = IIf(CBool(row("再入団フラグ6")), "再", "")
                Fields("[@再入フラグ7]").Value = IIf(CBool(row("再入団フラグ7")), "再", "")
                Fields("[@再入フラグ8]").Value = IIf(CBool(row("再入団フラグ8")), "再", "")
                '支給前歴
                Fields("[@支給前歴]").Value = IIf(IsDBNull(row("直近退職年月日")) OrElse row("直近退職年月日") = "", "", "［支給前歴］")
                '死亡退職
                Fields("[@死亡退職]").Value = IIf(IsDBNull(row("号")), "", "［死亡退職］")
                If IsDBNull(row("号")) Then
                    Fields("[@死亡退職_号]").Value = ""
                Else
                    Fields("[@死亡退職_号]").Value = "5条1項" & row("号").ToString & "号該当"
                End If
                ' A relationship name is wrapped in full-width parentheses only when it is
                ' present. Otherwise the field is "".
                Fields("[@死亡退職_続柄1]").Value = IIf(
                                        IsDBNull(row("続柄名1")) OrElse row("続柄名1") = "",
                                                                "",
                                                                "（" & row("続柄名1") & "）")
                Fields("[@死亡退職_続柄2]").Value = IIf(
                                        IsDBNull(row("続柄名2")) OrElse row("続柄名2") = "",
                                                                "",
                                                                "（" & row("続柄名2") & "）")
                '	頁タイトル部分費全部
                Fields("氏名カナ").Value = row("氏名カナ")
                Fields("氏名漢字").Value = row("氏名漢字")
                '	履歴、勤務欄（タテ）部分費全部
                Fields("至勤務期間1").Value = row("至勤務期間1")
                Fields("至勤務期間2").Value = row("至勤務期間2")
                Fields("至勤務期間3").Value = row("至勤務期間3")
                Fields("至勤務期間4").Value = row("至勤務期間4")
                Fields("至勤務期間5").Value = row("至勤務期間5")
                Fields("至勤務期間6").Value = row("至勤務期間6")
                Fields("至勤務期間7").Value = row("至勤務期間7")
                Fields("至勤務期間8").Value = row("至勤務期間8")
                Fields("至除算期間1").Value = row("至除算期間1")
                Fields("至除算期間2").Value = row("至除算期間2")
                Fields("至除算期間3").Value = row("至除算期間3")
                Fields("至除算期間4").Value = row("至除算期間4")
                Fields("自勤務期間1").Value = row("自勤務期間1")
                Fields("自勤務期間2").Value = row("自勤務期間2")
                Fields("自勤務期間3").Value = row("自勤務期間3")
                Fields("自勤務期間4").Value = row("自勤務期間4")
                Fields("自勤務期間5").Value = row("自勤務期間5")
                Fields("自勤務期間6").Value = row("自勤務期間6")
                Fields("自勤務期間7").Value = row("自勤務期間7")
                Fields("自勤務期間8").Value = row("自勤務期間8")
                Fields("自除算期間1").Value = row("自除算期間1")
                Fields("自除算期間2").Value = row("自除算期間2")
                Fields("自除算期間3").Value = row("自除算期間3")
                Fields("自除算期間4").Value = row("自除算期間4")
                Fields("準則外階級名1").Value = row("準則外階級名1")
                Fields("準則外階級名2").Value = row("準則外階級名2")
                Fields("準則外階級名3").Value = row("準則外階級名3")
                Fields("準則外階級名4").Value = row("準則外階級名4")
                Fields("準則外階級名5").Value = row("準則外階級名5")
                Fields("準則外階級名6").Value = row("準則外階級名6")
                Fields("準則外階級名7").Value = row("準則外階級名7")
                Fields("準則外階級名8").Value = row("準則外階級名8")
                Fields("所属").Value = row("所属")
                '除算年月等（～：ページ作成時にフィールドに直接入れる）
                Fields("[@除算_～1]").Value = IIf(IsDBNull(row("自除算期間1")) OrElse row("自除算期間1") = "", "", "～")
                Fields("[@除算_～2]").Value = IIf(IsDBNull(row("自除算期間2")) OrElse row("自除算期間2") = "", "", "～")
                Fields("[@除算_～3]").Value = IIf(IsDBNull(row("自除算期間3")) OrElse row("自除算期間3") = "", "", "～")
                Fields("[@除算_～4]").Value = IIf(IsDBNull(row("自除算期間4")) OrElse row("自除算期間4") = "", "", "～")
                '除算月
                Fields("[@除算_月1]").Value = IIf(IsDBNull(row("自除算期間1")) OrElse row("自除算期間1") = "", "", row("除算月数1") & "月")
                Fields("[@除算_月2]").Value = IIf(IsDBNull(row("自除算期間2")) OrElse row("自除算期間2") = "", "", row("除算月数2") & "月")
                Fields("[@除算_月3]").Value = IIf(IsDBNull(row("自除算期間3")) OrElse row("自除算期間3") = "", "", row("除算月数3") & "月")
                Fields("[@除算_月4]").Value = IIf(IsDBNull(row("自除算期間4")) OrElse row("自除算期間4") = "", "", row("除算月数4") & "月")
                Fields("[@除算_月計]").Value = IIf(IsDBNull(row("除算月数計")) OrElse row("除算月数計") = "", "", row("除算月数計") & "月")

                '除算年
                Fields("[@除算_年1]").Value = IIf(IsDBNull(row("自除算期間1")) OrElse row("自除算期間1") = "", "", row("除算年数1") & "年")
                Fields("[@除算_年2]").Value = IIf(IsDBNull(row("自除算期間2")) OrElse row("自除算期間2") = "", "", row("除算年数2") & "年")
                Fields("[@除算_年3]").Value = IIf(IsDBNull(row("自除算期間3")) OrElse row("自除算期間3") = "", "", row("除算年数3") & "年")
                Fields("[@除算_年4]").Value = IIf(IsDBNull(row("自除算期間4")) OrElse row("自除算期間4") = "", "", row("除算年数4") & "年")
                Fields("[@除算_年計]").Value = IIf(IsDBNull(row("除算年数計")) OrElse row("除算年数計") = "", "", row("除算年数計") & "年")
                Fields("除算理由名1").Value = row("除算理由名1")
                Fields("除算理由名2").Value = row("除算理由名2")
                Fields("除算理由名3").Value = row("除算理由名3")
                Fields("除算理由名4").Value = row("除算理由名4")
                Fields("消防団名").Value = row("消防団名")
                Fields("生年月日").Value = row("生年月日")

                ' The amount and its separate unit field are both empty when 請求額 is DBNull.
                ' Otherwise, 15000 gives "15,000" with "千円" beside it.
                If IsDBNull(row("請求額")) Then
                    Fields("請求額").Value = ""
                Else
                    Fields("請求額").Value = CInt(row("請求額")).ToString("#,0")
                End If
                ' The unit test matches the amount test above, so the unit never prints without an
                ' amount.
                Fields("[@請求額]").Value = IIf(IsDBNull(row("請求額")), "", "千円")
                Fields("請求基礎階級名").Value = row("請求基礎階級名")

                Fields("続柄氏名1").Value = row("続柄氏名1")
                Fields("続柄氏名2").Value = row("続柄氏名2")
                Fields("団員番号").Value = row("団員番号")

                ' PadLeft(2) right-aligns each number in two characters: 3 total pages on page 1
                ' gives "（ 3枚中 1枚目）". Three-digit values are not cut and simply widen the text. A
                ' DBNull in either page column makes CInt throw.
                Fields("[@団員毎_頁]").Value = "（" & CInt(row("団員総ページ")).ToString.PadLeft(2) & "枚中" & CInt(row("団員ページ")).ToString.PadLeft(2) & "枚目）"
                Fields("団体名").Value = row("団体名")
                Fields("直近退職年月日").Value = row("直近退職年月日")
                Fields("[@直近退職年月日]").Value = IIf(IsDBNull(row("直近退職年月日")) OrElse row("直近退職年月日") = "", "", "直近退職年月日：")

                ' The running page number comes straight from the data and is not worked out from
                ' rowIndex.
                Fields("通しページ").Value = row("通しページ")

                '---------------
                eArgs.EOF = False  ' Trueだとレポートの終わり
                ' The cursor moves forward only after every field of the row is set. If a
                ' conversion throws partway through, rowIndex still points at the failing row.
                rowIndex += 1
            Else
                ' rowIndex is left equal to the row count, so a further run on the same instance
                ' ends at once unless rowIndex is set back to 0.
                eArgs.EOF = True ' Trueだとレポートの終わり
            End If
        Catch ex As Exception
            ' No recovery is attempted. A missing column name or a failed CBool or CInt conversion
            ' ends the fetch with the exception.
            Throw ex
        End Try

    End Sub

End Class
