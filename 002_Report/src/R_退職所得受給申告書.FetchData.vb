' Feeds the report one record at a time from the DataTable dt. ReportStart resets rowIndex to 0.
' Each FetchData call copies row rowIndex into the report's Fields, fills the 特定期間 fields from
' 退職年月日 and 勤務年数, and advances rowIndex. ReportEnd disposes dt.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class R_退職所得受給申告書
	Inherits SectionReport

	''' <summary>
	''' The report raises FetchData once per record. rowIndex is checked against dt.Rows.Count
	''' before any read, so an empty dt sets EOF on the first call and the report gets no detail
	''' records.
	''' </summary>
	Private Sub R_退職所得受給申告書_FetchData(sender As Object, eArgs As FetchEventArgs) Handles Me.FetchData
		Dim rec As DataRow = Nothing
		Try
			If rowIndex < dt.Rows.Count Then
				rec = dt.Rows(rowIndex)

				Me.Fields("勤務年数").Value = rec.Item("勤務年数")
				Me.Fields("作成年度").Value = rec.Item("作成年度")
				Me.Fields("支払者所在地１").Value = rec.Item("支払者所在地１")
				Me.Fields("支払者所在地２").Value = rec.Item("支払者所在地２")
				Me.Fields("支払者団体名称").Value = rec.Item("支払者団体名称")
				Me.Fields("支払者郵便番号").Value = rec.Item("支払者郵便番号")
                Me.Fields("至勤務期間").Value = rec.Item("至勤務期間")
                Me.Fields("自勤務期間").Value = rec.Item("自勤務期間")
				Me.Fields("退職年月日").Value = rec.Item("退職年月日")
                Me.Fields("団員住所1").Value = rec.Item("団員住所1")
                Me.Fields("団員住所2").Value = rec.Item("団員住所2")
                Me.Fields("団員郵便番号").Value = rec.Item("団員郵便番号")
                Me.Fields("団員氏名").Value = rec.Item("団員氏名")
				' A blank 退職年月日 always marks 特定期間無. Otherwise 勤務年数 decides: 3 copies 自/至勤務期間 and
				' 勤務年数 into the 特定 fields and marks 特定期間有 with ○. 6 blanks them and marks 特定期間無.
				' Exactly 5 takes the Else branch, so it counts as 特定期間有.
				If rec.Item("退職年月日") <> "" Then
					If CInt(rec.Item("勤務年数")) > 5 Then
						Me.Fields("自特定勤務期間").Value = ""
						Me.Fields("至特定勤務期間").Value = ""
						Me.Fields("役員勤務年数").Value = ""
						Me.Fields("特定期間有").Value = ""
						Me.Fields("特定期間無").Value = "○"
					Else
                        Me.Fields("自特定勤務期間").Value = rec.Item("自勤務期間")
                        Me.Fields("至特定勤務期間").Value = rec.Item("至勤務期間")
						Me.Fields("役員勤務年数").Value = rec.Item("勤務年数")
						Me.Fields("特定期間有").Value = "○"
						Me.Fields("特定期間無").Value = ""
					End If
				Else
					Me.Fields("自特定勤務期間").Value = ""
					Me.Fields("至特定勤務期間").Value = ""
					Me.Fields("役員勤務年数").Value = ""
					Me.Fields("特定期間有").Value = ""
					Me.Fields("特定期間無").Value = "○"
				End If
				' EOF False hands the Fields just set to the report as one record; rowIndex moves
				' on only after that, so the next call reads the next row.
				eArgs.EOF = False
				rowIndex += 1
			Else
				eArgs.EOF = True
			End If

		Catch ex As System.Exception
			Throw ex
		End Try
	End Sub

	''' <summary>
	''' dt is Nothing after this, so running the same instance again would fail at the row check
	''' unless dt is assigned again.
	''' </summary>
	Private Sub R_退職所得受給申告書_ReportEnd(sender As Object, e As EventArgs) Handles Me.ReportEnd
		Try
			If dt IsNot Nothing Then
				dt.Dispose()
				dt = Nothing
			End If
		Catch ex As System.Exception
			Throw ex
		End Try
	End Sub

	''' <summary>
	''' This reset lets each run start at the first row of dt.
	''' </summary>
	Private Sub R_退職所得受給申告書_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
		rowIndex = 0
	End Sub
End Class
