' Fills a ActiveReports section report with one firefighter record per detail pass, taking the
' records from the class's `dt` table. The FetchData handler reads the row at the `rowIndex` field
' and copies its columns into the report's named Fields. Some values are turned into display text:
' unit and marker labels, formatted amounts, a death-retirement clause line, and bracketed
' relation names. It then advances `rowIndex` and reports EOF once the table is used up. `dt` must
' be loaded and `rowIndex` must point at the first row to print before the report runs, because
' the handler reads and changes both.
Partial Public Class R_個人別消防団員名簿
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' FetchDataイベント
    ''' </summary>
    Private Sub R_個人別消防団員名簿_FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs) Handles Me.FetchData

        Dim row As DataRow = Nothing
        Try

            '次のデータがある場合
            If rowIndex < dt.Rows.Count Then

                ' `rowIndex` is below `Rows.Count` here, so this indexer always finds a row; the
                ' columns read below must all exist in `dt`, or the lookup throws.
                row = dt.Rows(rowIndex)

                ' Plain columns are copied unchanged, so a DBNull in the table reaches the Field
                ' as DBNull, and the layout decides how it shows.
                Fields("メモ").Value = row("メモ")
                Fields("メモ10").Value = row("メモ10")
                Fields("メモ11").Value = row("メモ11")
                Fields("メモ12").Value = row("メモ12")
                Fields("メモ2").Value = row("メモ2")
                Fields("メモ3").Value = row("メモ3")
                Fields("メモ4").Value = row("メモ4")
                Fields("メモ5").Value = row("メモ5")
                Fields("メモ6").Value = row("メモ6")
                Fields("メモ7").Value = row("メモ7")
                Fields("メモ8").Value = row("メモ8")
                Fields("メモ9").Value = row("メモ9")
                Fields("印刷日").Value = row("印刷日")
                Fields("階級1").Value = row("階級1")
                Fields("階級2").Value = row("階級2")
                Fields("階級3").Value = row("階級3")
                Fields("階級4").Value = row("階級4")
                Fields("階級5").Value = row("階級5")
                Fields("階級6").Value = row("階級6")
                Fields("階級7").Value = row("階級7")
                Fields("階級8").Value = row("階級8")
                Fields("階級名").Value = row("階級名")
                Fields("基本階級1").Value = row("基本階級1")
                Fields("基本階級2").Value = row("基本階級2")
                Fields("基本階級3").Value = row("基本階級3")
                Fields("基本階級4").Value = row("基本階級4")
                Fields("基本階級5").Value = row("基本階級5")
                Fields("基本階級6").Value = row("基本階級6")
                Fields("基本階級7").Value = row("基本階級7")
                Fields("基本階級8").Value = row("基本階級8")
                Fields("勤務月数1").Value = row("勤務月数1")
                Fields("勤務月数2").Value = row("勤務月数2")
                ' Each marker Field gets "至" only when the matching period text is present; null
                ' or empty gives "", so no stray marker appears beside a blank row. The DBNull
                ' test comes first, and OrElse skips the string comparison when that test
                ' succeeds.
                Fields("勤務至1").Value = IIf(IsDBNull(row("至勤務期間1")) OrElse row("至勤務期間1") = "", "", "至")
                Fields("勤務至2").Value = IIf(IsDBNull(row("至勤務期間2")) OrElse row("至勤務期間2") = "", "", "至")
                Fields("勤務至3").Value = IIf(IsDBNull(row("至勤務期間3")) OrElse row("至勤務期間3") = "", "", "至")
                Fields("勤務至4").Value = IIf(IsDBNull(row("至勤務期間4")) OrElse row("至勤務期間4") = "", "", "至")
                Fields("勤務至5").Value = IIf(IsDBNull(row("至勤務期間5")) OrElse row("至勤務期間5") = "", "", "至")
                Fields("勤務至6").Value = IIf(IsDBNull(row("至勤務期間6")) OrElse row("至勤務期間6") = "", "", "至")
                Fields("勤務至7").Value = IIf(IsDBNull(row("至勤務期間7")) OrElse row("至勤務期間7") = "", "", "至")
                Fields("勤務至8").Value = IIf(IsDBNull(row("至勤務期間8")) OrElse row("至勤務期間8") = "", "", "至")
                ' Same rule for the start markers: a `自勤務期間3` of "" or DBNull leaves `勤務自3` blank,
                ' and any other text yields "自".
                Fields("勤務自1").Value = IIf(IsDBNull(row("自勤務期間1")) OrElse row("自勤務期間1") = "", "", "自")
                Fields("勤務自2").Value = IIf(IsDBNull(row("自勤務期間2")) OrElse row("自勤務期間2") = "", "", "自")
                Fields("勤務自3").Value = IIf(IsDBNull(row("自勤務期間3")) OrElse row("自勤務期間3") = "", "", "自")
                Fields("勤務自4").Value = IIf(IsDBNull(row("自勤務期間4")) OrElse row("自勤務期間4") = "", "", "自")
                Fields("勤務自5").Value = IIf(IsDBNull(row("自勤務期間5")) OrElse row("自勤務期間5") = "", "", "自")
                Fields("勤務自6").Value = IIf(IsDBNull(row("自勤務期間6")) OrElse row("自勤務期間6") = "", "", "自")
                Fields("勤務自7").Value = IIf(IsDBNull(row("自勤務期間7")) OrElse row("自勤務期間7") = "", "", "自")
                Fields("勤務自8").Value = IIf(IsDBNull(row("自勤務期間8")) OrElse row("自勤務期間8") = "", "", "自")
                Fields("勤務先").Value = row("勤務先")
                Fields("勤務先電話番号").Value = row("勤務先電話番号")
                Fields("勤務地区分").Value = row("勤務地区分")
                Fields("勤務年数1").Value = row("勤務年数1")
                Fields("勤務年数2").Value = row("勤務年数2")
                ' Each re-entry flag column must hold a value that converts to Boolean, since it
                ' is passed straight to IIf; True prints "再" and False prints nothing.
                Fields("再入フラグ1").Value = IIf(row("再入団フラグ1"), "再", "")
                Fields("再入フラグ2").Value = IIf(row("再入団フラグ2"), "再", "")
                Fields("再入フラグ3").Value = IIf(row("再入団フラグ3"), "再", "")
                Fields("再入フラグ4").Value = IIf(row("再入団フラグ4"), "再", "")
                Fields("再入フラグ5").Value = IIf(row("再入団フラグ5"), "再", "")
                Fields("再入フラグ6").Value = IIf(row("再入団フラグ6"), "再", "")
                Fields("再入フラグ7").Value = IIf(row("再入団フラグ7"), "再", "")
                Fields("再入フラグ8").Value = IIf(row("再入団フラグ8"), "再", "")
                ' Amounts are converted with CInt and shown with thousands separators, so 1234567
                ' becomes "1,234,567". DBNull becomes "" rather than "0".
                If Not IsDBNull(row("支給額1")) Then
                    Fields("支給額1").Value = CInt(row("支給額1")).ToString("#,0")
                Else
                    Fields("支給額1").Value = ""
                End If
                If Not IsDBNull(row("支給額2")) Then
                    Fields("支給額2").Value = CInt(row("支給額2")).ToString("#,0")
                Else
                    Fields("支給額2").Value = ""
                End If
                Fields("支給基礎階級1").Value = row("支給基礎階級1")
                Fields("支給基礎階級2").Value = row("支給基礎階級2")
                ' Unit labels depend only on whether the source value is null, not on its size. A
                ' month count of 0 still gets "月", while a null count leaves both the number and
                ' the label blank.
                Fields("支給月1").Value = IIf(IsDBNull(row("勤務月数1")), "", "月")
                Fields("支給月2").Value = IIf(IsDBNull(row("勤務月数2")), "", "月")
                ' The "千円" suffix follows `支給額1`/`支給額2` by the same null test used for the amount
                ' text above, so the amount and its unit always appear or vanish together.
                Fields("支給千円1").Value = IIf(IsDBNull(row("支給額1")), "", "千円")
                Fields("支給千円2").Value = IIf(IsDBNull(row("支給額2")), "", "千円")
                Fields("支給年1").Value = IIf(IsDBNull(row("勤務年数1")), "", "年")
                Fields("支給年2").Value = IIf(IsDBNull(row("勤務年数2")), "", "年")
                Fields("支給年月日1").Value = row("支給年月日1")
                Fields("支給年月日2").Value = row("支給年月日2")
                ' A positive `号` builds the clause text, so 2 gives "死亡退職  5条 1項 2号該当". A null,
                ' zero or negative value gives "", and OrElse keeps the numeric comparison from
                ' running on DBNull.
                Fields("死亡退職情報").Value = IIf(IsDBNull(row("号")) OrElse row("号") <= 0, "", "死亡退職  5条 1項 " & row("号") & "号該当")
                ' Relation names are wrapped in parentheses only when present, so "父" becomes
                ' "(父)" and a null or empty name prints nothing.
                Fields("死亡退職続柄1").Value = IIf(IsDBNull(row("続柄名1")) OrElse row("続柄名1") = "", "", "(" & row("続柄名1") & ")")
                Fields("死亡退職続柄2").Value = IIf(IsDBNull(row("続柄名2")) OrElse row("続柄名2") = "", "", "(" & row("続柄名2") & ")")
                Fields("氏名").Value = row("氏名")
                Fields("至勤務期間1").Value = row("至勤務期間1")
                Fields("至勤務期間2").Value = row("至勤務期間2")
                Fields("至勤務期間3").Value = row("至勤務期間3")
                Fields("至勤務期間4").Value = row("至勤務期間4")
                Fields("至勤務期間5").Value = row("至勤務期間5")
                Fields("至勤務期間6").Value = row("至勤務期間6")
                Fields("至勤務期間7").Value = row("至勤務期間7")
                Fields("至勤務期間8").Value = row("至勤務期間8")
                Fields("自勤務期間1").Value = row("自勤務期間1")
                Fields("自勤務期間2").Value = row("自勤務期間2")
                Fields("自勤務期間3").Value = row("自勤務期間3")
                Fields("自勤務期間4").Value = row("自勤務期間4")
                Fields("自勤務期間5").Value = row("自勤務期間5")
                Fields("自勤務期間6").Value = row("自勤務期間6")
                Fields("自勤務期間7").Value = row("自勤務期間7")
                Fields("自勤務期間8").Value = row("自勤務期間8")
                Fields("授与年月日1").Value = row("授与年月日1")
                Fields("授与年月日2").Value = row("授与年月日2")
                Fields("授与年月日3").Value = row("授与年月日3")
                Fields("授与年月日4").Value = row("授与年月日4")
                Fields("授与年月日5").Value = row("授与年月日5")
                Fields("授与年月日6").Value = row("授与年月日6")
                Fields("授与年月日7").Value = row("授与年月日7")
                Fields("就業形態").Value = row("就業形態")
                Fields("住所1").Value = row("住所1")
                Fields("住所2").Value = row("住所2")
                Fields("所属分団等").Value = row("所属分団等")
                Fields("消防団名").Value = row("消防団名")
                Fields("職業名").Value = row("職業名")
                ' Gender is always wrapped in square brackets, so "男" becomes "[男]".
                Fields("性別").Value = "[" & row("性別") & "]"
                Fields("生年月日").Value = row("生年月日")
                Fields("続柄氏名1").Value = row("続柄氏名1")
                Fields("続柄氏名2").Value = row("続柄氏名2")
                Fields("退職事由1").Value = row("退職事由1")
                Fields("退職事由2").Value = row("退職事由2")
                Fields("退職年月日1").Value = row("退職年月日1")
                Fields("退職年月日2").Value = row("退職年月日2")
                Fields("団員番号").Value = row("団員番号")
                Fields("団体名").Value = row("団体名")
                Fields("電話番号").Value = row("電話番号")
                Fields("入団年月日1").Value = row("入団年月日1")
                Fields("入団年月日2").Value = row("入団年月日2")
                Fields("年齢").Value = row("年齢")
                Fields("表彰名1").Value = row("表彰名1")
                Fields("表彰名2").Value = row("表彰名2")
                Fields("表彰名3").Value = row("表彰名3")
                Fields("表彰名4").Value = row("表彰名4")
                Fields("表彰名5").Value = row("表彰名5")
                Fields("表彰名6").Value = row("表彰名6")
                Fields("表彰名7").Value = row("表彰名7")
                ' The postal mark is always printed: a null code leaves "〒" alone, and "123-4567"
                ' becomes "〒123-4567".
                Fields("郵便番号").Value = IIf(IsDBNull(row("郵便番号")), "〒", "〒" & row("郵便番号"))
                Fields("ﾌﾘｶﾞﾅ").Value = row("ﾌﾘｶﾞﾅ")

                ' EOF = False tells the report engine that this call supplied a record, so it
                ' renders the detail and raises FetchData again.
                eArgs.EOF = False

                ' Advancing after the Fields are filled makes the next FetchData read the
                ' following row. With three rows, calls read indexes 0, 1 and 2, and the fourth
                ' call ends the data.
                rowIndex += 1

            Else
                ' Reached once `rowIndex` equals the row count; an empty table ends on the first
                ' call and prints no detail records.
                eArgs.EOF = True
            End If

        Catch ex As Exception
            ' Any failure in a column lookup or conversion is raised again to whoever runs the
            ' report, so a bad row stops generation instead of being skipped.
            Throw ex
        End Try
    End Sub

End Class
