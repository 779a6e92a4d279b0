' Backs a sales-entry screen and its two history pick-lists. It opens the database connection,
' runs the main form, and answers the form's actions by validating, looking up records and saving
' sale rows. On save, data moves from the form through lGetMainForm into an NPF0070MainForm copy,
' then through lsetSQLParamsExecuteReceive into one parameter string that every statement of that
' save uses inside a single transaction. The history dialogs write their pick into the parent form
' together with a flag field, and the method that opened the dialog reads that flag after the
' modal dialog returns. The txt_mode field (ins, upd or del) selects the save path and the screen
' state restored afterwards. Functions that leave through Exit Function return False, the Boolean
' default, and callers treat that as failure.
Option Strict Off
Option Explicit On

''' <summary>
''' Every public doAction method takes the same four parameters. Most use only the form; doActionTax
''' and doActionCalcBack read vpstr_params, and doActionStart, doActionCancel and doActionSave pass
''' them on unchanged.
''' </summary>
Friend Class NSP0070Action
    '------------------------------------------------------------------------'
    '　定数'
    '------------------------------------------------------------------------'
    Private Const LC_PID As String = "NSP0070"
    ''' <summary>
    ''' Labels for the sale history list's div_sale column. A DIV_SALE of "1" shows SALE_ADJUST; any
    ''' other value, including an empty one, shows SALE.
    ''' </summary>
    Private Const SALE As String = "売上"
    Private Const SALE_ADJUST As String = "調整"

    '------------------------------------------------------------------------'
    '　メンバー'
    '------------------------------------------------------------------------'
    '文字列操作に使用する'
    Private lvcls_str As New z0lib.z0string

    'データベースアクセスに使用する'
    Private lvcls_db As New z0lib.z0database

    'メッセージクラス'
    Private lvcls_msg As New z0lib.z0message
    ''' <summary>
    ''' Every error, warning, info and yes/no prompt in this class goes through this object. A
    ''' declined queryYes is how each confirm step cancels its action.
    ''' </summary>
    Private lvcls_disp As New z0lib.z0dispMessage
    ''' <summary>
    ''' Handles the system-table calls: the tax-rate lookup, reading a new slip number and writing
    ''' it back, and lockUpdate, which every save runs right after tranBegin.
    ''' </summary>
    Private lvcls_sysdb As New NSP0000database

    '------------------------------------------------------------------------'
    'Name:      startup
    'Overview:  初期処理を行う
    '------------------------------------------------------------------------'
    Public Function startup() As Boolean
        ' Opens the single connection in lvcls_db. Every query and transaction here uses it, and
        ' the form receives it in initFormMain; it stays open until doActionTerm disconnects. On
        ' failure the error is shown and Exit Function returns False, so the caller should not
        ' open the form.
        If lvcls_db.connect = False Then
            lvcls_disp.dispError(lvcls_db.getLastError, "startup")
            Exit Function
        End If

        Return True
    End Function

    '#begin メインフォーム用 ---------'
    '------------------------------------------------------------------------'
    'Name:      initFormMain
    'Overview:  入力画面のロードに伴う初期処理
    '------------------------------------------------------------------------'
    Public Function initFormMain(ByRef rpcls_form As z0lib.z0form) As Boolean
        ' Hands this class's connection object to the form, so the form's own data access uses the
        ' same connection as the queries and transactions started here.
        rpcls_form.setDatabase(lvcls_db)

        Return True
    End Function

    '------------------------------------------------------------------------'
    'Name:       openFormMain
    'Overview:   入力フォームを開く
    '------------------------------------------------------------------------'
    Public Function openFormMain() As Boolean
        With KSP.NSF0070MainForm
            ' A failed init returns False without showing the form; Application.Run is reached
            ' only after init succeeds.
            If .init() = False Then Exit Function

            ' Application.Run starts the message loop and blocks until the main form closes, so
            ' True is returned only after the screen has been shut.
            Call System.Windows.Forms.Application.Run(KSP.NSF0070MainForm)
        End With

        Return True
    End Function

    '#end ----------------------------'

    '------------------------------------------------------------------------'
    'Name:       doActionEnd
    'Overview:   終了要求処理
    '------------------------------------------------------------------------'
    Public Function doActionEnd(ByRef rpcls_form As z0lib.z0form, ByRef vpstr_params() As String, ByRef rpstr_retvalue As String, ByRef rpstr_errormessage As String) As Boolean
        ' Only asks the form to end. The discard prompt and the disconnect are in doActionTerm,
        ' not here.
        rpcls_form.term()

        Return True
    End Function


    '------------------------------------------------------------------------'
    'Name:       doActionTerm
    'Overview:   フォームを閉じる
    '------------------------------------------------------------------------'
    Public Function doActionTerm(ByRef rpcls_form As z0lib.z0form, ByRef vpstr_params() As String, ByRef rpstr_retvalue As String, ByRef rpstr_errormessage As String) As Boolean
        ' With unsaved changes the user must confirm. Declining jumps to cancel, which sets
        ' cancelUnload so the form stays open, and returns False.
        If rpcls_form.getChanged() Then
            If lvcls_disp.queryYes(lvcls_msg.getMessage("common", "query.changedend")) = False Then
                GoTo cancel
            End If
        End If

        ' The connection is closed only on the path where the close goes ahead; a cancelled close
        ' keeps it open, because the form stays in use.
        lvcls_db.disconnect()

        Return True

        '--------------------'
cancel:
        rpcls_form.cancelUnload = True

        Return False
    End Function

    '------------------------------------------------------------------------'
    'Name:      doActionStart
    'Overview:  開始処理
    '------------------------------------------------------------------------'
    Public Function doActionStart( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef vpstr_params() As String, _
        ByRef rpstr_retvalue As String, _
        ByRef rpstr_errormessage As String) As Boolean

        ' Puts the form into its start state before doActionInsert runs, so a new screen opens
        ' with the Insert edits applied and a slip number displayed.
        If rpcls_form.editItems("Start") = False Then Exit Function

        ' Called through the application object NSP0070Main.gvcls_thisApp rather than on Me, with
        ' all four arguments passed unchanged. A False from it makes this method return False.
        If NSP0070Main.gvcls_thisApp.doActionInsert( _
            rpcls_form, _
            vpstr_params, _
            rpstr_retvalue, _
            rpstr_errormessage) = False Then Exit Function


        Return True
    End Function

    '------------------------------------------------------------------------'
    'Name:      doActionInsert
    'Overview:  新規作成画面用のイベント処理。
    '           新規入力中の内容は全てクリアする
    '------------------------------------------------------------------------'
    Public Function doActionInsert( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef vpstr_params() As String, _
        ByRef rpstr_retvalue As String, _
        ByRef rpstr_errormessage As String) As Boolean

        ' The same discard check opens doActionUpdate and doActionDelete. With changes pending, a
        ' No answer returns False and leaves the form as it is.
        If rpcls_form.getChanged Then
            If lvcls_disp.queryYes(lvcls_msg.getMessage("common", "query.changed")) = False Then
                GoTo cancel
            End If
        End If

        ' The Common edits run before the mode-specific Insert edits. A failure in Common leaves
        ' through Exit Function and a failure in Insert through cancel; both return False.
        If rpcls_form.editItems("Common") = False Then Exit Function

        If rpcls_form.editItems("Insert") = False Then GoTo cancel

        Dim lstr_no_sale As String
        ' This number is for display only, because getNewSlipNo is called here outside any
        ' transaction. lDBInsert reads a number again under lockUpdate when saving and overwrites
        ' txt_no_sale with it, so the saved number can differ from the one shown now.
        If lgetNo_ShipProductSlip(rpcls_form, lstr_no_sale) = False Then GoTo cancel
        rpcls_form.setPropString("txt_no_sale", lstr_no_sale)

        Return True
        '--------------------'
cancel:

        Return False
    End Function

    '------------------------------------------------------------------------'
    'Name:      doActionUpdate
    'Overview:  変更画面用のイベント処理。
    '           画面内容を変更して更新ボタンを押下した時の処理
    '------------------------------------------------------------------------'
    Public Function doActionUpdate( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef vpstr_params() As String, _
        ByRef rpstr_retvalue As String, _
        ByRef rpstr_errormessage As String) As Boolean

        ' Same discard prompt as doActionInsert. The Common and Update edit sets that follow put
        ' the form into change mode; either failing returns False.
        If rpcls_form.getChanged() Then
            If lvcls_disp.queryYes(lvcls_msg.getMessage("common", "query.changed")) = False Then
                GoTo cancel
            End If
        End If

        If rpcls_form.editItems("Common") = False Then Exit Function

        If rpcls_form.editItems("Update") = False Then GoTo cancel

        Return True

        '--------------------'
cancel:
        Return False
    End Function

    '------------------------------------------------------------------------'
    'Name:      doActionDelete
    'Overview:  削除画面用のイベント処理。
    '           削除ボタンを押下した時の処理
    '------------------------------------------------------------------------'
    Public Function doActionDelete( _
    ByRef rpcls_form As z0lib.z0form, _
    ByRef vpstr_params() As String, _
    ByRef rpstr_retvalue As String, _
    ByRef rpstr_errormessage As String) As Boolean

        ' Same discard prompt as doActionInsert, followed by the Common and Delete edit sets;
        ' either failing returns False.
        If rpcls_form.getChanged() Then
            If lvcls_disp.queryYes(lvcls_msg.getMessage("common", "query.changed")) = False Then
                GoTo cancel
            End If
        End If

        If rpcls_form.editItems("Common") = False Then Exit Function

        If rpcls_form.editItems("Delete") = False Then GoTo cancel

        Return True

        '--------------------'
cancel:
        Return False
    End Function

    '------------------------------------------------------------------------'
    'Name:      doActionCancel
    'Overview:  登録・更新・削除後画面初期状態へ戻すイベント処理。
    '------------------------------------------------------------------------'
    Public Function doActionCancel( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef vpstr_params() As String, _
        ByRef rpstr_retvalue As String, _
        ByRef rpstr_errormessage As String) As Boolean

        ' Asks before the current entry is thrown away. A No returns False through Exit Function
        ' and leaves the form untouched.
        If lvcls_disp.queryYes(lvcls_msg.getMessage("common", "query.Cancel")) = False Then    'No'
            Exit Function
        End If

        Dim lstr_mode As String
        ' The mode is lower-cased before matching, so "INS", "Ins" and "ins" all take the insert
        ' branch. Any other value changes nothing and still returns True.
        lstr_mode = rpcls_form.getPropString("txt_mode")

        'viと処理とを対応づける'
        Select Case LCase(lstr_mode)
            Case "ins"
                ' Each branch first resets the form with the Start edit set, then reruns that
                ' mode's setup. In insert mode this fetches a new display slip number again.
                If rpcls_form.editItems("Start") = False Then GoTo cancel
                If doActionInsert(rpcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) = False Then GoTo cancel
            Case "upd"
                If rpcls_form.editItems("Start") = False Then GoTo cancel
                If doActionUpdate(rpcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) = False Then GoTo cancel
            Case "del"
                If rpcls_form.editItems("Start") = False Then GoTo cancel
                If doActionDelete(rpcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) = False Then GoTo cancel
            Case Else
                'NOP'
        End Select

        Return True

        '--------------------'
cancel:

        Return False
    End Function

    '------------------------------------------------------------------------'
    'Name:      doActioninputstart()
    'Overview:  初期処理
    '------------------------------------------------------------------------'
    Public Function doActioninputstart( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef vpstr_params() As String, _
        ByRef rpstr_retvalue As String, _
        ByRef rpstr_errormessage As String) As Boolean

        'required エラーチェック'
        If rpcls_form.getPropString("txt_div_sale") = 0 Then        '区分が売上の場合'
            ' txt_div_sale is compared with the number 0. Under Option Strict Off this converts
            ' the text numerically, so "0" selects the sale check set and any other number selects
            ' the adjustment check set.
            If rpcls_form.checkItems("inputstart_divSale0") = False Then GoTo cancel
        Else                                                        '区分が調整の場合'
            If rpcls_form.checkItems("inputstart_divSale1") = False Then GoTo cancel
        End If

        ' Looks up the tax division and unit price for the entered delivery, product and sale
        ' date. The fetched values are already in the form when the inputstart edit set is
        ' applied. A lookup failure returns False through Exit Function.
        If lDBSearchPriceSelect(rpcls_form) = False Then Exit Function

        If rpcls_form.editItems("inputstart") = False Then GoTo cancel

        Return True
        '--------------------'
cancel:
        Return False

    End Function

    '------------------------------------------------------------------------'
    'Name:      doActionSave
    'Overview:  保存処理
    '------------------------------------------------------------------------'
    Public Function doActionSave( _
    ByRef rpcls_form As z0lib.z0form, _
    ByRef vpstr_params() As String, _
    ByRef rpstr_retvalue As String, _
    ByRef rpstr_errormessage As String) As Boolean

        Dim ludt_Main As NPF0070MainForm
        ' The form is copied into this structure once, before any save step. Values that the save
        ' later writes back to the form do not reach this copy, except the slip number that
        ' lDBInsert sets in both.
        Call lGetMainForm(rpcls_form, ludt_Main)

        'キーのチェック'
        Dim lstr_mode As String
        ' The mode is read after the copy is taken. The same lower-cased value drives both the
        ' save switch and the reset switch below.
        lstr_mode = rpcls_form.getPropString("txt_mode")

        'viと処理とを対応づける'
        Select Case LCase(lstr_mode)
            Case "ins"
                ' Insert and update must pass hisuu_check on the copied values before anything is
                ' written. Delete skips that check and goes straight to its confirm prompt.
                If hisuu_check(ludt_Main) = False Then GoTo cancel
                If ProcessInsert(rpcls_form, ludt_Main) = False Then GoTo cancel
            Case "upd"
                If hisuu_check(ludt_Main) = False Then GoTo cancel
                If ProcessUpdate(rpcls_form, ludt_Main) = False Then GoTo cancel
            Case "del"
                If ProcessDelete(rpcls_form, ludt_Main) = False Then GoTo cancel
            Case Else
                'NOP'
        End Select

        ' This line is reached only when the save branch did not jump to cancel, so the success
        ' message never follows a failed or declined save.
        lvcls_disp.dispInfo(lvcls_msg.getMessage("common", "info.savesuccess"))

        'viと処理とを対応づける'
        Select Case LCase(lstr_mode)
            Case "ins"
                ' After a successful save the screen is reset with the Start edits and the mode's
                ' own setup. In insert mode this also displays a fresh slip number for the next
                ' entry.
                If rpcls_form.editItems("Start") = False Then GoTo cancel
                If doActionInsert(rpcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) = False Then GoTo cancel
            Case "upd"
                If rpcls_form.editItems("Start") = False Then GoTo cancel
                If doActionUpdate(rpcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) = False Then GoTo cancel
            Case "del"
                If rpcls_form.editItems("Start") = False Then GoTo cancel
                If doActionDelete(rpcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) = False Then GoTo cancel
            Case Else
                'NOP'
        End Select

        Return True
        '--------------------'
cancel:

        Return False
    End Function

    '------------------------------------------------------------------------'
    'Name:      doActionShiphistory
    'Overview:  出荷実績サブフォームボタン押下時処理
    '------------------------------------------------------------------------'
    Public Function doActionShiphistory( _
    ByRef rpcls_form As z0lib.z0form, _
    ByRef vpstr_params() As String, _
    ByRef rpstr_retvalue As String, _
    ByRef rpstr_errormessage As String) As Boolean

        ' checkItems validates the form before the dialog opens. The flag is cleared next, so a
        ' value left from an earlier pick cannot cause a load when the dialog is closed without
        ' choosing.
        If rpcls_form.checkItems("shiphistory_Click") = False Then GoTo cancel

        rpcls_form.setPropString("txt_subselectedShip", "")

        '履歴サブフォームの出力'
        If openFormSub2(rpcls_form) = False Then GoTo cancel
        ' Runs after the modal dialog has closed. doActionSubSelectShip sets this flag to "1" and
        ' copies the picked date and moist number into this form. Then the shipment detail lookup,
        ' the price lookup and the Selected_Ship edits run in that order; any failure returns
        ' False.
        If rpcls_form.getPropString("txt_subselectedShip") <> "" Then
            If lDBSearchShipSelect(rpcls_form) = False Then GoTo cancel
            If lDBSearchPriceSelect(rpcls_form) = False Then GoTo cancel
            If rpcls_form.editItems("Selected_Ship") = False Then GoTo cancel
        End If

        Return True
        '--------------------'
cancel:

        Return False
    End Function

    '------------------------------------------------------------------------'
    'Name:      doActionSaleHistory
    'Overview:  売上履歴サブフォームボタン押下時処理
    '------------------------------------------------------------------------'
    Public Function doActionsalehistory( _
    ByRef rpcls_form As z0lib.z0form, _
    ByRef vpstr_params() As String, _
    ByRef rpstr_retvalue As String, _
    ByRef rpstr_errormessage As String) As Boolean

        If rpcls_form.checkItems("cmd_sale_history_Click") = False Then GoTo cancel

        ' Cleared before the dialog opens. Only lresultOkSubSelect sets it again, so closing the
        ' dialog through doActionSubCancel loads nothing.
        rpcls_form.setPropString("txt_subselectedSale", "")

        '売上履歴サブフォームの出力'
        If openFormSub(rpcls_form) = False Then GoTo cancel
        ' A non-empty flag means a row was picked. ldbSelect then reloads the whole sale record by
        ' the sale date and number that were copied into this form.
        If rpcls_form.getPropString("txt_subselectedSale") <> "" Then
            If ldbSelect(rpcls_form) = False Then GoTo cancel

            ' The mode selects the edit set applied after loading. In insert mode, or any other
            ' mode, the record has already been written into the form, but the method returns
            ' False.
            Select Case LCase(rpcls_form.getPropString("txt_mode"))
                Case "upd" : If rpcls_form.editItems("SelectedSale_Upd") = False Then GoTo cancel
                Case "del" : If rpcls_form.editItems("SelectedSale_Del") = False Then GoTo cancel
                Case Else : GoTo cancel
            End Select

        End If

        Return True
        '--------------------'
cancel:

        Return False
    End Function
    '------------------------------------------------------------------------'
    'Name:      ProcessInsert
    'Overview:  新規登録処理
    '------------------------------------------------------------------------'
    Private Function ProcessInsert( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef rputd_mainform As NPF0070MainForm) As Boolean

        '区分が売上の場合'
        If rpcls_form.getPropString("txt_div_sale") = 0 Then
            ' Required-item checks depend on the sale division, as in doActioninputstart: 0 uses
            ' the sale set and any other number the adjustment set.
            If rpcls_form.checkItems("DB_Insert_divsale0") = False Then GoTo cancel
        Else                                                        '区分が調整の場合'
            If rpcls_form.checkItems("DB_Insert_divsale1") = False Then GoTo cancel
        End If

        ' A No answer leaves through Exit Function and returns False before any transaction is
        ' opened.
        If lvcls_disp.queryYes(lvcls_msg.getMessage("common", "query.saveins")) = False Then
            Exit Function
        End If

        ' lDBInsert runs the whole insert in one transaction and rolls back on its own failure.
        ' Only a committed insert reaches the set_cookie edits.
        If lDBInsert(rpcls_form, rputd_mainform) = False Then GoTo cancel

        If rpcls_form.editItems("set_cookie") = False Then GoTo cancel

        Return True
        '--------------------'
cancel:

        Return False
    End Function

    '------------------------------------------------------------------------'
    'Name:      ProcessUpdate
    'Overview:  更新処理
    '------------------------------------------------------------------------'
    Private Function ProcessUpdate( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef rputd_mainform As NPF0070MainForm) As Boolean

        ' The DB_Update checks run before the prompt. A failed check goes to cancel; a No answer
        ' or an ldbUpdate failure leaves through Exit Function. All of these return False.
        If rpcls_form.checkItems("DB_Update") = False Then GoTo cancel

        If lvcls_disp.queryYes(lvcls_msg.getMessage("common", "query.saveupd")) = False Then
            Exit Function
        End If

        If ldbUpdate(rpcls_form, rputd_mainform) = False Then Exit Function

        Return True
        '--------------------'
cancel:

        Return False
    End Function

    '------------------------------------------------------------------------'
    'Name:      ProcessDelete
    'Overview:  削除処理
    '------------------------------------------------------------------------'
    Private Function ProcessDelete( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef rputd_mainform As NPF0070MainForm) As Boolean

        ' Delete has no item check, so this prompt is the only gate before lDBDelete, which opens
        ' its own transaction.
        If lvcls_disp.queryYes(lvcls_msg.getMessage("common", "query.savedel")) = False Then
            GoTo cancel
        End If

        If lDBDelete(rpcls_form, rputd_mainform) = False Then GoTo cancel

        Return True

        '--------------------'
cancel:
        lvcls_db.tranRollback()

        Return False
    End Function

    '------------------------------------------------------------------------'
    'Name:      doActionTax
    'Overview:  消費税率を取得する。
    '------------------------------------------------------------------------'
    Public Function doActionTax( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef vpstr_params() As String, _
        ByRef rpstr_retvalue As String, _
        ByRef rpstr_errormessage As String) As Boolean

        'param items = %setPropTax%,%getPropDate_Year%,1
        Dim lstr_ProName_SetRateTax As String = vpstr_params(0)
        ' vpstr_params(0) names the property that receives the rate, and (1) names the property
        ' holding the date. (2) is the id for getNowTax as text; a non-numeric one becomes 1.
        Dim lstr_Value_DtSold As String = rpcls_form.getPropString(vpstr_params(1))
        Dim lstr_Value_Id As String = vpstr_params(2)

        Dim lint_Id As Integer
        ' For example, a third parameter of "x" or "" gives id 1, because IsNumeric is False for
        ' both. "1.5" passes IsNumeric and becomes 2, because CInt rounds exact halves to the even
        ' number.
        If IsNumeric(lstr_Value_Id) Then
            lint_Id = CInt(lstr_Value_Id)
        Else
            lint_Id = 1
        End If

        '消費税率の取得'
        Dim lint_rateTax As Integer
        ' Looks up the rate for the date text read from the property named in the second
        ' parameter. On failure the method returns False through Exit Function and the target
        ' property keeps its old value.
        If lvcls_sysdb.getNowTax( _
            lvcls_db, _
                lstr_Value_DtSold, _
                lint_Id, _
                lint_rateTax) = False Then Exit Function

        ' The Integer rate is turned into text implicitly under Option Strict Off and written to
        ' the property named in the first parameter.
        rpcls_form.setPropString(lstr_ProName_SetRateTax, lint_rateTax)

        Return True
    End Function

    '------------------------------------------------------------------------'
    'Name:      doActionCalcBack
    'Overview:  変更画面用のイベント処理。
    '           計算する
    '------------------------------------------------------------------------'
    Public Function doActionCalcBack( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef vpstr_params() As String, _
        ByRef rpstr_retvalue As String, _
        ByRef rpstr_errormessage As String) As Boolean


        ' vpstr_params(0) names the property holding the amount to split, and (1) names the
        ' property holding the quantity it is divided by. An empty property counts as 0.
        Dim lflt_moneyFraction As Single
        Dim lflt_value1 As Single = 0.0
        Dim lflt_unitPrice As Single
        Dim lflt_value2 As Single = 0.0

        ' Empty text keeps the 0 start value. Non-empty text is converted to Single implicitly
        ' under Option Strict Off.
        If rpcls_form.getPropString(vpstr_params(0)) <> "" Then
            lflt_value1 = rpcls_form.getPropString(vpstr_params(0))
        End If

        If rpcls_form.getPropString(vpstr_params(1)) <> "" Then
            lflt_value2 = rpcls_form.getPropString(vpstr_params(1))
        End If

        ' A zero or empty quantity ends the method with False. txt_unit_price and
        ' txt_money_fraction_adjust are left untouched.
        If lflt_value2.Equals(0) Then
            lflt_unitPrice = 0
            lflt_moneyFraction = 0
            Exit Function
        Else
            '単価を可能な限り正しく再計算する'
            lflt_unitPrice = System.Math.Round(lflt_value1 / lflt_value2 * 100) / 100
            '端数調整額を計算'
            lflt_moneyFraction = lflt_value1 - lflt_unitPrice * lflt_value2
            ' Example: an amount of 1000 over a quantity of 3 gives 1000/3*100 = 33333.33, which
            ' rounds to 33333, so the unit price is 333.33. The fraction is 1000 - 333.33*3 =
            ' 0.01, give or take Single precision. Math.Round sends exact halves to the even
            ' number.
            rpcls_form.setPropString("txt_unit_price", lflt_unitPrice)
            rpcls_form.setPropString("txt_money_fraction_adjust", lflt_moneyFraction)

        End If

        Return True
    End Function

    '------------------------------------------------------------------------'
    'Name:      doActionDivSaleChange
    'Overview:  変更画面用のイベント処理。
    '           売上の区分を変更する(excute)
    '------------------------------------------------------------------------'
    Public Function doActionDivSaleChange( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef vpstr_params() As String, _
        ByRef rpstr_retvalue As String, _
        ByRef rpstr_errormessage As String) As Boolean

        If rpcls_form.checkItems("DivSaleChange") = False Then
        End If

        ' The division is compared as text with "0" and "1" here. A value such as "00" or " 0"
        ' matches neither, so the method returns False without applying an edit set.
        If rpcls_form.getPropString("txt_div_sale") = "0" Then  '0＝売上選択時の処理'
            If rpcls_form.editItems("Sale") = False Then GoTo cancel
        ElseIf rpcls_form.getPropString("txt_div_sale") = "1" Then  '1＝調整選択時の処理'
            If rpcls_form.editItems("SaleAdjust") = False Then GoTo cancel
        Else
            GoTo cancel 'それ以外の場合'
        End If

        Return True

        '--------------------'
cancel:
        Return False
    End Function

    '------------------------------------------------------------------------'
    'Name:      lgetNo_ShipProductSlip
    'Overview:  新しい、出荷伝票番号を取得する
    'Param:     rpcls_form          フォームの内容が格納されているz0formオブジェクト
    '           rpstr_no_slip       [ref] 出荷伝票番号
    'Return:    True - 成功
    '           False - 失敗
    '------------------------------------------------------------------------'
    Public Function lgetNo_ShipProductSlip( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef rpstr_no_slip As String) As Boolean

        Dim lint_no As Integer
        ' The slip-kind code 7 passed here is also the one lsetNo_ShipProductSlip writes back
        ' with. The Integer result is turned into text by the implicit assignment below, so 123
        ' becomes "123".
        If lvcls_sysdb.getNewSlipNo( _
            lvcls_db, _
            False, _
            7, _
            lint_no) = False Then

            lvcls_disp.dispError(lvcls_sysdb.getLastError)
            Exit Function
        End If

        rpstr_no_slip = lint_no
        Return True
    End Function

    '------------------------------------------------------------------------------'
    '   Name   : lsetNo_ShipProductSlip'
    '   Note   : 出荷伝票番号　テーブル更新処理'
    '------------------------------------------------------------------------------'
    Public Function lsetNo_ShipProductSlip( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef str_no_slip As String) As Boolean
        ' CInt turns the slip text back into a number. lDBInsert calls this inside its transaction
        ' after the sale row is written, so a failure here rolls back the whole insert.
        If lvcls_sysdb.updateSlipNo( _
                        lvcls_db, _
                        7, _
                        CInt(str_no_slip)) = False Then
            lvcls_disp.dispError(lvcls_sysdb.getLastError)
            Exit Function
        End If

        Return True

    End Function

    '------------------------------------------------------------------------'
    'Name:      lDBSubSearchSale
    'Overview:  DB から検索
    '------------------------------------------------------------------------'
    Public Function lDBSubSearchSale( _
        ByRef rpcls_form As z0lib.z0form) As Boolean

        If lSearchObjects_sale(rpcls_form) = False Then
            Exit Function
        End If

        Dim vpint_rcnt As Integer       'レコード件数を格納する変数。
        ' The filled list's row count decides whether the no-data message appears. An empty result
        ' still returns True.
        vpint_rcnt = rpcls_form.getListPropCount("spd_list")  '現在のgrid件数を取得する。

        If vpint_rcnt = 0 Then
            lvcls_disp.dispInfo(lvcls_msg.getMessage("common", "info.nodata"))
        End If

        Return True
    End Function

    '------------------------------------------------------------------------'
    '   Name   : lDBSearchShip'
    'Overview:  出荷実績から検索
    '------------------------------------------------------------------------'
    Public Function lDBSearchShip( _
        ByRef rpcls_form As z0lib.z0form) As Boolean

        If lSearchShipObjects(rpcls_form) = False Then
            Exit Function
        End If

        Dim vpint_rcnt As Integer       'レコード件数を格納する変数。

        ' Same rule as lDBSubSearchSale: no rows shows the info message, and the method still
        ' returns True.
        vpint_rcnt = rpcls_form.getListPropCount("spd_list")  '現在のgrid件数を取得する。

        If vpint_rcnt = 0 Then
            lvcls_disp.dispInfo(lvcls_msg.getMessage("common", "info.nodata"))
        End If

        Return True
    End Function

    '------------------------------------------------------------------------'
    'Name:      openFormSub
    'Overview:  サブフォームを開く
    '------------------------------------------------------------------------'
    Public Function openFormSub( _
        ByRef rpcls_form As z0lib.z0form) As Boolean

        With KSP.NSF0070SubForm
            ' init receives the main form. The dialog's actions reach that form through
            ' getControls("@parent") to read the search criteria and write the pick. ShowDialog
            ' blocks until the dialog closes, so the caller can read the pick straight after this
            ' returns.
            If .init(rpcls_form) = False Then Exit Function

            .ShowDialog()
        End With

        Return True
    End Function
    '------------------------------------------------------------------------'
    'Name:      openFormSub2
    'Overview:  サブフォーム(実績履歴)を開く
    '------------------------------------------------------------------------'
    Public Function openFormSub2( _
        ByRef rpcls_form As z0lib.z0form) As Boolean

        ' Same modal pattern as openFormSub, but for the shipment history dialog, whose selection
        ' sets txt_subselectedShip.
        With KSP.NSF0071MainForm
            If .init(rpcls_form) = False Then Exit Function

            .ShowDialog()
        End With

        Return True
    End Function

    '------------------------------------------------------------------------'
    'Name:      doActionSubSearchShip
    'Overview:  履歴ボタン押下後検索処理  出荷実績
    '------------------------------------------------------------------------'
    Public Function doActionSubSearchShip( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef vpstr_params() As String, _
        ByRef rpstr_retvalue As String, _
        ByRef rpstr_errormessage As String) As Boolean

        ' Runs the shipment history search for the dialog's list. The result is False only when
        ' the query could not be opened.
        If lDBSearchShip(rpcls_form) = False Then Exit Function

        Return True
    End Function


    '------------------------------------------------------------------------'
    'Name:      doActionSubSearchSale
    'Overview:  履歴ボタン押下後検索処理  売上実績
    '------------------------------------------------------------------------'
    Public Function doActionSubSearchSale( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef vpstr_params() As String, _
        ByRef rpstr_retvalue As String, _
        ByRef rpstr_errormessage As String) As Boolean

        ' Runs the sale history search for the dialog's list and totals. The result is False only
        ' when the query could not be opened.
        If lDBSubSearchSale(rpcls_form) = False Then Exit Function

        Return True
    End Function

    '------------------------------------------------------------------------'
    'Name:      lSearchObjects_sale
    'Overview:  売上実績を検索して一覧に表示する
    'Param:     rpcls_form  [in]    フォームクラス
    '------------------------------------------------------------------------'
    Public Function lSearchObjects_sale( _
        ByRef rpcls_form As z0lib.z0form) As Boolean

        Dim lclsd_resultSet As New z0lib.z0dbResultset
        Dim lclsd_form As z0lib.z0form

        ' Search criteria come from the parent form, while the result rows go into this dialog's
        ' spd_list and total fields.
        lclsd_form = rpcls_form.getControls("@parent")
        Dim vpstr_params As String


        If lsetSQLParamsSearchSale(lclsd_form, vpstr_params) = False Then Exit Function

        Dim vpint_rcnt As Integer               'レコード件数を格納する変数'
        Dim vpint_money_sale As Long            '売上金額計'
        Dim vpint_total_money As Long           '合計金額計'
        Dim vpi_listrow As Integer              'リストの出力行番号'

        ' Opens lDBselectsale with the eight criteria. On failure the error is shown and False is
        ' returned, and the list keeps its old rows.
        If lvcls_db.openResultsetFile( _
            lclsd_resultSet, _
            LC_PID, _
            "lDBselectsale", _
            vpstr_params) = False Then

            lvcls_disp.dispError(lvcls_db.getLastError)
            Exit Function
        End If

        vpint_rcnt = 0
        vpint_money_sale = 0
        vpint_total_money = 0

        '--------------------------------------------------'
        ' 読込デーベースのデータ表示'
        '--------------------------------------------------'
        rpcls_form.setListPropRefresh("spd_list", False)
        ' Refresh is switched off while the list is rebuilt. The count is reset to 0 and then
        ' grown by one before each row is written, so rows are numbered from 1.
        rpcls_form.setListPropCount("spd_list", vpint_rcnt)
        While lvcls_db.isEOF(lclsd_resultSet) = False

            vpint_rcnt = vpint_rcnt + 1
            rpcls_form.setListPropCount("spd_list", vpint_rcnt)
            vpi_listrow = vpint_rcnt '行

            '売上伝票番号'
            rpcls_form.setListPropString("spd_list", vpi_listrow, "no_sale", lvcls_db.getStringValue(lclsd_resultSet, "NO_SALE"))
            '年'
            rpcls_form.setListPropString("spd_list", vpi_listrow, "dts_year", lvcls_db.getStringValue(lclsd_resultSet, "DTS_YEAR"))
            '月'
            rpcls_form.setListPropString("spd_list", vpi_listrow, "dts_month", lvcls_db.getStringValue(lclsd_resultSet, "DTS_MONTH"))
            '日'
            rpcls_form.setListPropString("spd_list", vpi_listrow, "dts_day", lvcls_db.getStringValue(lclsd_resultSet, "DTS_DAY"))
            '売上日付'
            rpcls_form.setListPropString("spd_list", vpi_listrow, "dt_sale", lvcls_db.getStringValue(lclsd_resultSet, "DT_SALE"))
            '区分'
            If lvcls_db.getStringValue(lclsd_resultSet, "DIV_SALE") = "1" Then
                rpcls_form.setListPropString("spd_list", vpi_listrow, "div_sale", SALE_ADJUST)            '区分'
            Else
                rpcls_form.setListPropString("spd_list", vpi_listrow, "div_sale", SALE)     '区分'
            End If

            ' Some result columns go into list keys with different spellings, such as NO_MOIST
            ' into cd_moist and NAME_GREAD into name_grade. Both names must be kept as they are
            ' for the list and the query to line up.
            rpcls_form.setListPropString("spd_list", vpi_listrow, "cd_moist", lvcls_db.getStringValue(lclsd_resultSet, "NO_MOIST"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "name_customer", lvcls_db.getStringValue(lclsd_resultSet, "NAME_CUSTOMER"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "name_drerivery", lvcls_db.getStringValue(lclsd_resultSet, "NAME_DERIVERY"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "name_product", lvcls_db.getStringValue(lclsd_resultSet, "NAME_PRODUCT"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "name_grade", lvcls_db.getStringValue(lclsd_resultSet, "NAME_GREAD"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "money_sale", lvcls_db.getStringValue(lclsd_resultSet, "MONEY_SALE")) '税抜き売上額'
            rpcls_form.setListPropString("spd_list", vpi_listrow, "note", lvcls_db.getStringValue(lclsd_resultSet, "NOTE"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "flg_fcs", lvcls_db.getStringValue(lclsd_resultSet, "FLG_FCS"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "unit_price_sale", lvcls_db.getStringValue(lclsd_resultSet, "UNIT_PRICE_SALE"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "weight_sale", lvcls_db.getStringValue(lclsd_resultSet, "WEIGHT_SALE"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "money_freight", lvcls_db.getStringValue(lclsd_resultSet, "MONEY_FREIGHT"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "total_money", lvcls_db.getStringValue(lclsd_resultSet, "TOTAL_MONEY"))

            '売上金額をここで計算してしまう
            vpint_money_sale = vpint_money_sale + lvcls_db.getDoubleValue(lclsd_resultSet, "MONEY_SALE")
            ' Both totals are Long. Each Double from getDoubleValue is added, and under Option
            ' Strict Off the sum goes back to Long with to-even rounding, so fractions are rounded
            ' at every row. For example 0 + 100.5 gives 100, and 100 + 0.5 gives 100 again.
            vpint_total_money = vpint_total_money + lvcls_db.getDoubleValue(lclsd_resultSet, "TOTAL_MONEY")

            lvcls_db.moveNext(lclsd_resultSet)      '次のレコードへ移行する。'

        End While
        ' "#,###" shows 1234567 as "1,234,567". A total of 0, as in the no-row case, shows as an
        ' empty field.
        rpcls_form.setPropString("txt_money_sale", vpint_money_sale.ToString("#,###"))
        rpcls_form.setPropString("txt_money_sale_freight", vpint_total_money.ToString("#,###"))
        ' Refresh is turned back on only after both totals are written, and the result set is
        ' closed last.
        rpcls_form.setListPropRefresh("spd_list", True)
        lvcls_db.closeResultset(lclsd_resultSet)
        Return True
    End Function

    '------------------------------------------------------------------------'
    'Name:      lSearchShipObjects
    'Overview:  出荷実績からの検索
    '------------------------------------------------------------------------'
    Public Function lSearchShipObjects( _
        ByRef rpcls_form As z0lib.z0form) As Boolean

        Dim lclsd_resultSet As New z0lib.z0dbResultset
        Dim lclsd_form As z0lib.z0form

        lclsd_form = rpcls_form.getControls("@parent")
        Dim vpstr_params As String


        ' Uses the same criteria builder as lSelectObjectShip, but reads from the parent form.
        ' Both methods then open lDBSearchHistoryShip.
        If lsetSQLParamsSelectShip(lclsd_form, vpstr_params) = False Then Exit Function

        Dim vpint_rcnt As Integer
        Dim vpi_listrow As Integer

        If lvcls_db.openResultsetFile( _
            lclsd_resultSet, _
            LC_PID, _
            "lDBSearchHistoryShip", _
            vpstr_params) = False Then

            lvcls_disp.dispError(lvcls_db.getLastError)
            Exit Function
        End If

        vpint_rcnt = 0

        '--------------------------------------------------'
        '           読込デーベースのデータ表示         名称'
        '--------------------------------------------------'
        rpcls_form.setListPropRefresh("spd_list", False)
        rpcls_form.setListPropCount("spd_list", vpint_rcnt)
        ' Rows fill from 1 as in lSearchObjects_sale. No totals are kept for shipments.
        While lvcls_db.isEOF(lclsd_resultSet) = False

            vpint_rcnt = vpint_rcnt + 1
            rpcls_form.setListPropCount("spd_list", vpint_rcnt)
            vpi_listrow = vpint_rcnt '行

            rpcls_form.setListPropString("spd_list", vpi_listrow, "dt_shipproduct", lvcls_db.getStringValue(lclsd_resultSet, "DT_SHIP_PRODUCT"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "dts_year", lvcls_db.getStringValue(lclsd_resultSet, "DTS_SHIP_PRODUCT_YEAR"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "dts_month", lvcls_db.getStringValue(lclsd_resultSet, "DTS_SHIP_PRODUCT_MONTH"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "dts_day", lvcls_db.getStringValue(lclsd_resultSet, "DTS_SHIP_PRODUCT_DAY"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "dt_DueArrinal", lvcls_db.getStringValue(lclsd_resultSet, "DT_DUE_ARRIVAL"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "no_moist", lvcls_db.getStringValue(lclsd_resultSet, "NO_MOIST"))

            rpcls_form.setListPropString("spd_list", vpi_listrow, "name_coustomer", lvcls_db.getStringValue(lclsd_resultSet, "NAME_CUSTOMER"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "name_derivery", lvcls_db.getStringValue(lclsd_resultSet, "NAME_DERIVERY"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "name_product", lvcls_db.getStringValue(lclsd_resultSet, "NAME_PRODUCT"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "name_grade", lvcls_db.getStringValue(lclsd_resultSet, "NAME_GREAD"))
            ' The sale number and FSC flag are listed as well. doActionSubSelectShip later copies
            ' flg_fcs, the date parts and no_moist of the active row to the main form.
            rpcls_form.setListPropString("spd_list", vpi_listrow, "no_shipproductslipslc", lvcls_db.getStringValue(lclsd_resultSet, "NO_SHIP_PRODUCT_SLIP"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "no_sale", lvcls_db.getStringValue(lclsd_resultSet, "NO_SALE"))
            rpcls_form.setListPropString("spd_list", vpi_listrow, "flg_fcs", lvcls_db.getStringValue(lclsd_resultSet, "FLG_FCS"))

            lvcls_db.moveNext(lclsd_resultSet)      '次のレコードへ移行する。'

        End While
        rpcls_form.setListPropRefresh("spd_list", True)
        lvcls_db.closeResultset(lclsd_resultSet)

        Return True
    End Function

    '------------------------------------------------------------------------'
    'Name:      doActionSubSelectShip
    'Overview:  履歴ボタン押下後選択処理  出荷実績
    '------------------------------------------------------------------------'
    Public Function doActionSubSelectShip( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef vpstr_params() As String, _
        ByRef rpstr_retvalue As String, _
        ByRef rpstr_errormessage As String) As Boolean

        Dim lclsd_form As z0lib.z0form
        lclsd_form = rpcls_form.getControls("@parent")

        Dim li_selectedRow As Integer   '現在選択されている lstdetail 行番号格納'

        '未選択'
        li_selectedRow = rpcls_form.getListPropCount("spd_list")
        If li_selectedRow < 1 Then
            lvcls_disp.dispWarning(lvcls_msg.getMessage("common", "warn.listnotselected"))
            Exit Function
        End If
        li_selectedRow = rpcls_form.getListPropActiveRow("spd_list")


        '子画面'
        lclsd_form.setPropString("txt_subselectedShip", "1")
        lclsd_form.setPropString("txt_dts_year2", rpcls_form.getListPropString("spd_list", li_selectedRow, "dts_year"))
        lclsd_form.setPropString("txt_dts_month2", rpcls_form.getListPropString("spd_list", li_selectedRow, "dts_month"))
        lclsd_form.setPropString("txt_dts_day2", rpcls_form.getListPropString("spd_list", li_selectedRow, "dts_day"))
        lclsd_form.setPropString("txt_moist", rpcls_form.getListPropString("spd_list", li_selectedRow, "no_moist"))

        ' FSC Default
        lclsd_form.setPropString("txt_fsc", rpcls_form.getListPropString("spd_list", li_selectedRow, "flg_fcs"))
        ' Only "1" sets the FSC name. Any other value leaves txt_name_fsc as it already was.
        If lclsd_form.getPropString("txt_fsc").Equals("1") Then
            lclsd_form.setPropString("txt_name_fsc", "FSC")
        End If
        ' term closes the dialog, and DoEvents processes pending window messages before True is
        ' returned.
        rpcls_form.term()

        Call System.Windows.Forms.Application.DoEvents()

        Return True
        '--------------------'
    End Function

    '------------------------------------------------------------------------'
    'Name:      doActionSubSelect
    'Overview:  選択ボタン押下処理
    '------------------------------------------------------------------------'
    Public Function doActionSubSelect( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef vpstr_params() As String, _
        ByRef rpstr_retvalue As String, _
        ByRef rpstr_errormessage As String) As Boolean

        ' Always returns True, because lresultOkSubSelect returns True whether or not a row was
        ' active.
        If lresultOkSubSelect(rpcls_form) = False Then Exit Function

        Return True
    End Function
    '------------------------------------------------------------------------'
    'Name:      doActionSubCancel
    'Overview:  閉じるボタン押下処理
    '------------------------------------------------------------------------'
    Public Function doActionSubCancel( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef vpstr_params() As String, _
        ByRef rpstr_retvalue As String, _
        ByRef rpstr_errormessage As String) As Boolean

        ' Closes without setting a selection flag. The opener cleared the flag beforehand, so
        ' nothing is loaded afterwards.
        rpcls_form.term()
        Return True
    End Function

    '------------------------------------------------------------------------------'
    '   Name   : lresultOkSubSelect'
    '   Note   : subselect押下時の処理 (end)が押されたとき'
    '------------------------------------------------------------------------------'
    Public Function lresultOkSubSelect(ByRef rpcls_form As z0lib.z0form) As Boolean

        Dim li_selectedRow As Integer           '現在選択されている lstdetail 行番号格納'

        '選択されていない場合は現在アクティブな行'
        li_selectedRow = rpcls_form.getListPropActiveRow("spd_list")
        ' With no active row (below 1), nothing is copied and the dialog stays open, yet True is
        ' returned.
        If li_selectedRow >= 1 Then
            Dim lclsd_form As z0lib.z0form
            lclsd_form = rpcls_form.getControls("@parent")

            '実質選択されている場合'
            lclsd_form.setPropString("txt_subselectedSale", "1")
            lclsd_form.setPropString("txt_dts_year", rpcls_form.getListPropString("spd_list", li_selectedRow, "dts_year"))
            lclsd_form.setPropString("txt_dts_month", rpcls_form.getListPropString("spd_list", li_selectedRow, "dts_month"))
            lclsd_form.setPropString("txt_dts_day", rpcls_form.getListPropString("spd_list", li_selectedRow, "dts_day"))
            lclsd_form.setPropString("txt_dt_sale", rpcls_form.getListPropString("spd_list", li_selectedRow, "dt_sale"))
            lclsd_form.setPropString("txt_no_sale", rpcls_form.getListPropString("spd_list", li_selectedRow, "no_sale"))


            '画面を閉じる'
            rpcls_form.term()
            Call System.Windows.Forms.Application.DoEvents()
        End If

        Return True
    End Function

    '------------------------------------------------------------------------'
    'Name:      lSelectObject
    'Overview:  DB から該当レコードを検索する
    'Return:    True - 成功
    '           False - 失敗
    '------------------------------------------------------------------------'
    Public Function lSelectObject( _
    ByRef rpcls_form As z0lib.z0form) As Boolean

        Dim lclsd_resultSet As New z0lib.z0dbResultset
        Dim vpstr_params As String

        ' The record is found by the trimmed sale date and sale number only.
        If lsetSQLParamsSelectSale(rpcls_form, vpstr_params) = False Then Exit Function

        ' Values are read from the row the result set is on right after opening, which is the
        ' first row lDBselectsaleDisp returns.
        If lvcls_db.openResultsetFile( _
            lclsd_resultSet, _
            LC_PID, _
            "lDBselectsaleDisp", _
            vpstr_params) = False Then

            lvcls_disp.dispError(lvcls_db.getLastError)
            Exit Function
        End If

        '売上伝票番号'
        rpcls_form.setPropString("txt_no_sale", lvcls_db.getStringValue(lclsd_resultSet, "NO_SALE"))
        '年月日'
        rpcls_form.setPropString("txt_dts_year", lvcls_db.getStringValue(lclsd_resultSet, "DTS_YEAR"))
        rpcls_form.setPropString("txt_dts_month", lvcls_db.getStringValue(lclsd_resultSet, "DTS_MONTH"))
        rpcls_form.setPropString("txt_dts_day", lvcls_db.getStringValue(lclsd_resultSet, "DTS_DAY"))
        'dt sold'
        rpcls_form.setPropString("txt_dt_sale", lvcls_db.getStringValue(lclsd_resultSet, "DT_SALE"))
        rpcls_form.setPropString("txt_div_sale", lvcls_db.getStringValue(lclsd_resultSet, "DIV_SALE"))
        'cd customer'
        rpcls_form.setPropString("txt_customer", lvcls_db.getStringValue(lclsd_resultSet, "CD_CUSTOMER"))
        'cd derivery'
        rpcls_form.setPropString("txt_derivery", lvcls_db.getStringValue(lclsd_resultSet, "CD_DERIVERY"))
        'cd product'
        rpcls_form.setPropString("txt_product", lvcls_db.getStringValue(lclsd_resultSet, "CD_PRODUCT"))
        'cd gread'
        rpcls_form.setPropString("txt_cdGread", lvcls_db.getStringValue(lclsd_resultSet, "CD_GREAD"))
        '年月日2'
        rpcls_form.setPropString("txt_dts_year2", lvcls_db.getStringValue(lclsd_resultSet, "DTS_YEAR"))
        ' The DTS_* and DT_SALE values also fill the ship-side fields txt_dts_*2 and
        ' txt_dt_ship_product. lGetMainForm later reads those fields as the sale date when saving.
        rpcls_form.setPropString("txt_dts_month2", lvcls_db.getStringValue(lclsd_resultSet, "DTS_MONTH"))
        rpcls_form.setPropString("txt_dts_day2", lvcls_db.getStringValue(lclsd_resultSet, "DTS_DAY"))
        'dt shipproduct'
        rpcls_form.setPropString("txt_dt_ship_product", lvcls_db.getStringValue(lclsd_resultSet, "DT_SALE"))
        'no moist'
        rpcls_form.setPropString("txt_moist", lvcls_db.getStringValue(lclsd_resultSet, "NO_MOIST"))
        'no shipproduct'
        rpcls_form.setPropString("txt_no_ship_product", lvcls_db.getStringValue(lclsd_resultSet, "NO_SHIP_PRODUCT_SLIP"))
        '単価'
        rpcls_form.setPropString("txt_unit_price", lvcls_db.getDoubleValue(lclsd_resultSet, "UNIT_PRICE_SALE"))
        '重量'
        rpcls_form.setPropString("txt_weight", lvcls_db.getDoubleValue(lclsd_resultSet, "WEIGHT_SALE"))
        '金額'
        rpcls_form.setPropString("txt_money", lvcls_db.getLongValue(lclsd_resultSet, "MONEY_SALE"))
        'tax'
        rpcls_form.setPropString("txt_tax", lvcls_db.getLongValue(lclsd_resultSet, "TAX"))
        'rate tax'
        rpcls_form.setPropString("txt_rate_tax", lvcls_db.getDoubleValue(lclsd_resultSet, "RATE_TAX"))
        '運賃単価'
        rpcls_form.setPropString("txt_price_unit_freght", lvcls_db.getDoubleValue(lclsd_resultSet, "PRICE_UNIT_FREIGHT"))
        'money flight'
        rpcls_form.setPropString("txt_money_freight", lvcls_db.getLongValue(lclsd_resultSet, "MONEY_FREIGHT"))
        'money_adjust'
        rpcls_form.setPropString("txt_money_adjust", lvcls_db.getLongValue(lclsd_resultSet, "MONEY_ADJUST"))
        'div_tax'
        rpcls_form.setPropString("txt_div_tax", lvcls_db.getLongValue(lclsd_resultSet, "DIV_TAX"))
        'money_adjust after'
        rpcls_form.setPropString("txt_money_adjustafter", lvcls_db.getLongValue(lclsd_resultSet, "TOTAL_MONEY"))
        'note'
        rpcls_form.setPropString("txt_note", lvcls_db.getStringValue(lclsd_resultSet, "NOTE"))
        '端数調整額'
        rpcls_form.setPropString("txt_money_fraction_adjust", lvcls_db.getStringValue(lclsd_resultSet, "MONEY_FRACTION_ADJUST"))
        ' fsc'
        rpcls_form.setPropString("txt_fsc", lvcls_db.getStringValue(lclsd_resultSet, "FLG_FCS"))
        ' FLG_FCS is read a second time here. As in doActionSubSelectShip, only "1" sets the FSC
        ' name.
        If lvcls_db.getStringValue(lclsd_resultSet, "FLG_FCS").Equals("1") Then
            rpcls_form.setPropString("txt_name_fsc", "FSC")
        End If
        lvcls_db.closeResultset(lclsd_resultSet)
        Return True
    End Function
    '------------------------------------------------------------------------'
    'Name:      lSelectObjectShip
    'Overview:  DB から該当レコードを検索する
    '------------------------------------------------------------------------'
    Public Function lSelectObjectShip( _
       ByRef rpcls_form As z0lib.z0form) As Boolean

        Dim lclsd_resultSet As New z0lib.z0dbResultset
        Dim vpstr_params As String

        ' Keys come from this form's txt_dts_*2 and txt_moist fields, which doActionSubSelectShip
        ' has just filled, plus the current search fields.
        If lsetSQLParamsSelectShip(rpcls_form, vpstr_params) = False Then Exit Function

        If lvcls_db.openResultsetFile( _
            lclsd_resultSet, _
            LC_PID, _
            "lDBSearchHistoryShip", _
            vpstr_params) = False Then

            lvcls_disp.dispError(lvcls_db.getLastError)
            Exit Function
        End If

        ' The *_SEND columns fill the customer, delivery, product and grade codes, and WEIGHT_DRY
        ' fills txt_weight. Only the first returned row is used.
        rpcls_form.setPropString("txt_customer", lvcls_db.getStringValue(lclsd_resultSet, "CD_CUSTOMER_SEND"))
        'cd derivery'
        rpcls_form.setPropString("txt_derivery", lvcls_db.getStringValue(lclsd_resultSet, "CD_DERIVERY_SEND"))
        'cd product'
        rpcls_form.setPropString("txt_product", lvcls_db.getStringValue(lclsd_resultSet, "CD_PRODUCT_SEND"))
        'cd gread'
        rpcls_form.setPropString("txt_cdGread", lvcls_db.getStringValue(lclsd_resultSet, "CD_GREAD_SEND"))
        '年月日'
        rpcls_form.setPropString("txt_dts_year2", lvcls_db.getStringValue(lclsd_resultSet, "DTS_SHIP_PRODUCT_YEAR"))
        rpcls_form.setPropString("txt_dts_month2", lvcls_db.getStringValue(lclsd_resultSet, "DTS_SHIP_PRODUCT_MONTH"))
        rpcls_form.setPropString("txt_dts_day2", lvcls_db.getStringValue(lclsd_resultSet, "DTS_SHIP_PRODUCT_DAY"))
        'dt shipproduct'
        rpcls_form.setPropString("txt_dt_ship_product", lvcls_db.getStringValue(lclsd_resultSet, "DT_SHIP_PRODUCT"))
        'no moist'
        rpcls_form.setPropString("txt_moist", lvcls_db.getStringValue(lclsd_resultSet, "NO_MOIST"))
        'no shipproduct'
        rpcls_form.setPropString("txt_no_ship_product", lvcls_db.getStringValue(lclsd_resultSet, "NO_SHIP_PRODUCT_SLIP"))
        '重量'
        rpcls_form.setPropString("txt_weight", lvcls_db.getStringValue(lclsd_resultSet, "WEIGHT_DRY"))
        lvcls_db.closeResultset(lclsd_resultSet)
        Return True
    End Function
    '------------------------------------------------------------------------'
    'Name:      lSelectObjectPrice
    'Overview:  DB から該当相手先マスターレコードを検索する
    '------------------------------------------------------------------------'
    Public Function lSelectObjectPrice( _
       ByRef rpcls_form As z0lib.z0form) As Boolean

        Dim lclsd_resultSet As New z0lib.z0dbResultset
        Dim vpstr_params As String = ""

        ' Three keys in this order: delivery, product and sale date. The tax division and unit
        ' price in the result overwrite whatever was in the form.
        vpstr_params = lvcls_str.addParam(vpstr_params, Trim(rpcls_form.getPropString("txt_derivery")))
        vpstr_params = lvcls_str.addParam(vpstr_params, Trim(rpcls_form.getPropString("txt_product")))
        vpstr_params = lvcls_str.addParam(vpstr_params, Trim(rpcls_form.getPropString("txt_dt_sale")))

        If lvcls_db.openResultsetFile( _
                                  lclsd_resultSet, _
                                  LC_PID, _
                                  "lDBSearchDivtax_Unitprice", _
                                  vpstr_params) = False Then

            lvcls_disp.dispError(lvcls_db.getLastError)
            Exit Function
        End If

        '消費税区分'
        rpcls_form.setPropString("txt_div_tax", lvcls_db.getStringValue(lclsd_resultSet, "DIV_TAX"))
        '単価'
        rpcls_form.setPropString("txt_unit_price", lvcls_db.getStringValue(lclsd_resultSet, "UNIT_PRICE_PRODUCT"))
        lvcls_db.closeResultset(lclsd_resultSet)

        Return True
    End Function

    '------------------------------------------------------------------------------'
    '   Name   : lGetMainForm'
    '   Note   : メイン画面構造体データ取得処理'
    '------------------------------------------------------------------------------'
    Private Sub lGetMainForm( _
            ByRef rpcls_form As z0lib.z0form, _
            ByRef rputd_mainform As NPF0070MainForm)

        ' Each field is copied as raw text, with no trimming or conversion. Required checks and
        ' SQL formatting happen later on this copy.
        rputd_mainform.str_no_sale = rpcls_form.getPropString("txt_no_sale")    '変更のみ'
        ' str_dt_sale comes from txt_dt_ship_product, not from txt_dt_sale, so it and
        ' str_dt_shipProduct below carry the same text. The date parts likewise come from the *2
        ' fields.
        rputd_mainform.str_dt_sale = rpcls_form.getPropString("txt_dt_ship_product")    '変更のみ'
        rputd_mainform.str_dts_year = rpcls_form.getPropString("txt_dts_year2")
        rputd_mainform.str_dts_month = rpcls_form.getPropString("txt_dts_month2")
        rputd_mainform.str_dts_day = rpcls_form.getPropString("txt_dts_day2")
        rputd_mainform.str_div_sale = rpcls_form.getPropString("txt_div_sale")
        rputd_mainform.str_cd_customer = rpcls_form.getPropString("txt_customer")
        rputd_mainform.str_cd_derivery = rpcls_form.getPropString("txt_derivery")
        rputd_mainform.str_cd_product = rpcls_form.getPropString("txt_product")
        rputd_mainform.str_cd_gread = rpcls_form.getPropString("txt_cdGread")
        rputd_mainform.str_unit_price_sale = rpcls_form.getPropString("txt_unit_price")
        rputd_mainform.str_weight_sale = rpcls_form.getPropString("txt_weight")
        rputd_mainform.str_money_sale = rpcls_form.getPropString("txt_money")       'string'
        rputd_mainform.str_money_adjust = rpcls_form.getPropString("txt_money_adjust")
        rputd_mainform.str_rate_tax = rpcls_form.getPropString("txt_rate_tax")
        rputd_mainform.str_tax = rpcls_form.getPropString("txt_tax")
        rputd_mainform.str_price_unit_freight = rpcls_form.getPropString("txt_price_unit_freght")
        rputd_mainform.str_money_freight = rpcls_form.getPropString("txt_money_freight")
        ' str_total_money takes txt_money_adjustafter, the field lSelectObject fills from
        ' TOTAL_MONEY.
        rputd_mainform.str_total_money = rpcls_form.getPropString("txt_money_adjustafter")
        rputd_mainform.str_note = rpcls_form.getPropString("txt_note")
        rputd_mainform.str_termid_id = rpcls_form.getPropString("txt_termid")
        rputd_mainform.str_dt_shipProduct = rpcls_form.getPropString("txt_dt_ship_product")
        rputd_mainform.str_no_moist = rpcls_form.getPropString("txt_moist")
        rputd_mainform.str_no_ship_product = rpcls_form.getPropString("txt_no_ship_product")    '変更のみ'
        rputd_mainform.str_money_fraction_adjust = rpcls_form.getPropString("txt_money_fraction_adjust")    '変更のみ'
        rputd_mainform.str_flg_fsc = rpcls_form.getPropString("txt_fsc")
    End Sub

    '------------------------------------------------------------------------'
    'Name:      lsetSQLParamsSearchSale
    'Overview:  売上実績検索 Serch SQL に与えるパラメータを設定する
    'Param:     rpcls_form      [in]    フォームが保持しているクラス
    '           rpstr_params    [out]   SQLに与えるパラメータ
    'Return     True - 成功
    '           False - 失敗
    '------------------------------------------------------------------------'
    Private Function lsetSQLParamsSearchSale( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef rpstr_params As String) As Boolean

        ' Eight trimmed values in this order: year, month, day, sale division, customer search,
        ' grade, delivery search and product search. lDBselectsale receives them in that order.
        rpstr_params = ""
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_dts_year")))
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_dts_month")))
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_dts_day")))
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_div_sale")))
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_customer_search")))
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_cdGread")))
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_derivery_search")))
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_product_search")))
        Return True
    End Function

    '------------------------------------------------------------------------'
    'Name:      lsetSQLParamsSelectSale
    'Overview:  SQL に与えるパラメータを設定する
    'Param:     rpcls_form      [in]    フォームが保持しているクラス
    '           rpstr_params    [out]   SQLに与えるパラメータ
    'Return     True - 成功
    '           False - 失敗
    '------------------------------------------------------------------------'
    Private Function lsetSQLParamsSelectSale( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef rpstr_params As String) As Boolean

        ' Uses its own z0string instance rather than lvcls_str. The two keys are the sale date and
        ' the sale number, in that order.
        Dim lclsd_str As New z0lib.z0string

        rpstr_params = ""
        rpstr_params = lclsd_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_dt_sale")))
        rpstr_params = lclsd_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_no_sale")))
        Return True
    End Function


    '------------------------------------------------------------------------'
    'Name:      lsetSQLParamsSelectShip
    'Overview:  出荷実績 Serch SQL に与えるパラメータを設定する
    'Param:     rpcls_form      [in]    フォームが保持しているクラス
    '           rpstr_params    [out]   SQLに与えるパラメータ
    'Return     True - 成功
    '           False - 失敗
    '------------------------------------------------------------------------'
    Private Function lsetSQLParamsSelectShip( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef rpstr_params As String) As Boolean

        ' Same layout as lsetSQLParamsSearchSale, except that the date parts come from the *2
        ' fields and the moist number takes the fourth slot in place of the sale division.
        rpstr_params = ""
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_dts_year2")))
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_dts_month2")))
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_dts_day2")))
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_moist")))

        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_customer_search")))
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_cdGread")))
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_derivery_search")))
        rpstr_params = lvcls_str.addParam(rpstr_params, Trim(rpcls_form.getPropString("txt_product_search")))
        Return True
    End Function

    '------------------------------------------------------------------------'
    'Name:      lsetSQLParamsExecuteReceive
    'Overview:  追加/更新/削除 SQL に与えるパラメータを設定する
    'Param:     rpcls_form      [in]    フォームが保持しているクラス
    '           rpstr_params    [out]   SQLに与えるパラメータ
    'Return     True - 成功
    '           False - 失敗
    '------------------------------------------------------------------------'
    Private Function lsetSQLParamsExecuteReceive( _
        ByRef rpcls_form As z0lib.z0form, _
        ByRef rpstr_params As String, _
        ByRef rputd_mainform As NPF0070MainForm) As Boolean

        Dim lclsd_str As New z0lib.z0string


        ' Twenty-six values are appended in a fixed order, from the sale number to the FSC flag.
        ' The one string is passed unchanged to every statement of an insert, update or delete, so
        ' a change in order affects all of them.
        rpstr_params = ""
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_no_sale)
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_dt_sale)
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_dts_year)
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_dts_month)
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_dts_day)
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_div_sale)
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_cd_customer)
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_cd_derivery)
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_cd_product)
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_cd_gread)
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_unit_price_sale)
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_weight_sale)
        '金額'
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_money_sale)
        'adjust'
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_money_adjust)
        'rate tax'
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_rate_tax)
        'money tax'
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_tax)
        '単価'
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_price_unit_freight)
        'Money fright'
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_money_freight)
        'Money total'
        rpstr_params = lclsd_str.addParam(rpstr_params, lvcls_db.getSqlLong(rputd_mainform.str_total_money))
        'note'
        rpstr_params = lclsd_str.addParam(rpstr_params, lvcls_db.getSqlString(rputd_mainform.str_note))
        '端末ID'
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_termid_id)
        '出荷実績'
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_dt_shipProduct)
        '出荷実績'
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_no_moist)
        '出荷実績'
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_no_ship_product)
        '端数調整額'
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_money_fraction_adjust)
        ' fcs '
        rpstr_params = lclsd_str.addParam(rpstr_params, rputd_mainform.str_flg_fsc)

        ' Of the appended values, only the total money goes through getSqlLong and the note
        ' through getSqlString. All the others are passed as the raw text the form held.
        Return True
    End Function

    '------------------------------------------------------------------------'
    'Name:      ldbSelect
    'Overview:  DB から検索
    '------------------------------------------------------------------------'
    Public Function ldbSelect( _
    ByRef rpcls_form As z0lib.z0form) As Boolean

        ' Any error has already been shown by lSelectObject; this only passes on its result.
        If lSelectObject(rpcls_form) = False Then
            Exit Function

        End If
        Return True
    End Function
    '------------------------------------------------------------------------'
    'Name:      lDBSearchShipSelect
    'Overview:  DB から検索(出荷実績)
    '------------------------------------------------------------------------'
    Public Function lDBSearchShipSelect( _
    ByRef rpcls_form As z0lib.z0form) As Boolean

        ' Any error has already been shown by lSelectObjectShip; this only passes on its result.
        If lSelectObjectShip(rpcls_form) = False Then
            Exit Function

        End If
        Return True
    End Function
    '------------------------------------------------------------------------'
    'Name:      lDBSearchPriceSelect
    'Overview:  DB から検索(消費税)
    '------------------------------------------------------------------------'
    Public Function lDBSearchPriceSelect( _
    ByRef rpcls_form As z0lib.z0form) As Boolean

        ' Any error has already been shown by lSelectObjectPrice; this only passes on its result.
        If lSelectObjectPrice(rpcls_form) = False Then
            Exit Function

        End If
        Return True
    End Function
    '------------------------------------------------------------------------'
    'Name:      lDBInsert
    'Overview:  DB への追加
    'Return     True - 成功
    '           False - 失敗
    '------------------------------------------------------------------------'
    Private Function lDBInsert( _
            ByRef rpcls_form As z0lib.z0form, _
            ByRef rputd_mainform As NPF0070MainForm) As Boolean

        ' Everything from the lock to the slip-number write-back runs in one transaction. Any
        ' failing step jumps to cancel, which rolls back and returns False.
        If lvcls_db.tranBegin = False Then GoTo cancel

        'システムデータテーブルのロックアップデート'
        If lvcls_sysdb.lockUpdate(lvcls_db) = False Then
            lvcls_disp.dispError(lvcls_sysdb.getLastError)
            GoTo cancel
        End If
        Dim lstr_no_sale As String
        ' The new number is stored in both the form and the copy. The copy was taken before this
        ' point, and the SQL parameters are built from the copy.
        If lgetNo_ShipProductSlip(rpcls_form, lstr_no_sale) = False Then GoTo cancel
        rpcls_form.setPropString("txt_no_sale", lstr_no_sale)
        rputd_mainform.str_no_sale = lstr_no_sale

        Dim lstr_param_common As String
        ' lDBInsertsale, lDBUpdateShipProduct and lDBUpdateCRTkanri then run in that order with
        ' this same parameter string.
        If lsetSQLParamsExecuteReceive(rpcls_form, lstr_param_common, rputd_mainform) = False Then GoTo cancel

        '売り上げ実績'
        If lvcls_db.executeFile(LC_PID, _
                     "lDBInsertsale", _
                     lstr_param_common) = False Then

            lvcls_disp.dispError(lvcls_db.getLastError)
            GoTo cancel
        End If

        '出荷実績に処理済みを記録'
        If lvcls_db.executeFile(LC_PID, _
                        "lDBUpdateShipProduct", _
                        lstr_param_common) = False Then

            lvcls_disp.dispError(lvcls_db.getLastError)
            GoTo cancel
        End If

        '加工管理ステータスの更新'
        If lvcls_db.executeFile(LC_PID, _
                        "lDBUpdateCRTkanri", _
                        lstr_param_common) = False Then

            lvcls_disp.dispError(lvcls_db.getLastError)
            GoTo cancel
        End If

        '出荷伝票番号の更新'
        lstr_no_sale = rpcls_form.getPropString("txt_no_sale")
        ' The slip number is read back from the form, where it was just set, and written to the
        ' system table before commit. A failure here undoes the rows inserted above.
        If lsetNo_ShipProductSlip(rpcls_form, lstr_no_sale) = False Then GoTo cancel

        ' A failed commit also goes to cancel, so a rollback is attempted and False is returned.
        If lvcls_db.tranCommit = False Then GoTo cancel

        Return True

        '---------------------'
cancel:
        ' The rollback result is not checked; the method returns False either way.
        If lvcls_db.tranRollback Then
        End If
        Return False 'state_update_err'

    End Function

    '------------------------------------------------------------------------'
    'Name:      lDBUpdate
    'Overview:  DB の更新
    'Return     True - 成功
    '           False - 失敗
    '------------------------------------------------------------------------'
    Private Function ldbUpdate( _
            ByRef rpcls_form As z0lib.z0form, _
            ByRef rputd_mainform As NPF0070MainForm) As Boolean

        ' Same transaction and lock pattern as lDBInsert, but with one statement, lDBUpdateSale,
        ' and no new slip number. The sale number is the one copied from the form.
        If lvcls_db.tranBegin = False Then GoTo cancel

        'システムデータテーブルのロックアップデート'
        If lvcls_sysdb.lockUpdate(lvcls_db) = False Then
            lvcls_disp.dispError(lvcls_sysdb.getLastError)
            GoTo cancel
        End If

        Dim lstr_param_common As String
        If lsetSQLParamsExecuteReceive(rpcls_form, lstr_param_common, rputd_mainform) = False Then GoTo cancel

        If lvcls_db.executeFile(LC_PID, _
                         "lDBUpdateSale", _
                        lstr_param_common) = False Then

            lvcls_disp.dispError(lvcls_db.getLastError)
            GoTo cancel
        End If

        If lvcls_db.tranCommit = False Then GoTo cancel

        Return True

        '--------------------------'
cancel:
        If lvcls_db.tranRollback Then
        End If
        Return False 'state_update_err'

    End Function

    '------------------------------------------------------------------------'
    'Name:      lDBDelete
    'Overview:  DB の削除
    'Return     True - Success
    '           False - Failed
    '------------------------------------------------------------------------'
    Private Function lDBDelete( _
            ByRef rpcls_form As z0lib.z0form, _
            ByRef rputd_mainform As NPF0070MainForm) As Boolean

        Dim lstr_param_common As String

        ' Follows lDBInsert's pattern: after the lock, lDBdeleteSale, lDBUpdateShipProductRe and
        ' lDBUpdateCRTkanri run in that order with one parameter string, followed by a single
        ' commit.
        If lvcls_db.tranBegin = False Then GoTo cancel

        'システムデータテーブルのロックアップデート'
        If lvcls_sysdb.lockUpdate(lvcls_db) = False Then
            lvcls_disp.dispError(lvcls_sysdb.getLastError)
            GoTo cancel
        End If

        If lsetSQLParamsExecuteReceive(rpcls_form, lstr_param_common, rputd_mainform) = False Then GoTo cancel

        If lvcls_db.executeFile(LC_PID, _
                         "lDBdeleteSale", _
                        lstr_param_common) = False Then
            lvcls_disp.dispError(lvcls_db.getLastError)
            GoTo cancel
        End If

        '出荷実績の処理状態を更新'
        If lvcls_db.executeFile(LC_PID, _
                        "lDBUpdateShipProductRe", _
                        lstr_param_common) = False Then
            lvcls_disp.dispError(lvcls_db.getLastError)
            GoTo cancel

        End If

        '加工管理ステータスの更新'
        If lvcls_db.executeFile(LC_PID, _
                "lDBUpdateCRTkanri", _
                lstr_param_common) = False Then

            lvcls_disp.dispError(lvcls_db.getLastError)
            GoTo cancel

        End If


        If lvcls_db.tranCommit = False Then GoTo cancel

        Return True
        '--------------------'

cancel:
        ' As in lDBInsert, the rollback result is not checked and False is returned.
        If lvcls_db.tranRollback Then
        End If
        Return False 'state_update_err'
    End Function


    ''' <summary>
    ''' Takes the copy ByVal, so it gets its own copy of the structure and only reads it.
    ''' </summary>
    Private Function hisuu_check(ByVal utd_mainform As NPF0070MainForm) As Boolean

        ' Starts as False, so each Exit Function below returns False after showing the missing
        ' item. Only the first missing item is reported.
        hisuu_check = False


        '■必須入力チェック'
        If utd_mainform.str_div_sale = 0 Then           '区分が売上の場合'
            ' For a sale division of 0, the unit price, weight and tax rate are required, in that
            ' order. Only an exactly empty string counts as missing, so a value of spaces passes.
            If utd_mainform.str_unit_price_sale = "" Then       '単価チェック'
                lvcls_disp.dispError(lvcls_msg.getMessage("errorcheck", "Error.require", True, "単価"))
            Exit Function
            End If

            If utd_mainform.str_weight_sale = "" Then       '重量チェック'
                lvcls_disp.dispError(lvcls_msg.getMessage("errorcheck", "Error.require", True, "重量"))
            Exit Function
            End If

            If utd_mainform.str_rate_tax = "" Then       '消費税率チェック'
                lvcls_disp.dispError(lvcls_msg.getMessage("errorcheck", "Error.require", True, "消費税率"))
            Exit Function
            End If

        Else                                'それ以外の場合'
            ' Any other division requires only the adjustment amount.
            If utd_mainform.str_money_adjust = "" Then       '調整額チェック'
                lvcls_disp.dispError(lvcls_msg.getMessage("errorcheck", "Error.require", True, "調整額"))
            Exit Function
            End If
        End If

        hisuu_check = True

    End Function

    '------------------------------------------------------------------------'
    '　メイン画面構造体'
    '------------------------------------------------------------------------'
    Private Structure NPF0070MainForm
        ''' <summary>
        ''' Every field holds form text as a string. The structure is a value type, so methods
        ''' taking it ByRef work on the caller's copy, while hisuu_check gets a copy of its own.
        ''' </summary>
        Public str_no_sale As String
        Public str_dt_sale As String
        Public str_dts_year As String
        Public str_dts_month As String
        Public str_dts_day As String
        Public str_div_sale As String
        Public str_cd_customer As String
        Public str_cd_derivery As String
        Public str_cd_product As String
        Public str_cd_gread As String
        Public str_unit_price_sale As String
        Public str_weight_sale As String
        Public str_money_sale As String
        Public str_money_adjust As String
        Public str_rate_tax As String
        Public str_tax As String
        Public str_price_unit_freight As String
        Public str_money_freight As String
        ''' <summary>
        ''' The only field passed through getSqlLong when the save parameters are built.
        ''' </summary>
        Public str_total_money As String
        ''' <summary>
        ''' The only field passed through getSqlString when the save parameters are built.
        ''' </summary>
        Public str_note As String
        Public str_flg_delete As String
        Public str_termid_id As String
        Public str_dt_shipProduct As String
        Public str_no_moist As String
        Public str_no_ship_product As String
        Public str_money_fraction_adjust As String
        Public str_flg_fsc As String
    End Structure

End Class
