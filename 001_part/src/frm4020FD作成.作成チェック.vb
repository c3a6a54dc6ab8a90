' Checks the dates entered on this form before claim data is created, then formats fixed-width
' records for the claim (請求書) and the per-member statement (個人別調書) and writes them to a file.
' ffbln_請求データ作成チェック opens the database, clears earlier highlighting, and checks each date in a
' fixed order: required fields first, then the newest retirement date against the proof date, then
' the dates against each other and against today. At the first failure it colours the form red,
' shows a message, focuses the field and returns False. fbln_チェック decides whether the claim date
' takes part in the checks. The two Sub_Set routines read record structures that must already be
' filled, and write to a file that must already be open under the given file number.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Partial Friend Class frm4020FD作成
	Inherits System.Windows.Forms.Form

    '共通

    '請求書
    '個人別調書

    Private Function ffbln_請求データ作成チェック() As Boolean
        Dim strSQL As String
        ' The connection is closed in the outer Finally, so every Exit Function path and every
        ' exception path disconnects.
        Dim objDB As New MdbAccess
        Dim dt As DataTable = Nothing

        Try
            ' False is set first so that each early Exit Function below reports a failed check
            ' without setting the result again.
            ffbln_請求データ作成チェック = False

            If Not objDB.ConnectCurrentDB(gstr消防団DB名称) Then
                gs_システムエラー処理(lbl_処理名.Text, "ffbln_請求データ作成チェック", True, "")
            End If

            ' Colours are reset to grey before any check, so a field turned red by an earlier run
            ' does not stay red after it has been corrected.
            gs_変更灰色(Me)
            lbl_メッセージ.Text = ""
            ' Refresh repaints the cleared message at once, before the database query below runs.
            lbl_メッセージ.Refresh()

            ' The claim date is required only when fbln_チェック is True; otherwise the claim date is
            ' not looked at anywhere in this method.
            If fbln_チェック AndAlso IsNothing(imdte_請求年月日.Value) Then
                gs_変更赤色(Me)
                lbl_メッセージ.Text = "未入力です。入力して下さい。"
                imdte_請求年月日.Focus()
                Exit Function
            End If

            ' The proof date is always required, whatever fbln_チェック is.
            If IsNothing(imdte_証明年月日.Value) Then
                gs_変更赤色(Me)
                lbl_メッセージ.Text = "未入力です。入力して下さい。"
                imdte_証明年月日.Focus()
                Exit Function
            End If

            Try
                ' Takes the latest retirement date among member rows whose page is 1, so one query
                ' covers all members on that page.
                strSQL = "SELECT max(退職年月日) as 退職 FROM   T_個人別調書団員 WHERE  T_個人別調書団員.団員ページ = 1 "
                dt = objDB.Query(strSQL)
                ' Both dates are compared as zero-padded "yyyy/MM/dd" strings, which sort in date
                ' order. For example, "2023/09/30" < "2023/10/01", so a retirement on 2023/10/01
                ' fails against a proof date of 2023/09/30.
                If VB6Format(dt.Rows(0)("退職"), "yyyy/MM/dd") > VB6Format(imdte_証明年月日.Value, "yyyy/MM/dd") Then
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "証明年月日よりも退職年月日が最新日付のものがあります。修正して下さい。"
                    imdte_証明年月日.Focus()
                    Exit Function
                End If
            Catch ex As Exception
                ' A query or formatting error is rethrown to the outer Catch, which reports it as
                ' a system error and returns False.
                Throw ex
            Finally
                ' The inner Finally releases the DataTable whether the comparison passed, failed
                ' or threw.
                If Not dt Is Nothing Then
                    dt.Dispose()
                End If
                dt = Nothing
            End Try

            ' With the claim date checked, the proof date may equal the claim date but may not
            ' come after it. The focus goes to the claim date field.
            If fbln_チェック And VB6Format(imdte_証明年月日.Value, "yyyy/MM/dd") > VB6Format(imdte_請求年月日.Value, "yyyy/MM/dd") Then
                gs_変更赤色(Me)
                lbl_メッセージ.Text = "証明年月日は請求年月日以前の日付を入力して下さい。"
                imdte_請求年月日.Focus()
                Exit Function
            End If

            ' Only one date is checked against today. Without the claim date, the proof date must
            ' not be in the future. With it, the claim date must not be in the future, and the
            ' proof date already follows because it is no later than the claim date.
            If Not fbln_チェック Then
                If VB6Format(imdte_証明年月日.Value, "yyyy/MM/dd") > VB6Format(Today, "yyyy/MM/dd") Then
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "証明年月日は本日以前の日付を入力して下さい。"
                    imdte_証明年月日.Focus()
                    Exit Function
                End If
            Else
                If VB6Format(imdte_請求年月日.Value, "yyyy/MM/dd") > VB6Format(Today, "yyyy/MM/dd") Then
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "請求年月日は本日以前の日付を入力して下さい。"
                    imdte_請求年月日.Focus()
                    Exit Function
                End If
            End If

            ' This is reached only after every check has passed.
            ffbln_請求データ作成チェック = True

        Catch ex As Exception
            ffbln_請求データ作成チェック = False
            ' Any exception is reported under the name of the method that threw it. The result is
            ' set to False again in case it was already True.
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            ' Disconnect runs on every exit, including the early exits from failed checks.
            objDB.DisConnect()
        End Try
    End Function

    ''' <summary>
    ''' Builds one claim line from the fields of 請求書_REC. intMode 0 stores it in OUT請求書_REC; any
    ''' other value stores it in OUT請求書2_REC. Both modes write the same text.
    ''' </summary>
    Private Sub Sub_Set請求書(ByVal intMode As Integer, ByVal intFileNo As Integer)
        Dim strRec As String

        Try
            strRec = ""
            ' Each field is a Char array turned into a string. The order of these appends sets the
            ' column layout, so moving or resizing one field shifts every column after it.
            strRec &= New String(請求書_REC.識別コード)
            strRec &= New String(請求書_REC.請求書番号)
            strRec &= New String(請求書_REC.作成年月日)
            strRec &= New String(請求書_REC.請求年月日)
            strRec &= New String(請求書_REC.証明年月日)
            strRec &= New String(請求書_REC.請求金額合計)
            strRec &= New String(請求書_REC.請求人数合計)
            strRec &= New String(請求書_REC.差額請求フラグ)
            strRec &= New String(請求書_REC.請求団体コード)
            strRec &= New String(請求書_REC.役職名)
            strRec &= New String(請求書_REC.氏名)
            strRec &= New String(請求書_REC.調書証明団体コード)
            strRec &= New String(請求書_REC.所在地1)
            strRec &= New String(請求書_REC.所在地2)
            strRec &= New String(請求書_REC.名称)
            strRec &= New String(請求書_REC.責任者役職)
            strRec &= New String(請求書_REC.責任者氏名)
            strRec &= New String(請求書_REC.使用区分フラグ副団長)
            strRec &= New String(請求書_REC.使用区分フラグ分団長)
            strRec &= New String(請求書_REC.使用区分フラグ副分団長)
            strRec &= New String(請求書_REC.使用区分フラグ部長)
            strRec &= New String(請求書_REC.使用区分フラグ班長)
            strRec &= New String(請求書_REC.空白)
            strRec &= New String(請求書_REC.空白2)

            If intMode = 0 Then
                ' LSet pads with spaces, or cuts, to exactly the length given by Marshal.SizeOf of
                ' the target structure. For example, 20 characters of fields against a length of
                ' 25 gain 5 trailing spaces.
                strRec = LSet(strRec, Marshal.SizeOf(OUT請求書_REC))
                ' The padded text is also kept as a Char array in the chosen output structure,
                ' beside the line written below.
                OUT請求書_REC.OUT請求書_RECORD = CType(strRec, Char())
            Else
                strRec = LSet(strRec, Marshal.SizeOf(OUT請求書2_REC))
                OUT請求書2_REC.OUT請求書2_RECORD = CType(strRec, Char())
            End If

            ' PrintLine writes the padded text and a line end to the file open under intFileNo.
            ' The caller must have opened that number.
            PrintLine(intFileNo, strRec)

        Catch ex As Exception
            ' Errors are passed to the caller, which decides how to report them and what to do
            ' with the file.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Builds one per-member statement line from 個人別調書_REC in the same way: concatenate, pad to the
    ''' chosen output structure, keep the result, write it. intMode picks the output structure as in
    ''' Sub_Set請求書.
    ''' </summary>
    Private Sub Sub_Set個人別調書(ByVal intMode As Integer, ByVal intFileNo As Integer)
        Dim strRec As String

        Try
            strRec = ""
            ' The layout is a header, the member's identity and claim basis, then eight repeated
            ' service-period groups, their totals, four exclusion-period groups and their totals,
            ' then bank account, address and bereaved-family fields.
            strRec &= New String(個人別調書_REC.請求書番号)
            strRec &= New String(個人別調書_REC.団員総ページ)
            strRec &= New String(個人別調書_REC.団員ページ)
            strRec &= New String(個人別調書_REC.通しページ)
            strRec &= New String(個人別調書_REC.団体名)
            strRec &= New String(個人別調書_REC.消防団名)
            strRec &= New String(個人別調書_REC.所属)
            strRec &= New String(個人別調書_REC.氏名カナ)
            strRec &= New String(個人別調書_REC.氏名漢字)
            strRec &= New String(個人別調書_REC.生年月日)
            strRec &= New String(個人別調書_REC.退職年度)
            strRec &= New String(個人別調書_REC.退職年月日)
            strRec &= New String(個人別調書_REC.直近退職年月日)
            strRec &= New String(個人別調書_REC.請求基礎階級コード)
            strRec &= New String(個人別調書_REC.請求基礎勤務年数)
            strRec &= New String(個人別調書_REC.請求基礎勤務月数)
            strRec &= New String(個人別調書_REC.請求額)
            strRec &= New String(個人別調書_REC.請求年月日)
            strRec &= New String(個人別調書_REC.号)
            strRec &= New String(個人別調書_REC.続柄コード1)
            strRec &= New String(個人別調書_REC.続柄氏名1)
            strRec &= New String(個人別調書_REC.続柄コード2)
            strRec &= New String(個人別調書_REC.続柄氏名2)
            strRec &= New String(個人別調書_REC.差額請求フラグ)
            strRec &= New String(個人別調書_REC.既支給額)
            strRec &= New String(個人別調書_REC.差額金額)
            ' Each service group, numbered 1 to 8, takes the same seven fields in the same order.
            ' Unused groups still add their full field width, so later columns stay in fixed
            ' positions.
            strRec &= New String(個人別調書_REC.再入団フラグ1)
            strRec &= New String(個人別調書_REC.自勤務期間1)
            strRec &= New String(個人別調書_REC.至勤務期間1)
            strRec &= New String(個人別調書_REC.基礎階級コード1)
            strRec &= New String(個人別調書_REC.準則外階級チェック1)
            strRec &= New String(個人別調書_REC.準則外階級名1)
            strRec &= New String(個人別調書_REC.勤務年数1)
            strRec &= New String(個人別調書_REC.勤務月数1)
            strRec &= New String(個人別調書_REC.再入団フラグ2)
            strRec &= New String(個人別調書_REC.自勤務期間2)
            strRec &= New String(個人別調書_REC.至勤務期間2)
            strRec &= New String(個人別調書_REC.基礎階級コード2)
            strRec &= New String(個人別調書_REC.準則外階級チェック2)
            strRec &= New String(個人別調書_REC.準則外階級名2)
            strRec &= New String(個人別調書_REC.勤務年数2)
            strRec &= New String(個人別調書_REC.勤務月数2)
            strRec &= New String(個人別調書_REC.再入団フラグ3)
            strRec &= New String(個人別調書_REC.自勤務期間3)
            strRec &= New String(個人別調書_REC.至勤務期間3)
            strRec &= New String(個人別調書_REC.基礎階級コード3)
            strRec &= New String(個人別調書_REC.準則外階級チェック3)
            strRec &= New String(個人別調書_REC.準則外階級名3)
            strRec &= New String(個人別調書_REC.勤務年数3)
            strRec &= New String(個人別調書_REC.勤務月数3)
            strRec &= New String(個人別調書_REC.再入団フラグ4)
            strRec &= New String(個人別調書_REC.自勤務期間4)
            strRec &= New String(個人別調書_REC.至勤務期間4)
            strRec &= New String(個人別調書_REC.基礎階級コード4)
            strRec &= New String(個人別調書_REC.準則外階級チェック4)
            strRec &= New String(個人別調書_REC.準則外階級名4)
            strRec &= New String(個人別調書_REC.勤務年数4)
            strRec &= New String(個人別調書_REC.勤務月数4)
            strRec &= New String(個人別調書_REC.再入団フラグ5)
            strRec &= New String(個人別調書_REC.自勤務期間5)
            strRec &= New String(個人別調書_REC.至勤務期間5)
            strRec &= New String(個人別調書_REC.基礎階級コード5)
            strRec &= New String(個人別調書_REC.準則外階級チェック5)
            strRec &= New String(個人別調書_REC.準則外階級名5)
            strRec &= New String(個人別調書_REC.勤務年数5)
            strRec &= New String(個人別調書_REC.勤務月数5)
            strRec &= New String(個人別調書_REC.再入団フラグ6)
            strRec &= New String(個人別調書_REC.自勤務期間6)
            strRec &= New String(個人別調書_REC.至勤務期間6)
            strRec &= New String(個人別調書_REC.基礎階級コード6)
            strRec &= New String(個人別調書_REC.準則外階級チェック6)
            strRec &= New String(個人別調書_REC.準則外階級名6)
            strRec &= New String(個人別調書_REC.勤務年数6)
            strRec &= New String(個人別調書_REC.勤務月数6)
            strRec &= New String(個人別調書_REC.再入団フラグ7)
            strRec &= New String(個人別調書_REC.自勤務期間7)
            strRec &= New String(個人別調書_REC.至勤務期間7)
            strRec &= New String(個人別調書_REC.基礎階級コード7)
            strRec &= New String(個人別調書_REC.準則外階級チェック7)
            strRec &= New String(個人別調書_REC.準則外階級名7)
            strRec &= New String(個人別調書_REC.勤務年数7)
            strRec &= New String(個人別調書_REC.勤務月数7)
            strRec &= New String(個人別調書_REC.再入団フラグ8)
            strRec &= New String(個人別調書_REC.自勤務期間8)
            strRec &= New String(個人別調書_REC.至勤務期間8)
            strRec &= New String(個人別調書_REC.基礎階級コード8)
            strRec &= New String(個人別調書_REC.準則外階級チェック8)
            strRec &= New String(個人別調書_REC.準則外階級名8)
            strRec &= New String(個人別調書_REC.勤務年数8)
            strRec &= New String(個人別調書_REC.勤務月数8)
            ' The service totals come after all eight groups, not after the groups that are in
            ' use.
            strRec &= New String(個人別調書_REC.勤務年数計)
            strRec &= New String(個人別調書_REC.勤務月数計)
            ' Each exclusion group, numbered 1 to 4, repeats six fields with a fixed width, in the
            ' same way as the service groups.
            strRec &= New String(個人別調書_REC.自除算期間1)
            strRec &= New String(個人別調書_REC.至除算期間1)
            strRec &= New String(個人別調書_REC.除算理由コード1)
            strRec &= New String(個人別調書_REC.除算理由名1)
            strRec &= New String(個人別調書_REC.除算年数1)
            strRec &= New String(個人別調書_REC.除算月数1)
            strRec &= New String(個人別調書_REC.自除算期間2)
            strRec &= New String(個人別調書_REC.至除算期間2)
            strRec &= New String(個人別調書_REC.除算理由コード2)
            strRec &= New String(個人別調書_REC.除算理由名2)
            strRec &= New String(個人別調書_REC.除算年数2)
            strRec &= New String(個人別調書_REC.除算月数2)
            strRec &= New String(個人別調書_REC.自除算期間3)
            strRec &= New String(個人別調書_REC.至除算期間3)
            strRec &= New String(個人別調書_REC.除算理由コード3)
            strRec &= New String(個人別調書_REC.除算理由名3)
            strRec &= New String(個人別調書_REC.除算年数3)
            strRec &= New String(個人別調書_REC.除算月数3)
            strRec &= New String(個人別調書_REC.自除算期間4)
            strRec &= New String(個人別調書_REC.至除算期間4)
            strRec &= New String(個人別調書_REC.除算理由コード4)
            strRec &= New String(個人別調書_REC.除算理由名4)
            strRec &= New String(個人別調書_REC.除算年数4)
            strRec &= New String(個人別調書_REC.除算月数4)
            strRec &= New String(個人別調書_REC.除算年数計)
            strRec &= New String(個人別調書_REC.除算月数計)
            strRec &= New String(個人別調書_REC.金融機関コード)
            strRec &= New String(個人別調書_REC.金融機関名称)
            strRec &= New String(個人別調書_REC.支店コード)
            strRec &= New String(個人別調書_REC.支店名称)
            strRec &= New String(個人別調書_REC.預金種目)
            strRec &= New String(個人別調書_REC.口座番号)
            strRec &= New String(個人別調書_REC.口座名義人名)
            strRec &= New String(個人別調書_REC.郵便番号)
            strRec &= New String(個人別調書_REC.住所1)
            strRec &= New String(個人別調書_REC.住所2)
            strRec &= New String(個人別調書_REC.団員遺族代表者名)
            strRec &= New String(個人別調書_REC.団員遺族郵便番号)
            strRec &= New String(個人別調書_REC.団員遺族住所1)
            strRec &= New String(個人別調書_REC.団員遺族住所2)

            If intMode = 0 Then
                ' The line is padded or cut to the size of the output structure chosen by intMode,
                ' so every record in the file has the same length.
                strRec = LSet(strRec, Marshal.SizeOf(OUT個人別調書_REC))
                OUT個人別調書_REC.OUT個人別調書_RECORD = CType(strRec, Char())
            Else
                strRec = LSet(strRec, Marshal.SizeOf(OUT個人別調書2_REC))
                OUT個人別調書2_REC.OUT個人別調書2_RECORD = CType(strRec, Char())
            End If

            ' Each call writes exactly one line. The caller must fill 個人別調書_REC again for each
            ' member before calling.
            PrintLine(intFileNo, strRec)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
