' Manages the result window of a sales-record search. init lazily builds one z0form wrapper for
' the window and registers it with the application object. dispatch then hands that same wrapper
' to the application's search, select or cancel action, so init must run before dispatch. The grid
' draws 1-based row numbers in its row headers.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class NSF0070SubForm
    Inherits System.Windows.Forms.Form
    '========================================================================================
    'Module      :検索結果画面(NSF0070SubForm)
    '　
    'Function:
    '   ＜概　要＞
    '   　売上記録一覧の検索結果画面を管理する。
    '
    '　<構　文> New()
    '　　・クラスの初期化。
    '　　
    '     dispatch():機能の実行
    '      
    '　　　init():画面表示
    '　
    '　<使　用　例>
    '
    '
    '　<備　考>
    '
    '--------------------------------------------------------------------------------
    '   キー情報      2008/05/07  コンバート
    '========================================================================================

    '共有form
    Private lvcls_form As z0form


    '________________________________________________________________________________________
    '
    '   機能      :初期処理
    '
    '   返り値    :取得結果:True
    '
    '   機能説明  :初期処理
    '   備考      :
    '
    Public Function init(ByRef vpobj_parent As Object) As Boolean
        '   コントロールの初期設定
        If lvcls_form Is Nothing Then
            ' The wrapper is created only on the first call; later calls reuse it and just run its
            ' init again.
            lvcls_form = New z0form
            ' If registration fails, the function leaves without reaching Return, so it yields
            ' False.
            If gvcls_thisApp.initFormMain(lvcls_form) = False Then
                '   　コマンドクラスの初期化処理に失敗した場合
                Exit Function
            End If
            lvcls_form.thisObject = Me
            Call lvcls_form.setParent(vpobj_parent)
            Call lvcls_form.init()
        End If
        Call lvcls_form.init()

        Return True
    End Function

    '________________________________________________________________________________________
    '
    '   機能      :イベントディスパッチ処理
    '
    '   返り値    :処理結果：True - 成功　, False - 失敗
    '
    '   機能説明  :処理呼び出し
    '   備考      :
    '
    Public Function dispatch(ByVal vpstr_mode As String, ByRef rpstr_retvalue As String, ByRef rpstr_errormessage As String, ByRef vpstr_params() As String) As Boolean
        rpstr_retvalue = ""
        rpstr_errormessage = ""
        ' The mode is lower-cased, so "Search" and "SEARCH" both match. An unmatched mode runs
        ' nothing and returns True with both outputs empty.
        Select Case LCase(vpstr_mode)
            Case "search"           '   検索実行
                ' If an action fails, the function leaves early and returns False, keeping
                ' whatever the action wrote into rpstr_errormessage.
                If gvcls_thisApp.doActionSubSearchSale(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) = False Then Exit Function
            Case "select"           '   選択して終了
                If gvcls_thisApp.doActionSubSelect(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) = False Then Exit Function
            Case "end"              '   キャンセル
                If gvcls_thisApp.doActionSubCancel(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) = False Then Exit Function
        End Select
        Return True
    End Function

    Private Sub spd_list_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles spd_list.CellPainting
        ' A negative column index marks a row-header cell, and a non-negative row index skips the
        ' column-header row. Setting Handled afterwards stops the default painting.
        If e.ColumnIndex < 0 And e.RowIndex >= 0 Then
            '描画する
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            '行番号を表示する領域を計算する
            Dim indexRect As Rectangle = e.CellBounds
            ' Shrinks the text box by 2 pixels on each side, so a 40-pixel-wide header leaves 36
            ' pixels. Row index 0 is drawn as "1".
            indexRect.Inflate(-2, -2)
            '行番号を描画する
            TextRenderer.DrawText(e.Graphics,
                (e.RowIndex + 1).ToString(),
                e.CellStyle.Font,
                indexRect,
                e.CellStyle.ForeColor,
                TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
            '描画が完了したことを知らせる
            e.Handled = True
        End If
    End Sub


End Class
