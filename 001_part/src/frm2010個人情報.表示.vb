' Loads one member's record from the T_団員 table into this form's controls, switches between the
' main, memo-detail and account panels, and moves between records. When a move button is clicked,
' the handler confirms that unsaved edits may be dropped, calls gs_移動 with the current member
' number and a direction index, and reloads the fields through fs_個人情報. The gbln変更 flag is shared
' state: the combo-box handlers set it, and loading or leaving the form clears it. gstr内部番号
' selects the row to load. The helper routines rethrow their errors, so each event handler's Catch
' reports them through gs_システムエラー処理.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frm2010個人情報
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any change of selection marks the record as edited, including the selections that fs_個人情報
    ''' sets in code; that routine clears the flag again once loading ends.
    ''' </summary>
    Private Sub cbo_預金種目_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_預金種目.SelectedIndexChanged
        Try

            gbln変更 = True

        Catch ex As Exception
            ' Reports the failure through the shared handler, passing the form's process-name
            ' label and the name of the method that threw.
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub
    ''' <summary>
    ''' Opens the memo-detail panel in place of the address, workplace, selection and button frames,
    ''' and disables its own button until cmd_戻る restores them.
    ''' </summary>
    Private Sub cmd_メモ詳細_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メモ詳細.Click
        Try

            fra_メモ詳細.Visible = True
            fra_口座情報.Visible = False
            fra_住所.Visible = False
            fra_勤務先.Visible = False
            fra_選択.Visible = False
            fra_ボタン.Visible = False
            cmd_メモ詳細.Enabled = False

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub
    ''' <summary>
    ''' Opens the account panel in place of the address, workplace, selection and button frames, and
    ''' puts the cursor on the financial-institution code field.
    ''' </summary>
    Private Sub cmd_口座情報_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_口座情報.Click
        Try

            fra_口座情報.Visible = True
            fra_住所.Visible = False
            fra_勤務先.Visible = False
            fra_選択.Visible = False
            fra_ボタン.Visible = False
            imtxt_金融機関コード.Focus()
            ' The button stays disabled while the panel is open; cmd_戻る2 and cmd_移動 re-enable it.
            cmd_口座情報.Enabled = False

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' <summary>
    ''' Leaves the memo-detail panel and brings back the main frames. It re-enables both panel
    ''' buttons and returns focus to the postal-code field.
    ''' </summary>
    Private Sub cmd_戻る_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_戻る.Click
        Try

            fra_メモ詳細.Visible = False
            fra_住所.Visible = True
            fra_勤務先.Visible = True
            fra_選択.Visible = True
            fra_ボタン.Visible = True
            cmd_口座情報.Enabled = True
            cmd_メモ詳細.Enabled = True
            immsk_郵便番号.Focus()

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' <summary>
    ''' Leaves the account panel. Only the account button is re-enabled here, so the memo button
    ''' keeps whatever state it had.
    ''' </summary>
    Private Sub cmd_戻る2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_戻る2.Click
        Try

            fra_口座情報.Visible = False
            fra_住所.Visible = True
            fra_勤務先.Visible = True
            fra_選択.Visible = True
            fra_ボタン.Visible = True
            cmd_口座情報.Enabled = True
            immsk_郵便番号.Focus()

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' <summary>
    ''' Every key press on the form goes to gs_ハードコピー処理; that routine decides which keys have an
    ''' effect.
    ''' </summary>
    Private Sub frm2010個人情報_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Call gs_ハードコピー処理(eventArgs)

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    ''' <summary>
    ''' Disables the name, gender, birth-date, memo, address, phone, workplace and combo inputs. The
    ''' account and bereaved-family fields that fs_使用可能 enables are not touched here.
    ''' </summary>
    Private Sub fs_使用不可()
        Try
            imtxt_氏名.Enabled = False
            imtxt_カナ.Enabled = False
            _opt_性別_0.Enabled = False
            _opt_性別_1.Enabled = False
            imdte_生年月日.Enabled = False
            imtxt_メモ.Enabled = False
            imtxt_メモ2.Enabled = False
            imtxt_メモ3.Enabled = False
            imtxt_メモ4.Enabled = False
            imtxt_メモ5.Enabled = False
            imtxt_メモ6.Enabled = False
            imtxt_メモ7.Enabled = False
            imtxt_メモ8.Enabled = False
            imtxt_メモ9.Enabled = False
            imtxt_メモ10.Enabled = False
            imtxt_メモ11.Enabled = False
            imtxt_メモ12.Enabled = False
            immsk_郵便番号.Enabled = False
            _imtxt_住所_0.Enabled = False
            _imtxt_住所_1.Enabled = False
            imtxt_電話自宅.Enabled = False
            imtxt_勤務先名.Enabled = False
            imtxt_電話勤務.Enabled = False
            _opt_勤務地_0.Enabled = False
            _opt_勤務地_1.Enabled = False
            cbo_所属.Enabled = False
            cbo_職業.Enabled = False
            cbo_就業形態.Enabled = False

        Catch ex As Exception
            ' Rethrows so that the calling event handler's Catch reports the error.
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Enables every editable input on the form, including the account and bereaved-family fields.
    ''' cmd_移動 calls it after a record is loaded.
    ''' </summary>
    Private Sub fs_使用可能()
        Try
            imtxt_氏名.Enabled = True
            imtxt_カナ.Enabled = True
            _opt_性別_0.Enabled = True
            _opt_性別_1.Enabled = True
            imdte_生年月日.Enabled = True
            imtxt_メモ.Enabled = True
            imtxt_メモ2.Enabled = True
            imtxt_メモ3.Enabled = True
            imtxt_メモ4.Enabled = True
            imtxt_メモ5.Enabled = True
            imtxt_メモ6.Enabled = True
            imtxt_メモ7.Enabled = True
            imtxt_メモ8.Enabled = True
            imtxt_メモ9.Enabled = True
            imtxt_メモ10.Enabled = True
            imtxt_メモ11.Enabled = True
            imtxt_メモ12.Enabled = True
            imtxt_金融機関コード.Enabled = True
            imtxt_金融機関名称.Enabled = True
            imtxt_支店コード.Enabled = True
            imtxt_支店名称.Enabled = True
            cbo_預金種目.Enabled = True
            imtxt_口座番号.Enabled = True
            imtxt_口座名義人.Enabled = True
            imtxt_団員遺族代表者名.Enabled = True
            immsk_団員遺族郵便番号.Enabled = True
            imtxt_団員遺族住所1.Enabled = True
            imtxt_団員遺族住所2.Enabled = True
            immsk_郵便番号.Enabled = True
            _imtxt_住所_0.Enabled = True
            _imtxt_住所_1.Enabled = True
            imtxt_電話自宅.Enabled = True
            imtxt_勤務先名.Enabled = True
            imtxt_電話勤務.Enabled = True
            _opt_勤務地_0.Enabled = True
            _opt_勤務地_1.Enabled = True
            cbo_所属.Enabled = True
            cbo_職業.Enabled = True
            cbo_就業形態.Enabled = True

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Copies the T_団員 row for gstr内部番号 into the controls, column by column. If the query returns
    ''' no rows, the loop body never runs and every control keeps its previous value, but the change
    ''' flags are still cleared.
    ''' </summary>
    Private Sub fs_個人情報()
        Dim objTbl As DataTable = Nothing
        Dim objRow As DataRow
        Dim SqlStr As String
        Dim iI As Integer

        Try

            Try

                ' The database connection is created on first use and then reused. If connecting
                ' fails, the error handler is called with True, and what that argument does is
                ' decided there.
                If db Is Nothing Then
                    db = New MdbAccess
                    If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                        gs_システムエラー処理(lbl_処理名.Text, "fs_個人情報", True, "")
                    End If
                End If

                ' Val followed by CLng means only a number reaches the SQL text: "123" gives "=
                ' 123", and an empty or non-numeric value gives "= 0".
                SqlStr = "SELECT *FROM T_団員 WHERE 内部番号 = " & CLng(Val(gstr内部番号)).ToString & " "
                objTbl = db.Query(SqlStr)

                For Each objRow In objTbl.Rows

                    ' The member number is shown zero-padded to six digits, so a stored 42 appears
                    ' as "000042".
                    imtxt_団員番号.Text = VB6Format(CLng(StuffChangingLine(objRow("団員番号").ToString)), "000000")
                    imtxt_氏名.Text = objRow("氏名").ToString

                    ' The gender column is compared as a Boolean: True checks the first option,
                    ' and anything else checks the second.
                    If objRow("性別") = True Then
                        _opt_性別_0.Checked = True
                    Else
                        _opt_性別_1.Checked = True
                    End If

                    imtxt_カナ.Text = objRow("カナ氏名").ToString
                    ' A DBNull birth date becomes Nothing.
                    imdte_生年月日.Value = If(IsDBNullEx(objRow("生年月日")), Nothing, CType(objRow("生年月日"), Nullable(Of DateTime)))
                    ' DateDiff by year counts only the change of calendar year, so one is
                    ' subtracted when this year's birthday has not yet come. For example, with
                    ' today "0615" and birthday "1201", the year difference is reduced by one.
                    If VB6Format(Today, "MMdd") < VB6Format(imdte_生年月日.Value, "MMdd") Then
                        imnum_年齢.Value = DateDiff(DateInterval.Year, CDate(imdte_生年月日.Value), Today) - 1
                    Else
                        imnum_年齢.Value = DateDiff(DateInterval.Year, CDate(imdte_生年月日.Value), Today)
                    End If
                    ' ToString turns DBNull into "", so a null memo and an empty memo both clear
                    ' the field. The same pattern is used for the text columns below.
                    If objRow("メモ").ToString <> "" Then
                        imtxt_メモ.Text = objRow("メモ").ToString
                    Else
                        imtxt_メモ.Text = ""
                    End If
                    If objRow("メモ2").ToString <> "" Then
                        imtxt_メモ2.Text = objRow("メモ2").ToString
                    Else
                        imtxt_メモ2.Text = ""
                    End If
                    If objRow("メモ3").ToString <> "" Then
                        imtxt_メモ3.Text = objRow("メモ3").ToString
                    Else
                        imtxt_メモ3.Text = ""
                    End If
                    If objRow("メモ4").ToString <> "" Then
                        imtxt_メモ4.Text = objRow("メモ4").ToString
                    Else
                        imtxt_メモ4.Text = ""
                    End If
                    If objRow("メモ5").ToString <> "" Then
                        imtxt_メモ5.Text = objRow("メモ5").ToString
                    Else
                        imtxt_メモ5.Text = ""
                    End If
                    If objRow("メモ6").ToString <> "" Then
                        imtxt_メモ6.Text = objRow("メモ6").ToString
                    Else
                        imtxt_メモ6.Text = ""
                    End If
                    If objRow("メモ7").ToString <> "" Then
                        imtxt_メモ7.Text = objRow("メモ7").ToString
                    Else
                        imtxt_メモ7.Text = ""
                    End If
                    If objRow("メモ8").ToString <> "" Then
                        imtxt_メモ8.Text = objRow("メモ8").ToString
                    Else
                        imtxt_メモ8.Text = ""
                    End If
                    If objRow("メモ9").ToString <> "" Then
                        imtxt_メモ9.Text = objRow("メモ9").ToString
                    Else
                        imtxt_メモ9.Text = ""
                    End If
                    If objRow("メモ10").ToString <> "" Then
                        imtxt_メモ10.Text = objRow("メモ10").ToString
                    Else
                        imtxt_メモ10.Text = ""
                    End If
                    If objRow("メモ11").ToString <> "" Then
                        imtxt_メモ11.Text = objRow("メモ11").ToString
                    Else
                        imtxt_メモ11.Text = ""
                    End If
                    If objRow("メモ12").ToString <> "" Then
                        imtxt_メモ12.Text = objRow("メモ12").ToString
                    Else
                        imtxt_メモ12.Text = ""
                    End If
                    If objRow("金融機関コード").ToString <> "" Then
                        imtxt_金融機関コード.Text = objRow("金融機関コード").ToString
                    Else
                        imtxt_金融機関コード.Text = ""
                    End If
                    If objRow("金融機関名称").ToString <> "" Then
                        imtxt_金融機関名称.Text = objRow("金融機関名称").ToString
                    Else
                        imtxt_金融機関名称.Text = ""
                    End If
                    If objRow("支店コード").ToString <> "" Then
                        imtxt_支店コード.Text = objRow("支店コード").ToString
                    Else
                        imtxt_支店コード.Text = ""
                    End If
                    If objRow("支店名称").ToString <> "" Then
                        imtxt_支店名称.Text = objRow("支店名称").ToString
                    Else
                        imtxt_支店名称.Text = ""
                    End If

                    'DBのデータで特定
                    'テーブルデータ⇒マスタ
                    'テーブル 1
                    'マスタ  0001

                    '項目式_汎用マスタ⇒フォーム
                    '0001
                    '1

                    cbo_預金種目.SelectedIndex = -1
                    ' The table stores the deposit type as a bare number (for example 1), while
                    ' each combo item begins with a code digit. Each item is selected in turn
                    ' until its first character, read as a number, equals the stored value. If no
                    ' item matches, the last item stays selected. A non-numeric first character
                    ' makes CDbl throw.
                    If objRow("預金種目").ToString <> "" Then
                        For iI = 0 To cbo_預金種目.Items.Count - 1
                            cbo_預金種目.SelectedIndex = iI
                            If Int(CDbl(Strings.Left(cbo_預金種目.Text, 1))) = CType(objRow("預金種目").ToString, Double) Then
                                Exit For
                            End If
                        Next
                    End If

                    If objRow("口座番号").ToString <> "" Then
                        imtxt_口座番号.Text = objRow("口座番号").ToString
                    Else
                        imtxt_口座番号.Text = ""
                    End If
                    If objRow("口座名義人名").ToString <> "" Then
                        imtxt_口座名義人.Text = objRow("口座名義人名").ToString
                    Else
                        imtxt_口座名義人.Text = ""
                    End If
                    ' A non-null postal code is written to Text, and a null one clears the field
                    ' through Value.
                    If IsDBNullEx(objRow("郵便番号")) = False Then
                        immsk_郵便番号.Text = CType(objRow("郵便番号"), String)
                    Else
                        immsk_郵便番号.Value = ""
                    End If
                    If objRow("住所1").ToString <> "" Then
                        _imtxt_住所_0.Text = objRow("住所1").ToString
                    Else
                        _imtxt_住所_0.Text = ""
                    End If
                    If objRow("住所2").ToString <> "" Then
                        _imtxt_住所_1.Text = objRow("住所2").ToString
                    Else
                        _imtxt_住所_1.Text = ""
                    End If
                    If objRow("電話自宅").ToString <> "" Then
                        imtxt_電話自宅.Text = objRow("電話自宅").ToString
                    Else
                        imtxt_電話自宅.Text = ""
                    End If
                    If objRow("勤務先名").ToString <> "" Then
                        imtxt_勤務先名.Text = objRow("勤務先名").ToString
                    Else
                        imtxt_勤務先名.Text = ""
                    End If
                    If objRow("電話勤務先").ToString <> "" Then
                        imtxt_電話勤務.Text = objRow("電話勤務先").ToString
                    Else
                        imtxt_電話勤務.Text = ""
                    End If
                    ' The workplace flag is read the same way as gender: True checks the first
                    ' option.
                    If objRow("勤務地区分フラグ") = True Then
                        _opt_勤務地_0.Checked = True
                    Else
                        _opt_勤務地_1.Checked = True
                    End If

                    ' Characters 1-2, 4-5 and 7-8 of each item are joined, skipping positions 3
                    ' and 6, and compared with 所属コード. For example, an item starting "01-02-03"
                    ' yields "010203". If nothing matches, the last item remains selected.
                    cbo_所属.SelectedIndex = -1
                    For iI = 0 To cbo_所属.Items.Count - 1
                        cbo_所属.SelectedIndex = iI
                        If Strings.Left(cbo_所属.Text, 2) & Mid(cbo_所属.Text, 4, 2) & Mid(cbo_所属.Text, 7, 2) = objRow("所属コード") Then
                            Exit For
                        End If
                    Next

                    cbo_職業.SelectedIndex = -1
                    For iI = 0 To cbo_職業.Items.Count - 1
                        cbo_職業.SelectedIndex = iI
                        ' The occupation code is padded to two digits before the comparison, so a
                        ' stored 3 matches an item starting with "03".
                        If Strings.Left(cbo_職業.Text, 2) = (VB6Format(CInt(StuffChangingLine(objRow("職業コード").ToString)), "00")) Then
                            Exit For
                        End If
                    Next

                    cbo_就業形態.SelectedIndex = -1
                    For iI = 0 To cbo_就業形態.Items.Count - 1
                        cbo_就業形態.SelectedIndex = iI
                        ' The employment-type code is compared as text with the item's first
                        ' character, with no padding.
                        If Strings.Left(cbo_就業形態.Text, 1) = objRow("就業形態コード").ToString Then
                            Exit For
                        End If

                    Next

                    If objRow("団員遺族代表者名").ToString <> "" Then
                        imtxt_団員遺族代表者名.Text = objRow("団員遺族代表者名").ToString
                    Else
                        imtxt_団員遺族代表者名.Text = ""
                    End If
                    ' The bereaved-family postal code follows the same null handling as the home
                    ' postal code.
                    If IsDBNullEx(objRow("団員遺族郵便番号")) = False Then
                        immsk_団員遺族郵便番号.Text = CType(objRow("団員遺族郵便番号"), String)
                    Else
                        immsk_団員遺族郵便番号.Value = ""
                    End If
                    If objRow("団員遺族住所1").ToString <> "" Then
                        imtxt_団員遺族住所1.Text = objRow("団員遺族住所1").ToString
                    Else
                        imtxt_団員遺族住所1.Text = ""
                    End If
                    If objRow("団員遺族住所2").ToString <> "" Then
                        imtxt_団員遺族住所2.Text = objRow("団員遺族住所2").ToString
                    Else
                        imtxt_団員遺族住所2.Text = ""
                    End If

                Next
            Catch ex As Exception
                ' Errors leave the routine without reaching the flag reset below. The Finally
                ' block still releases the table.
                Throw ex

            Finally

                If objTbl IsNot Nothing Then
                    objTbl.Dispose()
                End If
                objTbl = Nothing
            End Try

            ' The combo selections above have set gbln変更 through their handlers, so clearing the
            ' flag here is what makes a freshly loaded record count as unedited.
            gbln変更 = False
            fbln団員番号変更 = False
            '個人情報変更

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub cbo_就業形態_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_就業形態.SelectedIndexChanged
        Try

            gbln変更 = True

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    Private Sub cbo_所属_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_所属.SelectedIndexChanged
        Try

            gbln変更 = True

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    Private Sub cbo_職業_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_職業.SelectedIndexChanged
        Try

            gbln変更 = True

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub


    ''' <summary>
    ''' Returns to the main menu, first asking whether unsaved edits may be dropped.
    ''' </summary>
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
        Try

            If gbln変更 Then
                ' DefaultButton2 makes No the default answer, and No cancels leaving the form.
                If MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "新退職報償金システム") = MsgBoxResult.No Then Exit Sub
                gbln変更 = False
            End If

            ' Clearing the member number and the new-record flag means no member is selected when
            ' the next screen starts.
            gstr内部番号 = ""
            gbln個人新規 = False
            frm1000メインメニュー.Show()
            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub
    ''' <summary>
    ''' Moves to another record. The clicked button's name picks the index: 0 for _cmd_移動_0 and 1
    ''' for _cmd_移動_1. gs_移動 decides what each index means.
    ''' </summary>
    Private Sub cmd_移動_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_移動_1.Click, _cmd_移動_0.Click
        Dim Index As Integer
        Dim strName As String = CType(eventSender, System.Windows.Forms.Control).Name
        If strName = _cmd_移動_0.Name Then
            Index = 0
        ElseIf strName = _cmd_移動_1.Name Then
            Index = 1
        End If
        Try
            If gbln変更 Then
                If MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "新退職報償金システム") = MsgBoxResult.No Then Exit Sub
                gbln変更 = False
            End If

            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""

            ' Navigation and reloading happen only when a member is loaded. Either way, the
            ' buttons and inputs below are re-enabled.
            If gstr内部番号 <> "" Then
                Call gs_移動((imtxt_団員番号.Text), Me, Index)
                fs_個人情報()
            End If

            cmd_削除.Enabled = True
            cmd_印刷.Enabled = True
            cmd_登録.Enabled = True
            ' A panel button stays disabled while its panel is open, which keeps it consistent
            ' with the handlers that disable it on opening.
            If fra_メモ詳細.Visible = True Then
                cmd_メモ詳細.Enabled = False
            Else
                cmd_メモ詳細.Enabled = True
            End If
            If fra_口座情報.Visible = True Then
                cmd_口座情報.Enabled = False
            Else
                cmd_口座情報.Enabled = True
            End If
            imtxt_団員番号.Enabled = True

            Call fs_使用可能()

            ' The flags are cleared once more after controls are re-enabled, so the record counts
            ' as unedited and not new.
            gbln変更 = False
            gbln個人新規 = False
            fbln団員番号変更 = False

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub
End Class
