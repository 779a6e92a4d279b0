' Hosts a list form: init builds the shared z0form wrapper once, and dispatch then routes
' lower-cased mode strings to the application's search, select and cancel handlers, passing that
' wrapper. Row headers show 1-based row numbers.
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class NSF0071MainForm
	Inherits System.Windows.Forms.Form

	' *
	' * Const/Public/Private 定義
	' *

	' * フォーム
	Private lvcls_form As z0form

	Public Function init(ByRef vpobj_parent As Object) As Boolean

		' * 一覧フォーム初期処理
		If (lvcls_form Is Nothing) Then
			' Built only on the first call, so the first call runs init twice.
			lvcls_form = New z0form
			' * このアプリケーション用にフォームを初期化する
			If Not gvcls_thisApp.initFormMain(lvcls_form) Then
				Exit Function
			End If
			lvcls_form.thisObject = Me
			lvcls_form.setParent(vpobj_parent)
			lvcls_form.init()
		End If
		lvcls_form.init()

		init = True

	End Function

	Public Function dispatch(ByVal vpstr_mode As String, ByRef rpstr_retvalue As String, ByRef rpstr_errormessage As String, ByRef vpstr_params() As String) As Boolean

		' Cleared first, so unmatched modes and handlers that set nothing return both outputs
		' empty.
		rpstr_retvalue = ""
		rpstr_errormessage = ""

		' Matching ignores case, and an unknown mode matches nothing and still returns True.
		Select Case VB.LCase(vpstr_mode)

			Case "search"
				' * 検索ボタン押下時処理
				If Not gvcls_thisApp.doActionSubSearchShip(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If

			Case "select"
				' * 選択ボタン押下時処理
				If Not gvcls_thisApp.doActionSubSelectShip(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If

			Case "end"
				' * 終了ボタン押下時処理
				If Not gvcls_thisApp.doActionSubCancel(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If

		End Select

		dispatch = True

	End Function

	Private Sub spd_list_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles spd_list.CellPainting

		' Column index -1 is the row-header column, and row 0 gets "1".
		If (e.ColumnIndex < 0 And e.RowIndex >= 0) Then
			e.Paint(e.ClipBounds, System.Windows.Forms.DataGridViewPaintParts.All)
			Dim rct As Rectangle = e.CellBounds
			rct.Inflate(-2, -2)
			System.Windows.Forms.TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), e.CellStyle.Font, rct, e.CellStyle.ForeColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
			' Stops the grid from painting its default header over the number.
			e.Handled = True
		End If

	End Sub

End Class
