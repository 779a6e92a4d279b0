''' <summary>
''' Runs named SQL statements through a z0database object and hands back the first row's values.
''' Each method builds a parameter string with z0string.addParam and passes it, with the class name
''' and its own method name, to openResultsetFile or executeFile, then closes any resultset it
''' opened. When the database call fails, its error text is kept, prefixed with the class name, for
''' getLastError. The function then exits before its name is assigned, so it returns False.
''' getNewSlipNo and updateSlipNo work as a pair: the first reads the last slip number, optionally
''' with "for update", and returns it plus one; the second writes a number back.
''' </summary>
Class NSP0000database

    ''' <summary>
    ''' Passed with the calling method's name to every executeFile and openResultsetFile call, along
    ''' with that method's parameter string.
    ''' </summary>
    Const LC_CLASS_NAME As String = "NSP0000database"

    ''' <summary>
    ''' Holds only the most recent failure; successful calls never clear it, so it is meaningful
    ''' only right after a method returned False.
    ''' </summary>
    Dim lvstr_errormessage As String

    Dim lvcls_str As New z0string
    Dim lvcls_date As New z0date
    Dim lvcls_msg As New z0message

    '**********************************************************************
    '*  [機能]  エラー情報の設定を行います
    '*  [引数]  vpstr_value : エラーメッセージ（省略可)
    '*  [戻値]  なし
    '**********************************************************************
    Private Sub lsetError(ByVal vpstr_value As String)
        ' Overwrites any earlier message rather than appending, so only the latest failure
        ' survives.
        lvstr_errormessage = "(NSP0000database)->" & vpstr_value
    End Sub

    '**********************************************************************
    '*  [機能]  Exception発生時のエラー設定を行います
    '*  [引数]  なし
    '*  [戻値]  なし
    '**********************************************************************
    Private Sub lsetErrorException()
        ' Takes the text from VB's global Err object, so it reflects whatever error was raised
        ' last.
        Call lsetError("[Exception]" & Err.Description)
    End Sub

    '**********************************************************************
    '*  [機能]  エラー情報を返します
    '*  [引数]  なし
    '*  [戻値]  エラー文字列
    '**********************************************************************
    Public Function getLastError() As String
        getLastError = lvstr_errormessage
    End Function

    '**********************************************************************
    '*  [機能]  ロック処理
    '*  [引数]  vpcls_db    : z0Databaseオブジェクト
    '*  [戻値]  True  - 成功, False - 失敗
    '*  [備考]  コンストラクタでのDB生成時に排他フラグをTRUEにしてください
    '**********************************************************************
    Public Function lockUpdate(ByRef vpcls_db As z0database) As Boolean

        Dim lbln_ret As Boolean
        ' Never assigned before use, so executeFile receives the string's default value as its
        ' parameters.
        Dim lstr_cond As String

        'BEGIN
        lbln_ret = vpcls_db.executeFile( _
                                    LC_CLASS_NAME, "lockUpdate", lstr_cond)
        ' On failure the database error is copied and the function exits with its default False.
        If lbln_ret = False Then
            Call lsetError(vpcls_db.getLastError())
            Exit Function
        End If

        lockUpdate = True

    End Function

    '**********************************************************************
    '*  [機能]  売上から在庫を求める  
    '*  [引数]  vpcls_db : z0databaseオブジェクト
    '*        : vpstr_dts_ym : 対象年月(9月)
    '*        : vpstr_cd_supplier : メーカーコード
    '*        : vpstr_cd_shipment : 出荷場コード
    '*        : vpstr_cd_wp : 工場コード
    '*        : vpstr_cd_grade : グレードコード
    '*        : col_infos : 売上情報
    '*  [戻値]  True  - 成功, False - 失敗
    '*  [備考]  NSP0000databaseオブジェクト
    '*        :   下記の値を返す。
    '*        :     I_WEIGHT_STOCK     I : 在庫重量
    '*        :     I_UNIT_PRICE_STOCK I : 在庫単価
    '*        :     I_MONEY_STOCK      I : 在庫金額
    '**********************************************************************
    Public Function getStockWp( _
                                ByRef vpcls_db As z0database, _
                                ByVal vpstr_dts_ym As String, _
                                ByVal vpstr_cd_supplier As String, _
                                ByVal vpstr_cd_shipment As String, _
                                ByVal vpstr_cd_wp As String, _
                                ByVal vpstr_cd_grade As String, _
                                ByRef col_infos As Collection) As Boolean

        ' Opened by openResultsetFile below and released by closeResultset once the first row is
        ' read.
        Dim lrec_ret As New z0dbResultset

        ' These three start as Nothing; if the query finds no row they are still added to the
        ' collection with that value.
        Dim I_MONEY_STOCK As String
        Dim I_UNIT_PRICE_STOCK As String
        Dim I_WEIGHT_STOCK As String

        '編集
        Dim lstr_sql As String
        ' The first call seeds the list by passing the value first and an empty string second;
        ' later calls append to lstr_sql. Left keeps six characters, so an eight-character
        ' year-month-day loses its last two, and a shorter value passes whole.
        lstr_sql = lvcls_str.addParam( _
                    vpcls_db.getSqlString( _
                        Left(vpstr_dts_ym, 6)), "")
        ' Parameters are appended in call order: year-month, supplier, shipment, vpstr_cd_wp,
        ' grade; each code goes through getSqlLong rather than getSqlString.
        lstr_sql = lvcls_str.addParam( _
                    lstr_sql, vpcls_db.getSqlLong(vpstr_cd_supplier))
        lstr_sql = lvcls_str.addParam( _
                    lstr_sql, vpcls_db.getSqlLong(vpstr_cd_shipment))
        lstr_sql = lvcls_str.addParam( _
                    lstr_sql, vpcls_db.getSqlLong(vpstr_cd_wp))
        lstr_sql = lvcls_str.addParam( _
                    lstr_sql, vpcls_db.getSqlLong(vpstr_cd_grade))
        If vpcls_db.openResultsetFile(lrec_ret, _
                                    LC_CLASS_NAME, "getStockWp", lstr_sql) = False Then
            Call lsetError(vpcls_db.getLastError())
            Exit Function
        End If

        ' Only the first row is read; any further rows are ignored.
        If vpcls_db.isEOF(lrec_ret) = False Then
            I_WEIGHT_STOCK = vpcls_db.getStringValue(lrec_ret, "WEIGHT_STOCK")
            I_UNIT_PRICE_STOCK = vpcls_db.getStringValue(lrec_ret, "UNIT_PRICE_STOCK")
            I_MONEY_STOCK = vpcls_db.getStringValue(lrec_ret, "MONEY_STOCK")
        End If
        ' The resultset is closed before the collection is filled, so a failing Add below does not
        ' leave it open.
        Call vpcls_db.closeResultset(lrec_ret)

        ' Collection.Add raises an error when a key already exists, so col_infos must not yet
        ' contain these three keys and must not be Nothing.
        col_infos.Add(I_WEIGHT_STOCK, "weight_stock")
        col_infos.Add(I_UNIT_PRICE_STOCK, "unit_price_stock")
        col_infos.Add(I_MONEY_STOCK, "money_stock")

        getStockWp = True
      
    End Function

    '**********************************************************************
    '*  [機能]  システム日付取得
    '*  [引数]  vpcls_db : z0Databaseオブジェクト
    '*          vpstr_value : システム日付 (9999/99/99 99:99:99.9999)
    '*  [戻値]  True  - 成功, False - 失敗
    '**********************************************************************
    Public Function getSysdatetime(ByRef vpcls_db As z0database, ByRef vpstr_value As String) As Boolean

        Dim lrec_ret As New z0dbResultset
        Dim lstr_condition As String

        ' Cleared first, so a failed query or an empty result leaves the caller with an empty
        ' string.
        vpstr_value = ""
        lstr_condition = ""

        ' The statement takes no parameters, so an empty condition string is passed.
        If vpcls_db.openResultsetFile(lrec_ret, _
                                      LC_CLASS_NAME, _
                                      "getSysdatetime", _
                                      lstr_condition) = False Then
            Call lsetError(vpcls_db.getLastError())
            Exit Function
        End If

        If vpcls_db.isEOF(lrec_ret) = False Then
            vpstr_value = vpcls_db.getStringValue(lrec_ret, "STR_VALUE")
        End If

        Call vpcls_db.closeResultset(lrec_ret)

        getSysdatetime = True

    End Function

    '*************************************************************************************
    '*  NAME             :  getLastDay
    '*  [機能]           :  月末日を取得する.
    '*  DATE             :  2006/05/25
    '*  MODIFY           :
    '*  [引数]           :   (In)      vpcls_db    z0Databaseオブジェクト
    '*                   :   (In)      vpstr_year  年（西暦)
    '*                   :   (In)      vpstr_month 月
    '*                   :   (InOut)   vrstr_lastday 月末日
    '*  [戻ク]           :   True-成功, False-失敗
    '*  [備考]           :
    '*************************************************************************************
    Public Function getLastDay(ByRef vpcls_db As z0database, _
                               ByVal vpstr_year As String, _
                               ByVal vpstr_month As String, _
                               ByRef vrstr_lastday As String) As Boolean

        ' Set explicitly, although the Boolean default is already False.
        getLastDay = False

        Dim lrec_ret As New z0dbResultset

        Dim lstr_cond As String

        ' Cleared before the check, so a year and month that isSeiDate rejects (checked as day
        ' "01") skip the query and return True with an empty result.
        vrstr_lastday = ""

        '年月が存在するかを確認する
        If lvcls_date.isSeiDate(vpstr_year, vpstr_month, "01") = True Then

            'sqlの編集
            lstr_cond = ""
            ' Year and month both go through getSqlString, in that order, as text parameters.
            lstr_cond = lvcls_str.addParam(lstr_cond, _
                                            vpcls_db.getSqlString(vpstr_year))
            lstr_cond = lvcls_str.addParam(lstr_cond, _
                                            vpcls_db.getSqlString(vpstr_month))

            If vpcls_db.openResultsetFile(lrec_ret, _
                LC_CLASS_NAME, "getLastDay", lstr_cond) = False Then
                Call lsetError(vpcls_db.getLastError())
                Exit Function
            End If

            'データ取得
            If vpcls_db.isEOF(lrec_ret) = False Then
                ' getLongValue's number is stored in a String, so a LASTDAY of 31 becomes "31".
                vrstr_lastday = vpcls_db.getLongValue(lrec_ret, "LASTDAY")
                '----------------------------------------------------------
            End If
            Call vpcls_db.closeResultset(lrec_ret)

        End If

        ' True both after a successful query and when the date check skipped it; callers must test
        ' vrstr_lastday for emptiness.
        getLastDay = True

    End Function

    '***************************************************************
    '*  module_name : getNowTax
    '*  [機能]      : 現在の消費税を取得する
    '*  DATE        : 2006/05/29
    '*  MODIFY      :
    '*  [引数]      : vpcls_db ---------- (I)z0DatebaseHandle
    '*              : vpstr_date --------- (I)取得したい日付(yyyymm)
    '*              : vplng_id ----------- (I)処理コード
    '*              : rplng_tax ---------- (I/O)取得したい状態で返す
    '*  [戻り値]    : 成功 True  失敗 false
    '*  [備考]      :
    '***************************************************************
    Public Function getNowTax( _
                               ByRef vpcls_db As z0database, _
                               ByVal vpstr_date As String, _
                               ByVal vplng_id As Integer, _
                               ByRef rplng_tax As Integer _
                             ) As Boolean

        Dim lrec_ret As New z0dbResultset

        Dim lstr_cond As String

        '現在の消費税を取得するSQLの編集-------------------------------------
        lstr_cond = ""
        ' The date goes as text and the id, converted with CStr, as a long, in that order.
        lstr_cond = lvcls_str.addParam(lstr_cond, _
                    vpcls_db.getSqlString(vpstr_date))
        lstr_cond = lvcls_str.addParam(lstr_cond, _
                    vpcls_db.getSqlLong(CStr(vplng_id)))

        'SQL実行------------------------------------------------------------
        If vpcls_db.openResultsetFile(lrec_ret, _
            LC_CLASS_NAME, "getNowTax", lstr_cond) = False Then
            Call lsetError(vpcls_db.getLastError())
            Exit Function
        End If

        '値の取り込み-------------------------------------------------------
        If vpcls_db.isEOF(lrec_ret) = False Then
            ' With no row, rplng_tax is not reset, so the caller's previous value comes back
            ' unchanged alongside True.
            rplng_tax = vpcls_db.getLongValue(lrec_ret, "NOW_TAX")

        End If

        Call vpcls_db.closeResultset(lrec_ret)
        '-------------------------------------------------------------------
        getNowTax = True

    End Function

    '***************************************************************
    '*  module_name : getNewSlipNo
    '*  [機能]      : 最終伝票番号を検索、その番号の取得
    '*  DATE        : 2006/10/18
    '*  MODIFY      :
    '*  [引数]      :   vpcls_db : (In)z0Databaseオブジェクト
    '*              : vpbln_locked : (In)更新時ロック
    '*              : vplng_id : (In)売上伝票番号ID
    '*              : rplng_no : (I/O)検索結果
    '*  [戻り値]    : 成功 True  失敗 false
    '*  [備考]      :
    '***************************************************************
    Public Function getNewSlipNo(ByRef vpcls_db As z0database, _
                                    ByVal vpbln_locked As Boolean, _
                                    ByVal vplng_id As Integer, _
                                    ByRef rplng_no As Integer) As Boolean

        Dim lrec_ret As New z0dbResultset

        Dim lstr_cond As String

        '最終伝票番号を取得するSQLの編集-------------------------------------
        lstr_cond = lvcls_str.addParam( _
                    vpcls_db.getSqlLong(CStr(vplng_id)), "")
        ' IIf evaluates both branches and yields the literal "for update" or an empty string,
        ' appended as the second parameter; under SQL row locking the read row then stays locked
        ' until the transaction ends.
        lstr_cond = lvcls_str.addParam(lstr_cond, _
                    IIf(vpbln_locked = True, "for update", ""))

        'SQL実行------------------------------------------------------------
        If vpcls_db.openResultsetFile(lrec_ret, _
            LC_CLASS_NAME, "getNewSlipNo", lstr_cond) = False Then
            Call lsetError(vpcls_db.getLastError())
            Exit Function
        End If

        '値の取り込み-------------------------------------------------------
        If vpcls_db.isEOF(lrec_ret) = False Then
            ' With no row, rplng_no keeps the caller's value before the increment below.
            rplng_no = vpcls_db.getLongValue(lrec_ret, "NO_SLIP")
        End If

        ' After closing, the number is raised by one: NO_SLIP 41 gives 42, and no row with a
        ' caller value of 0 gives 1. At 32767 the Integer addition raises an overflow error.
        Call vpcls_db.closeResultset(lrec_ret)
        '-------------------------------------------------------------------
        rplng_no = rplng_no + 1

        getNewSlipNo = True
    End Function

    '***************************************************************
    '*  module_name : updateSlipNo
    '*  [機能]      : 伝票番号の更新
    '*  DATE        : 2006/10/18
    '*  MODIFY      :
    '*  [引数]      :   vpcls_db : (In)z0Databaseオブジェクト
    '*              :   vplng_id : (In)売上伝票番号ID
    '*              :   rplng_no : (I/O)検索結果
    '*  [戻り値]    : 成功 True  失敗 false
    '*  [備考]      :
    '***************************************************************
    Public Function updateSlipNo(ByRef vpcls_db As z0database, _
                                    ByVal vplng_id As Integer, _
                                    ByVal rplng_no As Integer) As Boolean
        ' Receives the id, then the number to store, as parameters.
        Dim lstr_cond As String
        '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
        'Update文実行
        '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
        lstr_cond = lvcls_str.addParam(vpcls_db.getSqlLong(CStr(vplng_id)), _
                                        "")
        ' rplng_no is ByVal despite its name; the number is written exactly as given, typically
        ' the value getNewSlipNo just returned.
        lstr_cond = lvcls_str.addParam(lstr_cond, _
                                        vpcls_db.getSqlLong(CStr(rplng_no)))
        ' Run as a non-query statement through executeFile, so no resultset needs closing.
        If vpcls_db.executeFile(LC_CLASS_NAME, "updateSlipNo", _
                                    lstr_cond) = False Then
            Call lsetError(vpcls_db.getLastError())
            Exit Function
        End If
        ' True only when executeFile succeeded.
        updateSlipNo = True
    End Function

End Class
