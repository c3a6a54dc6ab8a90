' Prints a screenshot of the primary display on a single landscape page, using A4 when the printer
' offers it, when Ctrl+P is pressed. gs_ハードコピー処理 filters the key event, prepares a PrintDocument
' and attaches pd_PrintPage. That handler captures the screen at print time, scales it to fit
' inside a 50-unit margin and draws it.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.Windows.Forms

Friend Module basハードコピー
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim img As System.Drawing.Bitmap = Nothing
        Dim rect As System.Drawing.Rectangle
        Dim intMargin As Integer
        Dim dblRatio As Double

        Try
            'プライマリディスプレイの大きさを知る
            rect = System.Windows.Forms.Screen.PrimaryScreen.Bounds
            'Bitmapオブジェクトを作成する
            img = New System.Drawing.Bitmap(rect.Width, rect.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
            'ImageオブジェクトのGraphicsオブジェクトを作成する
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(img)
                'Graphicsオブジェクトに、プライマリディスプレイのイメージをコピーする
                g.CopyFromScreen(rect.X, rect.Y, 0, 0, rect.Size, System.Drawing.CopyPixelOperation.SourceCopy)
            End Using

            intMargin = 50
            ' Nearest-neighbour scaling keeps screen pixels sharp instead of smoothing them.
            e.Graphics.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.NearestNeighbor

            dblRatio = 1

            ' Scales the capture to fit inside the margins on the page. Example: a 1920x1080
            ' screen on landscape A4 (1169x827 hundredths of an inch) first gets (827-100)/1080 ≈
            ' 0.673, giving a width of 1292 > 1069, so the ratio becomes 1069/1920 ≈ 0.557 and the
            ' image is drawn at 1069x601.
            If rect.Width >= rect.Height Then
                dblRatio = (e.PageBounds.Height - intMargin * 2) / rect.Height

                If CInt(rect.Width * dblRatio) > (e.PageBounds.Width - intMargin * 2) Then
                    dblRatio = (e.PageBounds.Width - intMargin * 2) / rect.Width
                End If
            Else
                dblRatio = (e.PageBounds.Width - intMargin * 2) / rect.Width

                If CInt(rect.Height * dblRatio) > (e.PageBounds.Width - intMargin * 2) Then
                    dblRatio = (e.PageBounds.Height - intMargin * 2) / rect.Height
                End If
            End If

            ' The image is drawn from the top-left margin corner, and the bitmap is disposed in
            ' Finally after drawing.
            e.Graphics.DrawImage(img, intMargin, intMargin, CInt(rect.Width * dblRatio), CInt(rect.Height * dblRatio))

            '次ページなし
            e.HasMorePages = False

        Catch ex As Exception
            Throw ex
        Finally
            If img IsNot Nothing Then
                img.Dispose()
            End If
            img = Nothing
        End Try

    End Sub

    Public Sub gs_ハードコピー処理(ByVal e As KeyEventArgs)

        'CTRL+P（印刷）キー押下時
        Dim pd As New PrintDocument

        Dim blnCtl, blnShift, blnAlt As Boolean

        Try
            'KeyDataが取得できませんので、Modifiersで代用
            blnCtl = IIf((e.Modifiers And Keys.Control) = Keys.Control, True, False)
            blnShift = IIf((e.Modifiers And Keys.Shift) = Keys.Shift, True, False)
            blnAlt = IIf((e.Modifiers And Keys.Alt) = Keys.Alt, True, False)

            'Control + P（印刷）キー押下時以外は終了
            If Not (e.KeyCode = Keys.P And blnCtl = True And blnShift = False And blnAlt = False) Then
                Exit Sub
            End If

        Catch ex As Exception
            Throw ex
        End Try

        '印刷
        Try

            '用紙を横向きにする
            pd.DefaultPageSettings.Landscape = True

            'プリンタコントローラーを指定する
            pd.PrintController = New Printing.StandardPrintController()

            'Ａ４サイズの用紙を選択する
            For Each ps As PaperSize In pd.PrinterSettings.PaperSizes

                ' If the printer lists no A4 size, the default paper size stays; the
                ' StandardPrintController set above prints without a progress dialog.
                If ps.Kind = PaperKind.A4 Then
                    pd.DefaultPageSettings.PaperSize = ps
                    Exit For
                End If
            Next ps

            ' イベントハンドラの設定
            AddHandler pd.PrintPage, AddressOf pd_PrintPage

            '印刷する
            pd.Print()

        Catch ex As Exception
            Throw ex
        Finally
            If pd IsNot Nothing Then
                pd.Dispose()
            End If
            pd = Nothing
        End Try

    End Sub

End Module
