' Drives the person-record screen's loading and input tracking. On load it centers the form,
' builds the header and opens the shared db if none exists. It then fills the affiliation,
' occupation and employment-type combo boxes from code tables and the deposit-type combo from a
' fixed list, pairing each combo with a Hashtable that maps item index to code. After that it
' either loads the existing record or clears the inputs for a new one. Nearly every input handler
' sets the shared gbln変更 flag, which Load resets last and cmd_表彰情報_Click checks before leaving.
' Closing closes the search form and disconnects db, while WndProc blocks the title-bar close so
' the screen is left only through code that calls Me.Close.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

#Disable Warning BC42105 ' 関数は、すべてのコード パスで値を返すとは限りません
#Disable Warning BC42105 ' 関数は、すべてのコード パスで値を返すとは限りません
#Disable Warning BC42105 ' 関数は、すべてのコード パスで値を返すとは限りません
#Disable Warning BC42105 ' 関数は、すべてのコード パスで値を返すとは限りません
#Disable Warning BC42105 ' 関数は、すべてのコード パスで値を返すとは限りません
#Disable Warning BC42105 ' 関数は、すべてのコード パスで値を返すとは限りません
#Disable Warning BC42105 ' 関数は、すべてのコード パスで値を返すとは限りません
#Disable Warning BC42105 ' 関数は、すべてのコード パスで値を返すとは限りません
#Disable Warning BC42105 ' 関数は、すべてのコード パスで値を返すとは限りません
#Disable Warning BC42105 ' 関数は、すべてのコード パスで値を返すとは限りません
#Disable Warning BC42105 ' 関数は、すべてのコード パスで値を返すとは限りません
#Disable Warning BC42105 ' 関数は、すべてのコード パスで値を返すとは限りません
#Disable Warning BC42105 ' 関数は、すべてのコード パスで値を返すとは限りません
#Disable Warning BC42105 ' 関数は、すべてのコード パスで値を返すとは限りません
Partial Friend Class frm2010個人情報
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    ' 機能      : 表彰情報ボタン押下処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub cmd_表彰情報_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_表彰情報.Click

        ' The Try covers the prompt, opening the next form and closing this one, so a failure in
        ' any of them is reported through gs_システムエラー処理 with the failing method's name instead of
        ' escaping the click event.
        Try

            '変更内容が存在する場合
            If gbln変更 = True Then
                ' DefaultButton2 makes "No" the default, so pressing Enter keeps the user on this
                ' screen with the edits intact. Only an explicit "Yes" discards them and goes on.
                If MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "新退職報償金システム") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    ' The edits are being thrown away, so the shared flag is lowered to stop it
                    ' from still reporting them as pending once this screen closes.
                    gbln変更 = False
                End If
            End If

            'frm2030表彰情報呼出
            frm2030表彰情報.Show()

            ' The award screen is shown before this form closes. Close runs
            ' frm2010個人情報_FormClosed, which closes frm2040検索 and calls db.DisConnect, so this step
            ' ends the search form as well.
            Me.Close()
            Me.Dispose()

        Catch ex As System.Exception

            ' Like every handler in this file, errors are reported and swallowed here. The event
            ' never rethrows, and the form stays in whatever state it reached before the
            ' exception.
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 生年月日変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 生年月日変更後のイベントであり、変更した生年月日を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imdte_生年月日_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imdte_生年月日.ValueChanged

        Try

            ' ValueChanged also fires when code sets the value, for example when Load assigns
            ' Nothing for a new record. Load therefore resets gbln変更 only after all of its
            ' assignments.
            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 生年月日入力後処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 生年月をもとに年齢を設定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imdte_生年月日_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imdte_生年月日.Leave

        ' The age is recalculated on Leave rather than on every ValueChanged, so it updates once
        ' the user finishes with the birth-date field.
        Try 'エラートラップ発動

            With imdte_生年月日

                ' An empty birth date shows age 0 and returns without touching the message label.
                If .Value IsNot Nothing Then

                    '生年月日を入力して年齢を求める
                    If VB6Format(CDate(imdte_生年月日.Value), "yyyy/MM/dd") > VB6Format(Today, "yyyy/MM/dd") Then
                        ' Both dates are formatted as zero-padded "yyyy/MM/dd" strings, so the
                        ' string comparison orders them like dates. A birth date later than today
                        ' gives age 0 instead of a negative number.
                        imnum_年齢.Value = 0
                    ElseIf VB6Format(Today, "MMdd") < VB6Format(CDate(imdte_生年月日.Value), "MMdd") Then
                        ' DateDiff in years counts only the change of calendar year, so one is
                        ' subtracted while this year's birthday is still ahead. For example, born
                        ' 1990/08/15 with today 2024/03/01: DateDiff gives 34, and "0301" < "0815"
                        ' gives 33. On 2024/08/15 the MMdd values are equal, so the Else branch
                        ' gives 34.
                        imnum_年齢.Value = DateDiff(DateInterval.Year, CDate(imdte_生年月日.Value), Today) - 1
                    Else
                        ' When the birthday has already passed this year or falls today, the year
                        ' difference is the age. If the age control raises ValueChanged for the
                        ' new value, imnum_年齢_Change sets gbln変更 as well.
                        imnum_年齢.Value = DateDiff(DateInterval.Year, CDate(imdte_生年月日.Value), Today)
                    End If

                    ' After a valid recalculation any earlier message is cleared. gs_変更灰色 is
                    ' called first, matching the order used before a message is written in
                    ' WndProc.
                    Call gs_変更灰色(Me)
                    lbl_メッセージ.Text = ""
                Else
                    imnum_年齢.Value = 0
                    Exit Sub
                End If

            End With

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : フォームロード時処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : フォームロード時に必要な初期化処理を行う。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub frm2010個人情報_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' strSQL is reused for the three code-table queries. Data holds only the current result
        ' table, so the Finally block can release whichever one is live if a query or loop fails.
        Dim strSQL As String
        Dim Data As DataTable = Nothing

        Try

            'フォーム中央表示
            Call gs_センターフォーム(Me)

            '画面ヘッダー表示
            Call gs_画面ヘッダー作成(Me)

            'DB接続
            If (db Is Nothing) Then
                ' db is shared state and is created only when it is Nothing, so a connection
                ' object that already exists is reused as is.
                db = New MdbAccess()
                ' A failed connection is reported with the method name passed explicitly.
                ' Execution then continues into the queries below, whose failure falls to the
                ' outer Catch.
                If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(lbl_処理名.Text, "frm2010個人情報_Load", True, "")
                End If
            End If

            Try

                'All 所属コード
                strSQL = "SELECT * FROM T_所属コード " _
                          & "WHERE 消防団コード = " & gstr消防団コード _
                          & " order by 所属コード "

                Data = db.Query(strSQL)

                '新規番号格納作成
                hash所属コード = New Hashtable
                ' Key -1 maps to an empty code. A ComboBox reports SelectedIndex -1 when nothing
                ' is selected, so looking up the selected index yields "" for no selection.
                hash所属コード.Add(-1, "")
                For Each dr As DataRow In Data.Rows
                    ' The code is shown split into three two-character groups, e.g. "010203" with
                    ' name X becomes "01-02-03:X". A code shorter than six characters leaves the
                    ' missing groups empty.
                    cbo_所属.Items.Add(VB.Left(dr("所属コード").ToString, 2) & "-" & Mid(dr("所属コード").ToString, 3, 2) & "-" & Mid(dr("所属コード").ToString, 5, 2) & ":" _
                                                & dr("所属名").ToString)

                    ' The key is the index of the item just added, so the hash stays aligned with
                    ' the combo as long as items are only appended in this loop. Hashtable.Add
                    ' would throw on a repeated key, and indices never repeat here.
                    hash所属コード.Add(cbo_所属.Items.Count - 1, dr("所属コード").ToString)

                Next
                Data.Dispose()
                Data = Nothing

                '職業コード
                strSQL = "SELECT * FROM T_職業コード  ORDER BY 職業コード"

                Data = db.Query(strSQL)

                '新規番号格納作成
                hash職業コード = New Hashtable
                hash職業コード.Add(-1, "")
                For Each dr As DataRow In Data.Rows
                    ' The displayed occupation code is converted to an integer and padded to two
                    ' digits, e.g. 3 shows as "03:name". A value CInt cannot convert throws and is
                    ' reported by the outer Catch.
                    cbo_職業.Items.Add(VB6Format(CInt(StuffChangingLine(dr("職業コード"))), "00") & ":" & dr("職業名").ToString)

                    ' The hash keeps the raw code string from the row, not the padded display
                    ' text, so a selection maps back to the value stored in the table.
                    hash職業コード.Add(cbo_職業.Items.Count - 1, dr("職業コード").ToString)

                Next
                Data.Dispose()
                Data = Nothing

                '就業形態コード
                strSQL = "SELECT * FROM T_就業形態コード  ORDER BY 就業形態コード"

                Data = db.Query(strSQL)


                '新規番号格納作成
                hash就業形態コード = New Hashtable
                hash就業形態コード.Add(-1, "")
                For Each dr As DataRow In Data.Rows
                    ' Employment-type codes are shown as stored, without padding or splitting.
                    cbo_就業形態.Items.Add(dr("就業形態コード").ToString & ":" & dr("就業形態名").ToString)

                    hash就業形態コード.Add(cbo_就業形態.Items.Count - 1, dr("就業形態コード").ToString)

                Next


            Catch ex As Exception
                ' Rethrowing hands the failure to the outer Catch for reporting, after the Finally
                ' below has run.
                Throw ex
            Finally
                ' On success only the employment-type table is still held, because the first two
                ' were disposed inside the Try. On failure it is whichever table was being read.
                If Data IsNot Nothing Then
                    Data.Dispose()
                End If
                Data = Nothing
            End Try

            '-----------------------------------------------------------------------------
            '預金種目
            With cbo_預金種目
                ' The deposit types are a fixed list, not a table. Each display item is paired by
                ' index with a member of gstr預金種目コード, and -1 again maps to "" for no selection.
                hash預金種目 = New Hashtable
                hash預金種目.Add(-1, "")
                .Items.Add("1:普通")
                hash預金種目.Add(.Items.Count - 1, gstr預金種目コード.普通)
                .Items.Add("2:当座")
                hash預金種目.Add(.Items.Count - 1, gstr預金種目コード.当座)
                .Items.Add("4:貯蓄")
                hash預金種目.Add(.Items.Count - 1, gstr預金種目コード.貯蓄)
                .Items.Add("9:その他")
                hash預金種目.Add(.Items.Count - 1, gstr預金種目コード.その他)

            End With

            ' A non-empty gstr内部番号 selects the existing-record path. fs_個人情報 runs before the
            ' buttons are enabled and before fs_使用可能.
            If gstr内部番号 <> "" Then
                Call fs_個人情報()

                cmd_登録.Enabled = True
                cmd_削除.Enabled = True
                cmd_印刷.Enabled = True
                _cmd_移動_0.Enabled = True
                _cmd_移動_1.Enabled = True
                cmd_メモ詳細.Enabled = True
                imtxt_団員番号.Enabled = True

                Call fs_使用可能()

            Else
                '初期値設定
                imtxt_団員番号.Text = ""
                ' Clearing the inputs for a new record raises their change handlers, which set
                ' gbln変更. The flag is reset at the end of Load.
                imtxt_氏名.Text = ""
                imtxt_カナ.Text = ""
                imdte_生年月日.Value = Nothing
                imnum_年齢.Value = 0
                imtxt_メモ.Text = ""
                immsk_郵便番号.Text = ""
                _imtxt_住所_0.Text = ""
                _imtxt_住所_1.Text = ""
                imtxt_電話自宅.Text = ""
                imtxt_勤務先名.Text = ""
                imtxt_電話勤務.Text = ""

                cmd_登録.Enabled = False
                cmd_削除.Enabled = False
                cmd_印刷.Enabled = False
                _cmd_移動_0.Enabled = False
                _cmd_移動_1.Enabled = False
                cmd_メモ詳細.Enabled = False
                imtxt_団員番号.Enabled = False
                ' cmd_口座情報 is disabled only on this new-record path. The existing-record branch
                ' above leaves its Enabled state as the designer set it.
                cmd_口座情報.Enabled = False

                Call fs_使用不可()

            End If

            ' This comes after every programmatic fill and clear in Load, because those
            ' assignments trigger the change handlers. Moving it earlier would make an untouched
            ' screen look edited, and cmd_表彰情報_Click would then prompt for nothing.
            gbln変更 = False

            ' The memo detail frame always starts hidden, whichever path was taken above.
            fra_メモ詳細.Visible = False

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : フォームクローズ時処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  :フォームクローズ時に環境変数を閉じて、フォームを破棄する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub frm2010個人情報_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' This runs for every close, including the Me.Close call in cmd_表彰情報_Click, so leaving
        ' this screen by any route also closes frm2040検索.
        Try

            '前のフォームに検索表示を促す。
            frm2040検索.検索表示判定 = True

            'フォーム終了時呼び元を閉じる
            frm2040検索.Close()


        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        Finally

            'DBクローズ
            If db IsNot Nothing Then
                ' It sits in Finally so db.DisConnect runs even when setting the search-form flag
                ' or closing that form throws. db itself is not set to Nothing here.
                db.DisConnect()
            End If

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 郵便番号変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 郵便番号変更のイベントであり、変更した郵便番号を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub immsk_団員遺族郵便番号_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles immsk_団員遺族郵便番号.ValueChanged

        Try

            ' The bereaved-family postal code is tracked separately from the member's own postal
            ' code below. Either change marks the record for saving.
            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 郵便番号変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 郵便番号変更のイベントであり、変更した郵便番号を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub immsk_郵便番号_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles immsk_郵便番号.ValueChanged

        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 年齢変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 年齢変更のイベントであり、変更した年齢を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imnum_年齢_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnum_年齢.ValueChanged

        Try

            ' Besides user typing, this catches the age written by imdte_生年月日_Leave whenever the
            ' control raises ValueChanged for it. Leaving the birth-date field can therefore mark
            ' the form changed even if the date itself was not edited.
            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : カナ変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : カナ変更のイベントであり、変更したカナを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_カナ_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_カナ.TextChanged

        Try

            ' Like the other text handlers, this fires on code assignments too, such as Load
            ' clearing imtxt_カナ for a new record.
            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : メモ変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : メモ変更のイベントであり、変更したメモを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_メモ_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_メモ.TextChanged

        Try

            ' The memo boxes each have their own handler with the same body. A new memo box is not
            ' tracked until it gets a handler or is added to a Handles clause.
            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : メモ2変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : メモ2変更のイベントであり、変更したメモを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_メモ2_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_メモ2.TextChanged
        Try

            ' The handlers for memos 2 to 12 differ only in the control they handle. Each raises
            ' only gbln変更 and has no per-memo flag.
            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : メモ3変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : メモ3変更のイベントであり、変更したメモを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_メモ3_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_メモ3.TextChanged
        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : メモ4変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : メモ4変更のイベントであり、変更したメモを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_メモ4_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_メモ4.TextChanged
        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : メモ5変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : メモ5変更のイベントであり、変更したメモを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_メモ5_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_メモ5.TextChanged
        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : メモ6変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : メモ6変更のイベントであり、変更したメモを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_メモ6_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_メモ6.TextChanged
        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : メモ7変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : メモ7変更のイベントであり、変更したメモを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_メモ7_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_メモ7.TextChanged
        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : メモ8変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : メモ8変更のイベントであり、変更したメモを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_メモ8_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_メモ8.TextChanged
        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : メモ9変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : メモ9変更のイベントであり、変更したメモを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_メモ9_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_メモ9.TextChanged
        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : メモ10変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : メモ10変更のイベントであり、変更したメモを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_メモ10_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_メモ10.TextChanged
        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : メモ11変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : メモ11変更のイベントであり、変更したメモを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_メモ11_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_メモ11.TextChanged
        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : メモ12変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : メモ12変更のイベントであり、変更したメモを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_メモ12_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_メモ12.TextChanged
        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub


    '-------------------------------------------------------------------------------
    ' 機能      : 住所１変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 住所変更のイベントであり、変更した住所を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_団員遺族住所1_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_団員遺族住所1.TextChanged

        Try

            ' The two bereaved-family address lines have separate handlers, unlike the member's
            ' two address boxes, which share imtxt_住所_Change.
            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 住所２変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 住所変更のイベントであり、変更した住所を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_団員遺族住所2_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_団員遺族住所2.TextChanged

        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 代表者名変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 代表者名変更のイベントであり、変更した代表者名を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_団員遺族代表者名_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_団員遺族代表者名.TextChanged

        Try

            ' The representative name change is treated like any other field and only raises the
            ' shared flag.
            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    ''' <summary>
    ''' The workplace name has no header comment but follows the same pattern. Load clears this box
    ''' for a new record, which is one reason gbln変更 is reset last there.
    ''' </summary>
    Private Sub imtxt_勤務先名_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_勤務先名.TextChanged

        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 金融機関コード変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 金融機関コード変更のイベントであり、変更した金融機関コードを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_金融機関コード_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_金融機関コード.TextChanged

        Try

            ' The bank fields (institution code and name, branch code and name, account number and
            ' holder) each only raise gbln変更. No value is checked or looked up while typing.
            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 金融機関名称変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 金融機関名称変更のイベントであり、変更した金融機関名称を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_金融機関名称_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_金融機関名称.TextChanged

        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 口座番号変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 口座番号変更のイベントであり、変更した口座番号を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_口座番号_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_口座番号.TextChanged

        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 口座名義人変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 口座名義人変更のイベントであり、変更した口座名義人を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_口座名義人_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_口座名義人.TextChanged

        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 支店コード変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 支店コード変更のイベントであり、変更した支店コードを更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_支店コード_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_支店コード.TextChanged

        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 支店名称変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 支店名称変更のイベントであり、変更した支店名称を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_支店名称_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_支店名称.TextChanged

        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 氏名変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 氏名変更のイベントであり、変更した氏名を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_氏名_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_氏名.TextChanged

        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    Private Sub imtxt_住所_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _imtxt_住所_0.TextChanged, _imtxt_住所_1.TextChanged
        Try

            ' One handler serves both _imtxt_住所_0 and _imtxt_住所_1 through the combined Handles
            ' clause. A change in either line marks the form changed.
            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 団員番号変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 団員番号変更のイベントであり、変更した団員番号を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_団員番号_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_団員番号.TextChanged

        Try

            ' The member number is the one field that raises a second flag alongside the shared
            ' one.
            gbln変更 = True

            ' fbln団員番号変更 singles out member-number edits from other changes. Unlike gbln変更, it is
            ' not cleared anywhere in this file, including Load.
            fbln団員番号変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 勤務先電話番号変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 勤務先電話番号変更のイベントであり、変更した勤務先電話番号を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_電話勤務_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_電話勤務.TextChanged

        Try

            ' The workplace phone and home phone are tracked separately, each raising only the
            ' shared flag.
            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 自宅電話番号変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 自宅電話番号変更のイベントであり、変更した自宅電話番号を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub imtxt_電話自宅_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_電話自宅.TextChanged

        Try

            gbln変更 = True

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 勤務地判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 勤務地のイベントであり、変更した勤務地を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub opt_勤務地_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _opt_勤務地_1.CheckedChanged, _opt_勤務地_0.CheckedChanged

        ' Checked is read late-bound from the Object sender, which works because Option Strict is
        ' Off. Switching between the two radio buttons raises CheckedChanged for both, and this
        ' test acts only on the one being checked. The read sits outside the Try, so an exception
        ' from it is not reported by this handler.
        If eventSender.Checked Then
            Try

                gbln変更 = True

            Catch ex As System.Exception

                Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

            End Try
        End If

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能      : 性別変更判定処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 性別変更のイベントであり、変更した性別を更新対象と判定する。
    '
    ' 備考      : 
    '-------------------------------------------------------------------------------
    Private Sub opt_性別_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _opt_性別_1.CheckedChanged, _opt_性別_0.CheckedChanged

        ' The gender pair works like the work-location pair above: only the newly checked button
        ' raises the flag.
        If eventSender.Checked Then
            Try

                gbln変更 = True

            Catch ex As System.Exception

                Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Masking wParam with &amp;HFFF0 drops its four low bits, which Windows uses internally in
    ''' system-command values. The close command is therefore recognized whatever those bits hold.
    ''' WM_SYSCOMMAND and SC_CLOSE are defined outside this file.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' The close commands (WM_SYSCOMMAND, SC_CLOSE) of the title-bar X, Alt+F4
        ' and the system menu's Close are all caught here. The message is swallowed rather than
        ' passed to the base class, so the form stays open. Calls to Me.Close() from code do not
        ' go through this message and still close the form.
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32 And &HFFF0) = SC_CLOSE Then
            'Xボタンを押された時の処理
            Call gs_変更灰色(Me)
            ' The user is told why nothing happened. Leaving the screen remains possible only
            ' through handlers that call Me.Close, such as cmd_表彰情報_Click.
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"
        Else
            'その他のメッセージを処理する
            MyBase.WndProc(m)
        End If

    End Sub

End Class
