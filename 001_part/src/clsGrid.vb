''' <summary>
''' Keeps its own record of which rows are chosen, separate from the built-in DataGridView
''' selection, and paints chosen rows in highlight colors. The record is either an ArrayList of row
''' indexes or, once a state column index is set, a Boolean value in that column of each row. A left
''' click or the Space key toggles a row through subSelectRowsState. RowPrePaint then restyles each
''' row through subSelectRowsView and suppresses the built-in selection background. ReDraw is called
''' after scrolling and current-cell changes, and RowPostPaint frames the current row with a thick
''' border.
''' </summary>
Friend Class clsGrid
    Public Class DataGridViewEx
        Inherits DataGridView

        '行リスト状態の記憶
        Private maltRowsState As New ArrayList
        '行リスト状態が有るコラム・インデックス
        Private mintColumnsIndex As Integer

        Public Sub New()
            '排他モードに設定
            Me.StandardTab = True
            '行を丸ごと選択状態
            Me.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            '行の追加不可
            Me.AllowUserToAddRows = False
            '行の削除不可
            Me.AllowUserToDeleteRows = False
            '行高さの調整無し
            Me.AllowUserToResizeRows = False
            '列幅の調整有り
            Me.AllowUserToResizeColumns = True
            '列ヘッダ高さの調整無し
            Me.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            '行ヘッダ幅の調整無し
            Me.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            'データ修正不可
            Me.ReadOnly = True
            'Gridラインの色
            Me.GridColor = Color.DodgerBlue
            ' -1 selects list mode, where chosen rows are kept in maltRowsState, until
            ' StateColumnsIndex is set to a column index.
            Me.mintColumnsIndex = -1
        End Sub


        Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

            Select Case m.Msg
                ' Messages with this code get a zero result and never reach the base WndProc, so
                ' the grid does no processing for them.
                Case &H200
                    m.Result = IntPtr.Zero
                Case Else
                    MyBase.WndProc(m)
            End Select
        End Sub

        'スクロール処理 
        Protected Sub Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles MyBase.Scroll
            ' False repaints without clearing the rows' Selected flags.
            ReDraw(False)
        End Sub


        Protected Sub CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles MyBase.CellMouseDown
            ' Header clicks arrive with RowIndex -1 and are ignored inside subSelectRowsState.
            If e.Button = MouseButtons.Left Then
                subSelectRowsState(e.RowIndex)
            End If
        End Sub


        'キー押下処理 
        Protected Sub KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown

            ' Any modifier combination is swallowed, so Shift or Ctrl cannot extend the built-in
            ' selection; Left, Right, PageUp and PageDown are blocked as well.
            If e.Shift Or e.Control Or e.Alt Then
                e.Handled = True
            ElseIf e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or _
                   e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                e.Handled = True
            ElseIf e.KeyCode = Keys.Space Then
                If Me.CurrentCell IsNot Nothing Then
                    ' The row is restyled right after its state is toggled, so it does not wait
                    ' for the next paint.
                    subSelectRowsState(Me.CurrentCell.RowIndex)
                    subSelectRowsView(Me.CurrentCell.RowIndex)
                End If
                e.Handled = False
            Else
                e.Handled = False
            End If
        End Sub


        '行前処理
        Protected Sub RowPrePaint(ByVal sender As Object, ByVal e As DataGridViewRowPrePaintEventArgs) Handles MyBase.RowPrePaint
            '選択した行に対する処理は行わず
            e.PaintParts = e.PaintParts And Not DataGridViewPaintParts.SelectionBackground
            ' With the selection background removed, a row's color comes only from the
            ' DefaultCellStyle that subSelectRowsView assigns.
            subSelectRowsView(e.RowIndex)

        End Sub


        '行後処理
        Protected Sub RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles MyBase.RowPostPaint
            Dim dgv As DataGridView = DirectCast(sender, DataGridView)

            '行周り線指定
            Dim sp As New Pen(Color.DarkGray, 4)
            If e.RowIndex >= 0 Then
                ' Only the current cell's row gets the 4-pixel dark gray frame.
                If sender.CurrentCellAddress.Y = e.RowIndex Then
                    ' X starts after the row header when it is visible, and W is the total width
                    ' of all visible columns, so the frame spans every column.
                    Dim X As Integer = CInt(IIf(dgv.RowHeadersVisible, dgv.RowHeadersWidth, 0))
                    Dim Y As Integer = e.RowBounds.Top
                    Dim W As Integer = dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) '水平スクロールを考慮2010/02/02
                    Dim H As Integer = e.RowBounds.Height
                    e.Graphics.DrawRectangle(sp, X, Y, W, H)
                End If
            End If
            ' A new Pen is created and disposed on each row paint.
            sp.Dispose()

        End Sub


        '現在行変動

        Protected Sub CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.CurrentCellChanged

            ' In single-select mode only row 0's selection colors change: white when no row is
            ' selected, and highlight when one is.
            If Me.MultiSelect = False AndAlso Me.Rows.Count > 0 Then
                If Me.SelectedRows.Count = 0 Then
                    Dim rws As System.Windows.Forms.DataGridViewRowCollection = Me.Rows

                    With rws.Item(0).DefaultCellStyle
                        .SelectionBackColor = Color.White
                        .SelectionForeColor = Color.Black
                    End With
                Else
                    With Me.Rows(0).DefaultCellStyle
                        .SelectionBackColor = System.Drawing.SystemColors.Highlight
                        .SelectionForeColor = Color.White
                    End With
                End If
            End If

            '再描画
            ReDraw(False)
        End Sub

        Protected Sub CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles MyBase.CellClick
            ' Reruns the color adjustment and the repaint on each click, even if the current cell
            ' did not change.
            CurrentCellChanged(sender, New EventArgs())
        End Sub

        Private Sub subSelectRowsState(ByVal vintRow As Integer)
            If vintRow < 0 Then
                Exit Sub
            End If

            ' In list mode with MultiSelect off the list is cleared first, so it holds at most one
            ' index. For example, with {3}, clicking row 3 clears the list and adds 3 back, so a
            ' second click does not unselect the row. With MultiSelect on, {3} becomes {}.
            If Me.mintColumnsIndex < 0 Then
                If Me.MultiSelect = False Then
                    'メモリクリア 
                    Me.maltRowsState.Clear()
                End If
                '行リスト状態記憶更新 
                If Me.maltRowsState.Contains(vintRow) Then
                    ' ArrayList.Remove compares by Equals, so the boxed Integer with the same
                    ' value is removed.
                    Me.maltRowsState.Remove(vintRow)
                Else
                    Me.maltRowsState.Add(vintRow)
                End If
            Else
                ' Column mode flips the stored value in that row's state column.
                Me.Rows(vintRow).Cells(Me.mintColumnsIndex).Value = Not Me.Rows(vintRow).Cells(Me.mintColumnsIndex).Value
            End If
        End Sub

        Private Sub subSelectRowsView(ByVal vintRow As Integer)
            If vintRow < 0 Then
                Exit Sub
            End If

            ' In single-select mode this method assigns no colors and leaves the row's style
            ' unchanged.
            If Me.MultiSelect = False Then
                Exit Sub
            End If

            Dim blnSelectRowsState As Boolean

            '行リスト状態
            If Me.mintColumnsIndex < 0 Then
                blnSelectRowsState = CBool(IIf(Me.maltRowsState.Contains(vintRow), True, False))
            Else
                blnSelectRowsState = CBool(IIf(CBool(Me.Rows(vintRow).Cells(Me.mintColumnsIndex).Value), True, False))
            End If

            '行背景・前景・選択背景・選択前景色設定
            If blnSelectRowsState = True Then
                ' Selection colors equal the normal colors, so the built-in selection cannot
                ' change how a row looks.
                Dim dvcs2 As DataGridViewCellStyle = New DataGridViewCellStyle()
                dvcs2.BackColor = System.Drawing.SystemColors.Highlight
                dvcs2.ForeColor = Color.White
                dvcs2.SelectionBackColor = System.Drawing.SystemColors.Highlight
                dvcs2.SelectionForeColor = Color.White
                Me.Rows(vintRow).DefaultCellStyle = dvcs2
            Else
                Dim dvcs As DataGridViewCellStyle = New DataGridViewCellStyle()
                dvcs.BackColor = Color.White
                dvcs.ForeColor = Color.Black
                dvcs.SelectionBackColor = Color.White
                dvcs.SelectionForeColor = Color.Black
                Me.Rows(vintRow).DefaultCellStyle = dvcs
            End If
        End Sub

        ''' <summary>
        ''' Setting a negative value returns to list mode; the list is not cleared when switching.
        ''' </summary>
        Public WriteOnly Property StateColumnsIndex As Integer
            Set(ByVal value As Integer)
                Me.mintColumnsIndex = value
            End Set
        End Property

        '行選択状態クリア

        Public Sub subClearSelection()
            ' Clears either the list or every row's column value, repaints, then removes the
            ' current cell so no row is framed.
            If Me.mintColumnsIndex < 0 Then
                '行リスト状態記憶クリア 
                Me.maltRowsState.Clear()
            Else
                Dim i As Integer
                For i = 0 To Me.RowCount - 1
                    Me.Rows(i).Cells(Me.mintColumnsIndex).Value = False
                Next
            End If

            Me.Refresh()
            Me.CurrentCell = Nothing

        End Sub

        Public Sub subClearItems()
            ' Only the list needs clearing here, because column-mode values are removed with the
            ' rows.
            Me.Rows.Clear()
            Me.maltRowsState.Clear()
        End Sub


        '行選択状態設定

        Public Sub subAllSelection()
            ' Does nothing in single-select mode.
            If Me.MultiSelect = False Then
                Exit Sub
            End If

            Dim i As Integer
            If Me.mintColumnsIndex < 0 Then
                '行リスト状態記憶クリア 
                Me.maltRowsState.Clear()
                ' Stores indexes 0 through RowCount - 1; for example, 3 rows give {0, 1, 2}.
                For i = 0 To Me.RowCount - 1
                    Me.maltRowsState.Add(i)
                Next
            Else
                For i = 0 To Me.RowCount - 1
                    Me.Rows(i).Cells(Me.mintColumnsIndex).Value = True
                Next
            End If
            Me.Refresh()
        End Sub


        '再描画処理 
        Public Sub ReDraw(Optional ByVal blnMode As Boolean = True)

            '再描画処理 
            Me.VirtualMode = True
            ' VirtualMode is switched on and straight back off, so it ends False. With blnMode
            ' True, each row's built-in Selected flag is also cleared.
            Me.VirtualMode = False

            If blnMode Then
                Dim i As Integer
                For i = 0 To Rows.Count - 1
                    Rows(i).Selected = False
                Next
            End If
        End Sub


    End Class
End Class
