' Hosts a Windows Forms screen whose behaviour lives in an application object rather than in the
' form. init builds a z0form wrapper, registers it through gvcls_thisApp.initFormMain, points it
' back at this form and initializes it. dispatch then maps a mode string to the matching doAction
' method on NSP0070Main.gvcls_thisApp, passing that same wrapper, the parameter array and the two
' output strings. init must run first because lvcls_form is set nowhere else. A paint handler
' draws a flat border on fra_dts2.
Option Strict Off
Option Explicit On

Partial Friend Class NSF0070MainForm
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    Public WithEvents txt_money_fraction_adjust As System.Windows.Forms.TextBox
    Public WithEvents Label38 As System.Windows.Forms.Label
    Public WithEvents Label37 As System.Windows.Forms.Label
    Public WithEvents txt_money_no_fraction_adjust As System.Windows.Forms.TextBox
	Public WithEvents txt_money_all As System.Windows.Forms.TextBox
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents Label43 As System.Windows.Forms.Label
	Public WithEvents txt_fsc As System.Windows.Forms.TextBox
	Public WithEvents txt_name_fsc As System.Windows.Forms.TextBox
	Public WithEvents txt_product_search As System.Windows.Forms.TextBox
	Public WithEvents cmb_product_search As System.Windows.Forms.ComboBox
	Public WithEvents cmb_derivery_search As System.Windows.Forms.ComboBox
	Public WithEvents txt_derivery_search As System.Windows.Forms.TextBox
	Public WithEvents cmb_customer_search As System.Windows.Forms.ComboBox
	Public WithEvents txt_customer_search As System.Windows.Forms.TextBox
	Public WithEvents Label45 As System.Windows.Forms.Label
	Public WithEvents Label46 As System.Windows.Forms.Label
	Public WithEvents Label47 As System.Windows.Forms.Label
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
#End Region 
	''' <summary>
	''' Wrapper shared by init and every dispatch call; it stays Nothing until init runs.
	''' </summary>
	Private lvcls_form As z0form
	Public Function init() As Boolean
		
		
		lvcls_form = New z0form 
		' If registration fails, init returns False and the wrapper is left without thisObject set
		' or init called.
		If gvcls_thisApp.initFormMain(lvcls_form) = False Then Exit Function
		lvcls_form.thisObject = Me
		lvcls_form.init() 
		
		init = True
		
	End Function
	
	''' <summary>
	''' Returns True when the chosen handler succeeds, and also when the mode matches no case, since
	''' the Select simply falls through. Either way the output strings hold whatever the handler
	''' wrote, or stay empty.
	''' </summary>
	Public Function dispatch(ByVal vpstr_mode As String, ByRef rpstr_retvalue As String, ByRef rpstr_errormessage As String, ByRef vpstr_params() As String) As Boolean
		
		' Outputs are cleared first so a caller never sees values left over from an earlier call.
		rpstr_retvalue = ""
		rpstr_errormessage = ""
		
		
		' Matching ignores case, so "INS" and "Ins" both lower to "ins" and reach doActionInsert.
		Select Case LCase(vpstr_mode)
			Case "start"
				If Not NSP0070Main.gvcls_thisApp.doActionStart(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					' Leaving here returns the default False, with the message set by the handler,
					' so the caller can tell the action failed.
					Exit Function
				End If
			Case "ins"
				If Not NSP0070Main.gvcls_thisApp.doActionInsert(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
			Case "upd"
				If Not NSP0070Main.gvcls_thisApp.doActionUpdate(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
			Case "del"
				If Not NSP0070Main.gvcls_thisApp.doActionDelete(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
			Case "end"
				If Not NSP0070Main.gvcls_thisApp.doActionEnd(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
			Case "term"
				If Not NSP0070Main.gvcls_thisApp.doActionTerm(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
			Case "save"
				If Not NSP0070Main.gvcls_thisApp.doActionSave(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
			Case "cancel"
				If Not NSP0070Main.gvcls_thisApp.doActionCancel(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
			Case "salehistory"
				If Not NSP0070Main.gvcls_thisApp.doActionsalehistory(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
			Case "shiphistory"
				If Not NSP0070Main.gvcls_thisApp.doActionShiphistory(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
			Case "inputstart"
				If Not NSP0070Main.gvcls_thisApp.doActioninputstart(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
			Case "tax"
				If Not NSP0070Main.gvcls_thisApp.doActionTax(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
			Case "div_sale"
				If Not NSP0070Main.gvcls_thisApp.doActionDivSaleChange(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
			' "calcback" is the last mode handled; any other string ends the Select with nothing
			' done.
			Case "calcback"
				If Not NSP0070Main.gvcls_thisApp.doActionCalcBack(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) Then
					Exit Function
				End If
				
		End Select
		
		dispatch = True
	End Function
	
	
	
	
	Private Sub group_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fra_dts2.Paint
        ' sender is typed Object, so reading ClientRectangle is late bound and depends on Option
        ' Strict Off.
        Dim groupRectangle As System.Drawing.Rectangle = sender.ClientRectangle
        ' The border is drawn on the event's own Graphics over the whole client area, so it is
        ' repainted on each Paint event.
        ControlPaint.DrawBorder3D(e.Graphics, groupRectangle, Border3DStyle.Flat, Border3DSide.Middle)
        groupRectangle = Nothing
    End Sub
	
End Class
