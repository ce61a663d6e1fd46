''' <summary>
''' The numeric and date checkers return a status code and write their result through a ByRef
''' argument. On a string that fails the character check, they exit before that argument is touched.
''' </summary>
Module basObrolinCommon

#Region "パブリック変数"

#Region "返り値"

    ''' <summary>
    ''' gfunOplChgDate returns a RETURN_NUM variable as its RETURN_DATE result, so RET_NUM_OK and
    ''' RET_NUM_ERR must keep the values 0 and 1 that RET_DATE_OK and RET_DATE_ERR use.
    ''' </summary>
    Public Enum RETURN_NUM
        RET_NUM_OK = 0                      '処理結果コード
        RET_NUM_ERR = 1                     '入力エラー
        RET_NUM_MINERR = 2                  '入力値が第一引数の値より小さい時にエラー
        RET_NUM_MAXERR = 3                  '入力値が第二引数より大きい時にエラー
    End Enum

    Public Enum RETURN_DATE
        RET_DATE_OK = 0                     '処理結果コード
        RET_DATE_ERR = 1                    '入力エラー
        RET_DATE_YEARERR = 2                '年の値に誤り（日付オーバー）
        RET_DATE_MONTHERR = 3               '月の値に誤り（範囲外）
        RET_DATE_DAYERR = 4                 '日の値に誤り（日付オーバー）
        RET_DATE_HOURERR = 5                '時の値に誤り
        RET_DATE_MINUTEERR = 6              '分の値に誤り
        RET_DATE_SECONDERR = 7              '秒の値に誤り
        RET_DATE_ADDERR = 8                 '代入に失敗
    End Enum

#End Region

#Region "定数"

    '===================================================================================
    '   数値チェック関数の最小値、最大値
    '===================================================================================

    'Integer（-32,768 ～ 32,767）
    Public Const INT_MIN = -32768
    ''' <summary>
    ''' These match the Short range that CShort enforces in gfunOplChgInteger.
    ''' </summary>
    Public Const INT_MAX = 32767

    'Long（-2,147,483,648 ～ 2,147,483,647）
    Public Const LNG_MIN As Integer = -2147483648
    Public Const LNG_MAX = 2147483647

    'Single（-3.402823E+38 ～ 3.402823E+38）
    Public Const SNG_MIN As Single = -3.402823E+38F
    Public Const SNG_MAX As Single = 3.402823E+38F

    'Double（-1.79769313486232E+308 ～  1.79769313486232E+308）
    Public Const DBL_MIN = -1.79769313486232E+307
    ''' <summary>
    ''' These defaults are one tenth of the Double limit in the comment above, so a value above
    ''' 1.79769313486232E+307 returns MAXERR even though CDbl can hold it.
    ''' </summary>
    Public Const DBL_MAX = 1.79769313486232E+307

    'Currency型（-922,337,203,685,477.5808～922,337,203,685,477.5807）
    'Decimal型（-792,281,625,142,643,37,593,543,950,335～792,281,625,142,643,37,593,543,950,335）
    Public Const CUR_MIN = -922337203685477D
    ''' <summary>
    ''' The bounds are whole numbers, so 922337203685477.5 lies above CUR_MAX and returns MAXERR.
    ''' </summary>
    Public Const CUR_MAX = 922337203685477D

    '日付処理関連
    Public Enum WEEK_DAY
        WEEK_DAY_SUN = 0                    '日曜
        WEEK_DAY_MON = 1                    '月曜
        WEEK_DAY_TUE = 2                    '火曜
        WEEK_DAY_WED = 3                    '水曜
        WEEK_DAY_THU = 4                    '木曜
        WEEK_DAY_FRI = 5                    '金曜
        WEEK_DAY_SAT = 6                    '土曜
    End Enum

    Public Enum WEEK_FORMAT
        WEEK_FORMAT_JPN1CHR = 0             '1文字（日・月）
        WEEK_FORMAT_JPN2CHR = 1             '2文字（日曜・月曜）
        WEEK_FORMAT_JPN3CHR = 2             '3文字（日曜日・月曜日）
        WEEK_FORMAT_USASHT = 3              '短文（Sun・Mon）
        WEEK_FORMAT_USASHT_ALLCAP = 4       '短文　全て大文字（SUN・MON）
        WEEK_FORMAT_USALNG = 5              '長文（Sunday・Monday）
        WEEK_FORMAT_USALNG_ALLCAP = 6       '長文　全て大文字（SUNDAY・MONDAY）
    End Enum

#End Region

#End Region

#Region "数値チェック関連"

'===================================================================================
'   機能：Intnegerの検証関数
'   引数：strCheck  I   検証対象文字列（入力値）
'         retInt    O   検証結果出力値
'   返値：成功時    0/RET_NUM_OK        検証後で問題が無ければ、文字列をIntegerに変換し、
'                                       出力変数に代入して返す。
'         失敗時    1/RET_NUM_ERR       数値に変換できない文字列
'                   2/RET_NUM_MINERR    入力値がintMinより小さい
'                   3/RET_NUM_MAXERR    入力値がintMaxより大きい
'   備考：         　引数strCheckを検証し、文字列を数値に変換して出力変数に値を代入する。
'===================================================================================
Public Function gfunOplChgInteger(ByVal strCheck As String, ByRef retInt As Integer, Optional ByVal intMin As Integer = INT_MIN, Optional ByVal intMax As Integer = INT_MAX) As RETURN_NUM

    'ローカル変数定義
    Dim intWork As Integer

    ' A leading sign is allowed but a decimal point is not, so "1.5" fails here and CShort is
    ' never given a fraction to round.
    If gfunOplIsNumeric(strCheck, True, True, True, False) = False Then
        gfunOplChgInteger = RETURN_NUM.RET_NUM_ERR
        Exit Function
    End If

    'エラー処理有効
    On Error GoTo errOplChgInteger

    ' CShort overflows outside -32,768 to 32,767, and the handler then returns RET_NUM_ERR, not
    ' MINERR or MAXERR. Bounds wider than the Short range therefore have no effect.
    intWork = CShort(strCheck)                              'Short型に変換
    If intWork < intMin Then
        gfunOplChgInteger = RETURN_NUM.RET_NUM_MINERR
    ElseIf intWork > intMax Then
        gfunOplChgInteger = RETURN_NUM.RET_NUM_MAXERR
    Else
        gfunOplChgInteger = RETURN_NUM.RET_NUM_OK
    End If

    ' This runs for MINERR and MAXERR too, so callers get the parsed value along with the range
    ' code. Only non-numeric or overflowing input leaves retInt as it was.
    retInt = intWork


retOplChgInteger:

    Exit Function

errOplChgInteger:
    gfunOplChgInteger = RETURN_NUM.RET_NUM_ERR
    Resume retOplChgInteger

End Function

'===================================================================================
'   機能：Longの検証関数
'   引数：strCheck  I   検証対象文字列（入力値）
'         retLng    O   検証結果出力値
'   返値：成功時    0/RET_NUM_OK        検証後で問題が無ければ、文字列をLongに変換し、
'                                       出力変数に代入して返す。
'         失敗時    1/RET_NUM_ERR       数値に変換できない文字列
'                   2/RET_NUM_MINERR    入力値がlngMinより小さい
'                   3/RET_NUM_MAXERR    入力値がlngMaxより大きい
'   備考：         　引数strCheckを検証し、文字列を数値に変換して出力変数に値を代入する。
'===================================================================================
Public Function gfunOplChgLong(ByVal strCheck As String, ByRef retLng As Integer, Optional ByVal lngMin As Integer = LNG_MIN, Optional ByVal lngMax As Integer = LNG_MAX) As RETURN_NUM

    Dim lngWork As Integer

    ' As in the Integer check, a sign is allowed and the decimal point refused, so CInt never
    ' rounds a fraction. Values beyond the 32-bit range overflow into RET_NUM_ERR.
    If gfunOplIsNumeric(strCheck, True, True, True, False) = False Then
        gfunOplChgLong = RETURN_NUM.RET_NUM_ERR
        Exit Function
    End If

    'エラー処理有効
    On Error GoTo errOplChgLong

    lngWork = CInt(strCheck)                        'long型に変換
    If lngWork < lngMin Then
        gfunOplChgLong = RETURN_NUM.RET_NUM_MINERR
    ElseIf lngWork > lngMax Then
        gfunOplChgLong = RETURN_NUM.RET_NUM_MAXERR
    Else
        gfunOplChgLong = RETURN_NUM.RET_NUM_OK
    End If

    retLng = lngWork


retOplChgLong:

    Exit Function

errOplChgLong:
    gfunOplChgLong = RETURN_NUM.RET_NUM_ERR
    Resume retOplChgLong

End Function

'===================================================================================
'   機能：Singleの検証関数
'   引数：strCheck  I   検証対象文字列（入力値）
'         retSng    O   検証結果出力値
'   返値：成功時    0/RET_NUM_OK        検証後で問題が無ければ、文字列をSingleに変換し、
'                                       出力変数に代入して返す。
'         失敗時    1/RET_NUM_ERR       数値に変換できない文字列
'                   2/RET_NUM_MINERR    入力値がsngMinより小さい
'                   3/RET_NUM_MAXERR    入力値がsngMaxより大きい
'   備考：         　引数strCheckを検証し、文字列を数値に変換して出力変数に値を代入する。
'===================================================================================
Public Function gfunOplChgSingle(ByVal strCheck As String, ByRef retSng As Single, Optional ByVal sngMin As Single = SNG_MIN, Optional ByVal sngMax As Single = SNG_MAX) As RETURN_NUM

    'ローカル変数定義
    Dim sngWork As Single

    'strCheckが数値かどうかを確認
    If gfunOplIsNumeric(strCheck, True, True, True, True) = False Then
        gfunOplChgSingle = RETURN_NUM.RET_NUM_ERR
        Exit Function
    End If

    'エラー処理有効
    On Error GoTo errOplChgSingle

    ' Unlike the Integer and Long checks, a decimal point is accepted here.
    sngWork = CSng(strCheck)                            'single型に変換
    If sngWork < sngMin Then
        gfunOplChgSingle = RETURN_NUM.RET_NUM_MINERR
    ElseIf sngWork > sngMax Then
        gfunOplChgSingle = RETURN_NUM.RET_NUM_MAXERR
    Else
        gfunOplChgSingle = RETURN_NUM.RET_NUM_OK
    End If

    retSng = sngWork                                    '変換した数値を出力変数に代入


retOplChgSingle:

    Exit Function

errOplChgSingle:
    gfunOplChgSingle = RETURN_NUM.RET_NUM_ERR
    Resume retOplChgSingle

End Function

'===================================================================================
'   機能：Doubleの検証関数
'   引数：strCheck  I   検証対象文字列（入力値）
'         retDbl    O   検証結果出力値
'   返値：成功時    0/RET_NUM_OK        検証後で問題が無ければ、文字列をDoubleに変換し、
'                                       出力変数に代入して返す。
'         失敗時    1/RET_NUM_ERR       数値に変換できない文字列
'                   2/RET_NUM_MINERR    入力値がdblMinより小さい
'                   3/RET_NUM_MAXERR    入力値がdblMaxより大きい
'   備考：         　引数strCheckを検証し、文字列を数値に変換して出力変数に値を代入する。
'===================================================================================
Public Function gfunOplChgDouble(ByVal strCheck As String, Optional ByRef retDbl As Double = 0, Optional ByVal dblMin As Double = DBL_MIN, Optional ByVal dblMax As Double = DBL_MAX) As RETURN_NUM

    Dim dblWork As Double

    If gfunOplIsNumeric(strCheck, True, True, True, True) = False Then
        gfunOplChgDouble = RETURN_NUM.RET_NUM_ERR
        Exit Function
    End If

    On Error GoTo errOplChgDouble

    dblWork = CDbl(strCheck)
    If dblWork < dblMin Then
        gfunOplChgDouble = RETURN_NUM.RET_NUM_MINERR
    ElseIf dblWork > dblMax Then
        gfunOplChgDouble = RETURN_NUM.RET_NUM_MAXERR
    Else
        gfunOplChgDouble = RETURN_NUM.RET_NUM_OK
    End If

    retDbl = dblWork


retOplChgDouble:

    Exit Function

errOplChgDouble:

    gfunOplChgDouble = RETURN_NUM.RET_NUM_ERR
    Resume retOplChgDouble


End Function

'===================================================================================
'   機能：Currencyの検証関数
'   引数：strCheck  I   検証対象文字列（入力値）
'         retCur    O   検証結果出力値
'   返値：成功時    0/RET_NUM_OK        検証後で問題が無ければ、文字列をCurrencyに変換し、
'                                       出力変数に代入して返す。
'         失敗時    1/RET_NUM_ERR       数値に変換できない文字列
'                   2/RET_NUM_MINERR    入力値がcurMinより小さい
'                   3/RET_NUM_MAXERR    入力値がcurMaxより大きい
'   備考：         　引数strCheckを検証し、文字列を数値に変換して出力変数に値を代入する。
'===================================================================================
Public Function gfunOplChgCurrency(ByVal strCheck As String, ByRef retCur As Decimal, Optional ByVal curMin As Decimal = CUR_MIN, Optional ByVal curMax As Decimal = CUR_MAX) As RETURN_NUM

    Dim curWork As Decimal

    If gfunOplIsNumeric(strCheck, True, True, True, True) = False Then
        gfunOplChgCurrency = RETURN_NUM.RET_NUM_ERR
        Exit Function
    End If

    On Error GoTo errOplChgCurrency

    curWork = CDec(strCheck)
    If curWork < curMin Then
        gfunOplChgCurrency = RETURN_NUM.RET_NUM_MINERR
    ElseIf curWork > curMax Then
        gfunOplChgCurrency = RETURN_NUM.RET_NUM_MAXERR
    Else
        gfunOplChgCurrency = RETURN_NUM.RET_NUM_OK
    End If

    retCur = curWork


retOplChgCurrency:

    Exit Function

errOplChgCurrency:

    gfunOplChgCurrency = RETURN_NUM.RET_NUM_ERR
    Resume retOplChgCurrency


End Function

'===================================================================================
'   機能：日付の検証関数
'   引数：
'               strYear     I   検証対象年
'               strMonth    I   検証対象月
'               strDay      I   検証対象日
'         省略  dteRetDate  O   検証結果出力値
'         省略  strInterval I   DateAdd 関数のinterval 値
'         省略  intNumber   I   加算数
'         省略  strHour     I   時間
'         省略  strMinute   I   分数
'         省略  strSecond   I   秒数
'   返値：成功時    0/dteRetDate    検証後で問題が無ければ、真の値を出力変数に代入して返す。
'       失敗時  1/RET_DATE_ERR      日付に変換できませんでした。
'               2/RET_DATE_YEARERR  日付としてありえない年の値が入力されました。
'               3/RET_DATE_MONTHERR 日付としてありえない月の値が入力されました。
'               4/RET_DATE_DAYERR   日付としてありえない日が入力されました。
'               5/RET_DATE_HOURERR  時の値に誤りがあります。
'               6/RET_DATE_MINUTEERR 分の値に誤りがあります。
'               7/RET_DATE_SECONDERR 秒の値に誤りがあります。
'               8/RET_DATE_ADDERR   加算/減算処理に失敗しました。
'   備考：          引数strYear, strMonth, strDayを検証し、文字列を数値に変換
'===================================================================================
Public Function gfunOplChgDate(ByVal strYear As String, ByVal strMonth As String, ByVal strDay As String, _
                            Optional ByRef dteRetDate As Date = Nothing, _
                            Optional ByVal strInterval As String = "d", Optional ByVal intNumber As Short = 0, _
                            Optional ByVal strHour As String = "0", Optional ByVal strMinute As String = "0", _
                            Optional ByVal strSecond As String = "0") As RETURN_DATE

    'ローカル変数定義
    Dim intTmp As Short
    Dim retNum As RETURN_NUM
    Dim strChgDate As String

    '文字列の検証
    '年
    retNum = gfunOplChgInteger(strYear, intTmp, 100, 9999)
    ' Only years 100 to 9999 pass, so CDate is never handed a two-digit year to interpret.
    If retNum <> RETURN_NUM.RET_NUM_OK Then
        gfunOplChgDate = RETURN_DATE.RET_DATE_YEARERR
        Exit Function
    End If


    '月
    retNum = gfunOplChgInteger(strMonth, intTmp, 1, 12)
    If retNum <> RETURN_NUM.RET_NUM_OK Then
        gfunOplChgDate = RETURN_DATE.RET_DATE_MONTHERR
        Exit Function
    End If


    '日
    retNum = gfunOplChgInteger(strDay, intTmp, 1, 31)
    ' The day is only checked against 1 to 31. A day the month lacks, such as 2/30, passes here
    ' and is left to CDate, whose failure gives RET_DATE_ERR rather than RET_DATE_DAYERR.
    If retNum <> RETURN_NUM.RET_NUM_OK Then
        gfunOplChgDate = RETURN_DATE.RET_DATE_DAYERR
        Exit Function
    End If

    '時の検証：0 ≦ 時 ≦ 23の範囲でない場合、DATE型に変換時に時分秒が繰り上がってしまうため
    '時
    retNum = gfunOplChgInteger(strHour, intTmp, 0, 23)
    If retNum <> RETURN_NUM.RET_NUM_OK Then
        gfunOplChgDate = RETURN_DATE.RET_DATE_HOURERR
        Exit Function
    End If

    '分の検証　0 ≦ 分 ≦ 59の範囲出ない場合、DATE型に変換時に分秒が繰り上がってしまうため
    '分
    retNum = gfunOplChgInteger(strMinute, intTmp, 0, 59)
    If retNum <> RETURN_NUM.RET_NUM_OK Then
        gfunOplChgDate = RETURN_DATE.RET_DATE_MINUTEERR
        Exit Function
    End If

    '秒の検証　0 ≦ 秒 ≦ 59の範囲出ない場合、DATE型に変換時に秒が繰り上がってしまうため
    '秒
    retNum = gfunOplChgInteger(strSecond, intTmp, 0, 59)
    If retNum <> RETURN_NUM.RET_NUM_OK Then
        gfunOplChgDate = RETURN_DATE.RET_DATE_SECONDERR
        Exit Function
    End If

    '数字の検証が終わった時点で、文字列のみの日付を作る年/月/日 で作る
    strChgDate = strYear & "/" & strMonth & "/" & strDay & " " & strHour & ":" & strMinute & ":" & strSecond

    'エラー処理有効
    On Error GoTo errOplChgDate

    dteRetDate = CDate(strChgDate)                                                          'date型に変換
    '加算/減算処理があれば行う
    If strInterval <> "d" Or intNumber <> 0 Then
        ' Switching the handler here separates the failures: a date string CDate rejects lands on
        ' errOplChgDate (RET_DATE_ERR), while a failing DateAdd lands on errOplChgDateAdd
        ' (RET_DATE_ADDERR).
        On Error GoTo errOplChgDateAdd                                                      '加算/減算処理で、エラーがあった場合
        dteRetDate = DateAdd(strInterval, CDbl(intNumber), dteRetDate)                      '加算処理
    End If
    gfunOplChgDate = RETURN_DATE.RET_DATE_OK

retOplChgDate:
    ' The result is taken from retNum here, so every path must leave retNum holding the final
    ' code. RET_NUM_OK (0) doubles as RET_DATE_OK, RET_NUM_ERR (1) doubles as RET_DATE_ERR, and
    ' the add handler stores RET_DATE_ADDERR (8).
    gfunOplChgDate = retNum
    Exit Function

errOplChgDate:
    retNum = RETURN_NUM.RET_NUM_ERR
    Resume retOplChgDate


errOplChgDateAdd:
    retNum = RETURN_DATE.RET_DATE_ADDERR
    Resume retOplChgDate

End Function

'===================================================================================
'   機能：数値チェック関数（引数の文字列が数値型に変換可能かチェックする）
'   引数：     strCheck   I    変換対象チェック
'     省略    bleTrim     I   先頭と末尾の空白を除去するかのフラグ
'                             省略された場合除去する状態
'     省略    blePlus     I   数値型に変換する時に文字列先頭にある + 符号を許可するか
'                             省略された場合許可しない状態
'     省略    bleMinus    I   数値型に変換する時に文字列先頭にある - 符号を許可するか
'                             省略された場合許可しない状態
'     省略    blePeriod   I   数値型に変換する時に小数点を許可するか
'                             省略された場合許可しない状態
'   返値：成功時    True    変換可能な文字列
'         失敗時    False   変換不可能な文字列
'   備考：         　数値型に変換する時に、小数点を有してしまうとエラーが起こるため
'                       引数の文字列をチェックして小数点の有無を確認して変換可能かを返す
'===================================================================================
Public Function gfunOplIsNumeric(ByVal strCheck As String, Optional ByVal bleTrim As Boolean = True, Optional ByVal blePlus As Boolean = False, Optional ByVal bleMinus As Boolean = False, Optional ByVal blePeriod As Boolean = False) As Boolean

    '変数定義
    Dim strTmp As String
    Dim intLength As Short
    Dim intWork As Short
    Dim bleRet As Boolean
    Dim bleNumPeriod As Boolean
    Dim strWork As String
    Dim i As Short

    '- 処理 -

    '初期値設定
    strTmp = strCheck

    '前後の空白除去
    If bleTrim Then
        strTmp = Trim(strCheck)
    End If

    '初期化
    bleRet = False
    bleNumPeriod = False
    intWork = 0
    ' Empty or all-blank input skips the loop, and bleRet is still False.
    intLength = Len(strTmp)

    For i = 1 To intLength
        strWork = Mid(strTmp, i, 1)
        If strWork = "." Then '  "."の場合
            If blePeriod = True And bleNumPeriod = False Then
                bleNumPeriod = True
                ' At least one digit must come before the period, so ".5" fails. A second period
                ' fails through the outer test.
                If intWork > 0 Then
                    intWork = 0
                    bleRet = True
                Else
                    bleRet = False
                    Exit For
                End If
            Else
                bleRet = False
                Exit For
            End If
        ElseIf strWork = "+" Then '  "+"の場合
            If blePlus = True Then
                ' A sign is accepted only as the first character and never on its own: "+5" and
                ' "-5" pass, "-" and "5-" fail.
                If i = 1 And intLength > 1 Then
                    bleRet = True
                Else
                    bleRet = False
                    Exit For
                End If
            Else
                bleRet = False
                Exit For
            End If
        ElseIf strWork = "-" Then '  "-"の場合
            If bleMinus = True Then
                If i = 1 And intLength > 1 Then
                    bleRet = True
                Else
                    bleRet = False
                    Exit For
                End If
            Else
                bleRet = False
                Exit For
            End If
        ElseIf (strWork >= "0" And strWork <= "9") Then  '  "0"～"9"の場合
            intWork = intWork + 1
            bleRet = True
        Else
            bleRet = False
            Exit For
        End If
    Next
    ' A period resets the digit count, so this demands at least one digit after it: "1." fails,
    ' "1.5" passes.
    If bleRet = True And bleNumPeriod = True Then
        If intWork <= 0 Then
            bleRet = False
        End If
    End If

    gfunOplIsNumeric = bleRet

End Function

#End Region

#Region "検索関連"

'===================================================================================
'   機能：文字列検索関数
'   引数：strText   I   検証元文字列（参照元）
'         strCheck  I   検証対象文字列（検索文字列）
'         省略  ref intRet   O   発見回数
'   返値：成功時    True   検証元文字列に検索文字列が含まれている
'     失敗時  False  含まれていない、または検索文字列が空文字列
'   備考：検証元の文字列に、検証対象の文字列が含まれているか調べる
'===================================================================================
Public Function gfunOplSerchString(ByVal strText As String, ByVal strCheck As String, Optional ByRef intRet As Short = 0) As Boolean

    '変数定義
    Dim intTextLen As Short         '検索元文字列の長さ
    Dim intCheckLen As Short        '検索文字列の長さ
    Dim intSerchLen As Short        '比較を行う前文字列数
    Dim intCnt As Short             '発見回数
    Dim strWork As String           '検索元文字列から検索文字列の文字数分を取り出して格納する変数
    Dim i As Short
    Dim blRet As Boolean

    intTextLen = Len(strText)                               '検索対象文字列の文字数を調べる
    intCheckLen = Len(strCheck)                             '検索文字列の文字数を調べる

    ' Stepping one character at a time counts overlapping matches: "aa" in "aaa" counts 2. A
    ' search string longer than the text makes this zero or less, and the loop is skipped.
    intSerchLen = intTextLen - intCheckLen + 1              '検索文字数を前文字列の文字数になるまでに設定する

    intCnt = 0                                              'カウンターの初期設定
    blRet = False                                           '戻り値の初期設定

    ' This returns before intRet is written, so an empty search string leaves the caller's count
    ' unchanged.
    If intCheckLen <= 0 Then Return False                   '入力された文字列が空の場合
    For i = 1 To intSerchLen                                '検索文字数の文字数分ループ
        strWork = Mid(strText, i, intCheckLen)              '検索元文字列のi文字目から検索文字列の文字数分を取り出す

        If strWork = strCheck Then                          '検索対象文字と調べる文字列が一致したら
            intCnt = intCnt + 1                             'カウンターをインクリメント
            blRet = True
        End If
    Next
    intRet = intCnt                                         '発見回数を返す
    Return blRet

End Function

#End Region

#Region "数字付加関数"

'===================================================================================
'   機能：変換対象文字列の先頭を指定文字で埋めて指定の文字数にする
'   引数：     strCheck   I    変換対象
'              intFigure  I    文字列の文字数
'              strSubstitution    I    埋める文字（一文字）
'              strRet     O    変換結果文字列
'   返値：成功時    True     Pudingされた文字列
'   失敗時  False    変換対象文字列
'   備考：         　最高intFigureで変換対象文字列をPudingする。
'===================================================================================
Public Function gfunOplIsPuding(ByVal strCheck As String, ByVal intFigure As Short, ByVal strSubstitution As String, ByRef strRet As String) As Boolean

    '変数定義
    Dim strVal As String
    Dim intIdx As Short
    Dim intLen As Short
    Dim intPuding As Short
    Dim intSubst As Short
    Dim bleRet As Boolean

    '文字列を整形する
    strVal = Trim(strCheck)

    '文字列の長さを求める
    intLen = Len(strVal)


    ' Length is measured after Trim, so " 7" padded to 3 with "0" also gives "007".
    intPuding = intFigure - intLen          ' 変換対象文字列と第2引数の差。
    intSubst = Len(strSubstitution)         ' 字数を求める関数
    bleRet = True

    ' 第3引数の文字列一文字処理
    ' 第3引数でが一文字でかつ第2引数－文字列の長さが0より大きいなら
    If intSubst = 1 And intPuding >= 1 Then

        ' 変換対象文字列と第2引数の差の数文ループ
        For intIdx = 1 To intPuding
            strVal = strSubstitution & strVal
        Next intIdx
    Else
        ' 第3引数でが一文字でない、または埋める必要がなければFalseを返す
        strRet = strCheck
        bleRet = False
        Exit Function
    End If

    strRet = strVal
    gfunOplIsPuding = bleRet

End Function

#End Region

#Region "日付型変換関数"

'===================================================================================
'   機能：引数の年月からその月の月末日を返す
'   引数：strYear      I    検証対象年
'         strMonth     I    検証対象月
'         dteRetDate   O    日付型
'         intDay       O    月末日
'   返値：成功時  0/RET_DATE_OK        dteRetDate = 月末日の日付
'                                      intDay     = 月末日
'         失敗時  2/RET_DATE_YEARERR   年の入力に不備
'                 3/RET_DATE_MONTHERR  月の入力に不備
'   備考：引数年月からその月の月末日を返す
'===================================================================================
Public Function gfunOplLastDay(ByVal strYear As String, ByVal strMonth As String, ByRef dteRetDate As Date, Optional ByRef intDay As Short = Nothing) As RETURN_DATE

    Dim retNum As RETURN_DATE                       '戻り値格納
    Dim dteChgdate As Date

    ' Day "1" exists in every month. Every code other than OK and YEARERR is reported below as
    ' MONTHERR.
    retNum = gfunOplChgDate(strYear, strMonth, "1", dteChgdate)

    '年・月・日が正常に振り分けられていたら
    If retNum = RETURN_DATE.RET_DATE_OK Then
        ' The first of the next month minus one day is the month end, so leap years need no
        ' special case. Example: 2024/2 becomes 2024/3/1, then 2024/2/29.
        dteChgdate = DateAdd(DateInterval.Month, 1, dteChgdate)         '月を一月加算
        dteChgdate = DateAdd(DateInterval.Day, -1, dteChgdate)          '日付を一日減算
    ElseIf retNum = RETURN_DATE.RET_DATE_YEARERR Then
        Return RETURN_DATE.RET_DATE_YEARERR             '年の入力に不備があれば、その旨を返す
    Else
        Return RETURN_DATE.RET_DATE_MONTHERR            '月の入力に不備があれば、その旨を返す
    End If

    ' intDay is 28 to 31.
    intDay = DateAndTime.Day(dteChgdate)                        '月末日のint値を返す
    dteRetDate = dteChgdate                                     '日付型を返す
    Return RETURN_DATE.RET_DATE_OK                              '戻り値に変換終了を返す

End Function

'===================================================================================
'   機能：年月日から指定された曜日を返す
'   引数：strYear      I   検証対象年
'         strMonth     I   検証対象月
'         strDay       I   検証対象日
'         wdRetWeekDay O   戻り値として返す曜日
'   返値：成功時  0/RET_DATE_OK
'         失敗時  1/RET_DATE_ERR ～ 4/RET_DATE_DAYERR
'   備考：引数年月日から指定された曜日を返す
'===================================================================================
Public Function gfunOplWeekDay(ByVal strYear As String, ByVal strMonth As String, ByVal strDay As String, ByRef wdRetWeekDay As WEEK_DAY) As RETURN_DATE

    Dim retNum As RETURN_DATE                       '戻り値格納
    Dim dteChgDate As Date
    Dim intWeekDay As Short

    retNum = gfunOplChgDate(strYear, strMonth, strDay, dteChgDate)
    '年月日が正常に振り分けられていたら
    If retNum = RETURN_DATE.RET_DATE_OK Then
        ' Weekday with FirstDayOfWeek.Sunday returns 1 to 7, which the Select below maps to
        ' WEEK_DAY 0 to 6.
        intWeekDay = Weekday(dteChgDate, FirstDayOfWeek.Sunday)     'その曜日の番号
    Else
        Select Case retNum  '入力値に不備があれば、その旨を返す
            Case RETURN_DATE.RET_DATE_ERR
                Return RETURN_DATE.RET_DATE_ERR
            Case RETURN_DATE.RET_DATE_YEARERR
                Return RETURN_DATE.RET_DATE_YEARERR
            Case RETURN_DATE.RET_DATE_MONTHERR
                Return RETURN_DATE.RET_DATE_MONTHERR
            Case RETURN_DATE.RET_DATE_DAYERR
                Return RETURN_DATE.RET_DATE_DAYERR
        End Select
    End If

    '曜日をintからenumへ変換
    Select Case intWeekDay
        Case 1 : wdRetWeekDay = WEEK_DAY.WEEK_DAY_SUN
        Case 2 : wdRetWeekDay = WEEK_DAY.WEEK_DAY_MON
        Case 3 : wdRetWeekDay = WEEK_DAY.WEEK_DAY_TUE
        Case 4 : wdRetWeekDay = WEEK_DAY.WEEK_DAY_WED
        Case 5 : wdRetWeekDay = WEEK_DAY.WEEK_DAY_THU
        Case 6 : wdRetWeekDay = WEEK_DAY.WEEK_DAY_FRI
        Case 7 : wdRetWeekDay = WEEK_DAY.WEEK_DAY_SAT
    End Select

    ' wdRetWeekDay is assigned only when the date converted; on an input error the caller's value
    ' stays as it was.
    Return retNum

End Function

'===================================================================================
'   機能：ENUM定数を指定フォーマットの曜日に返す
'   引数：wdWeekDay     I   曜日
'         wfWeekFormat  I   曜日のフォーマット
'   返値：指定フォーマットの曜日文字列（該当なしの場合は空文字）
'   備考：引数weekFormatの形の曜日名を返す
'===================================================================================
Public Function gfunOplWeekDayType(ByVal wdWeekDay As WEEK_DAY, ByVal wfWeekFormat As WEEK_FORMAT) As String

    Dim str_Sunday As String
    Dim str_Monday As String
    Dim str_Tuesday As String
    Dim str_Wednesday As String
    Dim str_Thursday As String
    Dim str_Friday As String
    Dim Str_Saturday As String
    Dim retWekdayStr As String

    '**********************************************************
    '   曜日のenum定数からそれに対応する文字列を返す
    '**********************************************************

    '各曜日の文字列格納
    str_Sunday = "Sunday"
    str_Monday = "Monday"
    str_Tuesday = "Tuesday"
    str_Wednesday = "Wednesday"
    str_Thursday = "Thursday"
    str_Friday = "Friday"
    Str_Saturday = "Saturday"

    '曜日のenum分岐後、各FORMATの戻り値
    retWekdayStr = ""

    ' 曜日の値で分岐
    Select Case wdWeekDay
        'SUN = 0
        Case WEEK_DAY.WEEK_DAY_SUN
            Select Case wfWeekFormat
                Case WEEK_FORMAT.WEEK_FORMAT_JPN1CHR 'WEEK_FORMAT_JPN1CHR = 0          '1文字（日・月）
                    retWekdayStr = "日"
                Case WEEK_FORMAT.WEEK_FORMAT_JPN2CHR 'WEEK_FORMAT_JPN2CHR = 1          '2文字（日曜・月曜）
                    retWekdayStr = "日曜"
                Case WEEK_FORMAT.WEEK_FORMAT_JPN3CHR 'WEEK_FORMAT_JPN3CHR = 2          '3文字（日曜日・月曜日）
                    retWekdayStr = "日曜日"
                Case WEEK_FORMAT.WEEK_FORMAT_USASHT 'WEEK_FORMAT_USASHT = 3            '短文（Sun・Mon）
                    ' The short English forms are the first three letters of the long name:
                    ' "Sunday" gives "Sun" and "SUN".
                    retWekdayStr = Mid(str_Sunday, 1, 3)
                Case WEEK_FORMAT.WEEK_FORMAT_USASHT_ALLCAP 'WEEK_FORMAT_USASHT_ALLCAP = 4   '短文　全て大文字（SUN・MON）
                    retWekdayStr = UCase(Mid(str_Sunday, 1, 3))
                Case WEEK_FORMAT.WEEK_FORMAT_USALNG 'WEEK_FORMAT_USALNG = 5            '長文（Sunday・Monday）
                    retWekdayStr = str_Sunday
                Case WEEK_FORMAT.WEEK_FORMAT_USALNG_ALLCAP 'WEEK_FORMAT_USALNG_ALLCAP = 6   '長文　全て大文字（SUNDAY・MONDAY）
                    retWekdayStr = UCase(str_Sunday)
            End Select
            'MON = 1
        Case WEEK_DAY.WEEK_DAY_MON
            Select Case wfWeekFormat
                Case WEEK_FORMAT.WEEK_FORMAT_JPN1CHR 'WEEK_FORMAT_JPN1CHR = 0          '1文字（日・月）
                    retWekdayStr = "月"
                Case WEEK_FORMAT.WEEK_FORMAT_JPN2CHR 'WEEK_FORMAT_JPN2CHR = 1          '2文字（日曜・月曜）
                    retWekdayStr = "月曜"
                Case WEEK_FORMAT.WEEK_FORMAT_JPN3CHR 'WEEK_FORMAT_JPN3CHR = 2          '3文字（日曜日・月曜日）
                    retWekdayStr = "月曜日"
                Case WEEK_FORMAT.WEEK_FORMAT_USASHT 'WEEK_FORMAT_USASHT = 3            '短文（Sun・Mon）
                    retWekdayStr = Mid(str_Monday, 1, 3)
                Case WEEK_FORMAT.WEEK_FORMAT_USASHT_ALLCAP 'WEEK_FORMAT_USASHT_ALLCAP = 4   '短文　全て大文字（SUN・MON）
                    retWekdayStr = UCase(Mid(str_Monday, 1, 3))
                Case WEEK_FORMAT.WEEK_FORMAT_USALNG 'WEEK_FORMAT_USALNG = 5            '長文（Sunday・Monday）
                    retWekdayStr = str_Monday
                Case WEEK_FORMAT.WEEK_FORMAT_USALNG_ALLCAP 'WEEK_FORMAT_USALNG_ALLCAP = 6   '長文　全て大文字（SUNDAY・MONDAY）
                    retWekdayStr = UCase(str_Monday)
            End Select
        'TUE = 2
        Case WEEK_DAY.WEEK_DAY_TUE
            Select Case wfWeekFormat
                Case WEEK_FORMAT.WEEK_FORMAT_JPN1CHR 'WEEK_FORMAT_JPN1CHR = 0          '1文字（日・月）
                    retWekdayStr = "火"
                Case WEEK_FORMAT.WEEK_FORMAT_JPN2CHR 'WEEK_FORMAT_JPN2CHR = 1          '2文字（日曜・月曜）
                    retWekdayStr = "火曜"
                Case WEEK_FORMAT.WEEK_FORMAT_JPN3CHR 'WEEK_FORMAT_JPN3CHR = 2          '3文字（日曜日・月曜日）
                    retWekdayStr = "火曜日"
                Case WEEK_FORMAT.WEEK_FORMAT_USASHT 'WEEK_FORMAT_USASHT = 3            '短文（Sun・Mon）
                    retWekdayStr = Mid(str_Tuesday, 1, 3)
                Case WEEK_FORMAT.WEEK_FORMAT_USASHT_ALLCAP 'WEEK_FORMAT_USASHT_ALLCAP = 4   '短文　全て大文字（SUN・MON）
                    retWekdayStr = UCase(Mid(str_Tuesday, 1, 3))
                Case WEEK_FORMAT.WEEK_FORMAT_USALNG 'WEEK_FORMAT_USALNG = 5            '長文（Sunday・Monday）
                    retWekdayStr = str_Tuesday
                Case WEEK_FORMAT.WEEK_FORMAT_USALNG_ALLCAP 'WEEK_FORMAT_USALNG_ALLCAP = 6   '長文　全て大文字（SUNDAY・MONDAY）
                    retWekdayStr = UCase(str_Tuesday)
            End Select
        'WED = 3
        Case WEEK_DAY.WEEK_DAY_WED
            Select Case wfWeekFormat
                Case WEEK_FORMAT.WEEK_FORMAT_JPN1CHR 'WEEK_FORMAT_JPN1CHR = 0          '1文字（日・月）
                    retWekdayStr = "水"
                Case WEEK_FORMAT.WEEK_FORMAT_JPN2CHR 'WEEK_FORMAT_JPN2CHR = 1          '2文字（日曜・月曜）
                    retWekdayStr = "水曜"
                Case WEEK_FORMAT.WEEK_FORMAT_JPN3CHR 'WEEK_FORMAT_JPN3CHR = 2          '3文字（日曜日・月曜日）
                    retWekdayStr = "水曜日"
                Case WEEK_FORMAT.WEEK_FORMAT_USASHT 'WEEK_FORMAT_USASHT = 3            '短文（Sun・Mon）
                    retWekdayStr = Mid(str_Wednesday, 1, 3)
                Case WEEK_FORMAT.WEEK_FORMAT_USASHT_ALLCAP 'WEEK_FORMAT_USASHT_ALLCAP = 4   '短文　全て大文字（SUN・MON）
                    retWekdayStr = UCase(Mid(str_Wednesday, 1, 3))
                Case WEEK_FORMAT.WEEK_FORMAT_USALNG 'WEEK_FORMAT_USALNG = 5            '長文（Sunday・Monday）
                    retWekdayStr = str_Wednesday
                Case WEEK_FORMAT.WEEK_FORMAT_USALNG_ALLCAP 'WEEK_FORMAT_USALNG_ALLCAP = 6   '長文　全て大文字（SUNDAY・MONDAY）
                    retWekdayStr = UCase(str_Wednesday)
            End Select
        'THU = 4
        Case WEEK_DAY.WEEK_DAY_THU
            Select Case wfWeekFormat
                Case WEEK_FORMAT.WEEK_FORMAT_JPN1CHR 'WEEK_FORMAT_JPN1CHR = 0          '1文字（日・月）
                    retWekdayStr = "木"
                Case WEEK_FORMAT.WEEK_FORMAT_JPN2CHR 'WEEK_FORMAT_JPN2CHR = 1          '2文字（日曜・月曜）
                    retWekdayStr = "木曜"
                Case WEEK_FORMAT.WEEK_FORMAT_JPN3CHR 'WEEK_FORMAT_JPN3CHR = 2          '3文字（日曜日・月曜日）
                    retWekdayStr = "木曜日"
                Case WEEK_FORMAT.WEEK_FORMAT_USASHT 'WEEK_FORMAT_USASHT = 3            '短文（Sun・Mon）
                    retWekdayStr = Mid(str_Thursday, 1, 3)
                Case WEEK_FORMAT.WEEK_FORMAT_USASHT_ALLCAP 'WEEK_FORMAT_USASHT_ALLCAP = 4   '短文　全て大文字（SUN・MON）
                    retWekdayStr = UCase(Mid(str_Thursday, 1, 3))
                Case WEEK_FORMAT.WEEK_FORMAT_USALNG 'WEEK_FORMAT_USALNG = 5            '長文（Sunday・Monday）
                    retWekdayStr = str_Thursday
                Case WEEK_FORMAT.WEEK_FORMAT_USALNG_ALLCAP 'WEEK_FORMAT_USALNG_ALLCAP = 6   '長文　全て大文字（SUNDAY・MONDAY）
                    retWekdayStr = UCase(str_Thursday)
            End Select
        'FRI = 5
        Case WEEK_DAY.WEEK_DAY_FRI
            Select Case wfWeekFormat
                Case WEEK_FORMAT.WEEK_FORMAT_JPN1CHR 'WEEK_FORMAT_JPN1CHR = 0          '1文字（日・月）
                    retWekdayStr = "金"
                Case WEEK_FORMAT.WEEK_FORMAT_JPN2CHR 'WEEK_FORMAT_JPN2CHR = 1          '2文字（日曜・月曜）
                    retWekdayStr = "金曜"
                Case WEEK_FORMAT.WEEK_FORMAT_JPN3CHR 'WEEK_FORMAT_JPN3CHR = 2          '3文字（日曜日・月曜日）
                    retWekdayStr = "金曜日"
                Case WEEK_FORMAT.WEEK_FORMAT_USASHT 'WEEK_FORMAT_USASHT = 3            '短文（Sun・Mon）
                    retWekdayStr = Mid(str_Friday, 1, 3)
                Case WEEK_FORMAT.WEEK_FORMAT_USASHT_ALLCAP 'WEEK_FORMAT_USASHT_ALLCAP = 4   '短文　全て大文字（SUN・MON）
                    retWekdayStr = UCase(Mid(str_Friday, 1, 3))
                Case WEEK_FORMAT.WEEK_FORMAT_USALNG 'WEEK_FORMAT_USALNG = 5            '長文（Sunday・Monday）
                    retWekdayStr = str_Friday
                Case WEEK_FORMAT.WEEK_FORMAT_USALNG_ALLCAP 'WEEK_FORMAT_USALNG_ALLCAP = 6   '長文　全て大文字（SUNDAY・MONDAY）
                    retWekdayStr = UCase(str_Friday)
            End Select
        'SAT = 6
        Case WEEK_DAY.WEEK_DAY_SAT
            Select Case wfWeekFormat
                Case WEEK_FORMAT.WEEK_FORMAT_JPN1CHR 'WEEK_FORMAT_JPN1CHR = 0          '1文字（日・月）
                    retWekdayStr = "土"
                Case WEEK_FORMAT.WEEK_FORMAT_JPN2CHR 'WEEK_FORMAT_JPN2CHR = 1          '2文字（日曜・月曜）
                    retWekdayStr = "土曜"
                Case WEEK_FORMAT.WEEK_FORMAT_JPN3CHR 'WEEK_FORMAT_JPN3CHR = 2          '3文字（日曜日・月曜日）
                    retWekdayStr = "土曜日"
                Case WEEK_FORMAT.WEEK_FORMAT_USASHT 'WEEK_FORMAT_USASHT = 3            '短文（Sun・Mon）
                    retWekdayStr = Mid(Str_Saturday, 1, 3)
                Case WEEK_FORMAT.WEEK_FORMAT_USASHT_ALLCAP 'WEEK_FORMAT_USASHT_ALLCAP = 4   '短文　全て大文字（SUN・MON）
                    retWekdayStr = UCase(Mid(Str_Saturday, 1, 3))
                Case WEEK_FORMAT.WEEK_FORMAT_USALNG 'WEEK_FORMAT_USALNG = 5            '長文（Sunday・Monday）
                    retWekdayStr = Str_Saturday
                Case WEEK_FORMAT.WEEK_FORMAT_USALNG_ALLCAP 'WEEK_FORMAT_USALNG_ALLCAP = 6   '長文　全て大文字（SUNDAY・MONDAY）
                    retWekdayStr = UCase(Str_Saturday)
            End Select

    End Select

    ' A day or format value outside 0 to 6 matches no Case and returns "".
    Return retWekdayStr     'フォーマットにあった戻りの文字列を返す


End Function

#End Region

#Region "文字列置換関数"

'===================================================================================
'   機能：変換文字列内文字列置き換え関数（開始文字列以降の範囲で置き換え）
'   引数：     strText    I    変換対象文字列
'         strCheck   I    置き換え要素文字列
'         strReplace I    置き換えキーワード
'         strRet     O    置き換え後文字列
'         省略       strStart   I    置き換え開始文字列
'         省略       strStop    I    置き換え終了文字列
'   返値：成功時    True     文字列が置き換えられた
'   　　：失敗時    False    文字列に置き換え箇所が存在しない
'===================================================================================
Public Function gfunOplReplaceSection(ByVal strText As String, ByVal strCheck As String, ByVal strReplace As String, ByRef strRet As String, Optional ByVal strStart As String = "", Optional ByVal strStop As String = "") As Boolean

    '変数宣言
    Dim intStopLen As Short
    Dim intCheckLen As Short
    Dim intTextLen As Short         '参照元の文字数調べる
    Dim intStartLen As Short

    Dim retVal As Boolean           '戻り値格納

    Dim work1 As String             '置き換え箇所より前の文字列
    Dim work2 As String             'strRetをintStartLen文字数分格納

    Dim work3 As String

    Dim i As Short                   '置き換え箇所を探すループカウンタ
    Dim intShift As Short            'strRetの位置がstrTextの位置からずれた文字数

    Dim isStart As Boolean          '置き換え範囲内かどうかのフラグ

    intStopLen = Len(strStop)       '置き換え終了文字列の文字数を格納
    intCheckLen = Len(strCheck)     '置き換え要素文字列の文字数を格納
    intTextLen = Len(strText)       '参照元の文字数調べる
    intStartLen = Len(strStart)     '置き換え開始文字列の文字数を格納

    retVal = False                  '戻り値に置き換え失敗を格納
    isStart = False                 '開始フラグを失敗状態にして置く。

    strRet = strText                '検索開始文字格納

    ' The counter walks strText, which the replacements leave unchanged; intShift carries each
    ' position over to strRet, whose length changes when strReplace and strCheck differ.
    For i = 1 To intTextLen         '参照元の文字数処理

        ' With strStart empty, Mid returns "", which matches at once. The range then opens at the
        ' first character, and the counter steps back so position 1 is also checked for strCheck.
        work2 = Mid(strText, i, intStartLen)    '参照元文字列のカウンタ値から取り出す

        If isStart = False Then '置き換え範囲に入っていなければ

            If work2 = strStart Then              '開始文字列と一致したら
                ' This moves the counter to the last character of the start marker, so the For
                ' step lands just after it. Example: "[[" found at 3 sets i to 4 and scanning
                ' resumes at 5.
                i = i + intStartLen - 1         'カウンタにStart文字列の文字数を加算し次ループ時にStart文字列の後ろはじめに位置を合わせる
                ' Until the range closes, work2 is read at the length of strCheck, so one
                ' variable serves both the marker match and the keyword match.
                intStartLen = Len(strCheck)      '以降は置き換え要素文字列の文字数分取り出す
                isStart = True                  '開始フラグを立てる
            End If

        Else                    '置き換え範囲内なら

            ' An empty strStop leaves the range open to the end of the text.
            If intStopLen > 0 Then
                work3 = Mid(strText, i, intStopLen)


                If work3 = strStop Then          '置き換え終了文字列を設定しているならば、終了文字列と一致している場合、開始フラグを戻す
                    isStart = False
                    ' The next start marker is looked for at its own length. An empty strStart
                    ' opens the range only once, at the first character.
                    If strStart <> "" Then intStartLen = Len(strStart)
                End If

            End If

            If strCheck = work2 Then              '置き換え要素文字列と一致したら
                work2 = strReplace                  'work2に置き換えなおし
                ' Example: "abXcd" with "X" found at 3 keeps "ab" before and "cd" after the
                ' replacement.
                work1 = Mid(strRet, 1, i + intShift - 1)       '検索開始文字の前まで格納
                work3 = Mid(strRet, i + intShift + intCheckLen)    '検索終了文字の後格納
                strRet = work1 & strReplace & work3 '再セット
                intShift = intShift + Len(strReplace) - intCheckLen
                ' Scanning goes on after the replaced keyword.
                If intCheckLen > 0 Then i = i + intCheckLen - 1
                retVal = True                       '戻り値を変換処理を行ったに設定
            End If  '置き換え文字列ならば

        End If  '開始文字でなければ

    Next    '文字数繰り返し分処理

    Return retVal   '置き換え状態を返す

End Function

'===================================================================================
'   機能：置換関数（一番最後のキーワードを除いて置換する）
'   引数：strText    I   置換対象文字列
'         strCheck   I   置換対象キーワード
'         strReplace I   置換後キーワード
'         strRet     O   置換後文字列
'   返値：置換を行ったならば True
'   備考：一番最後のキーワードは置換しない
'===================================================================================
Public Function gfunOplReplaceLastLeave(ByVal strText As String, ByVal strCheck As String, ByVal strReplace As String, ByRef strRet As String) As Boolean

    '変数定義
    Dim intCheckLen As Short     '置換対象キーワードの文字数を格納
    Dim i As Short
    Dim intFind As Short     '置換対象キーワードの発見回数
    Dim intFindCnt As Short   '置換する個数（最後の一つを除く）
    Dim intWork As Short
    Dim strWork As String
    Dim strDefault As String
    Dim strLast As String

    Dim bleRet As Boolean

    intCheckLen = Len(strCheck)     '置換対象キーワードの文字数を格納

    strRet = strText                '変換前文字列をstrRetに格納する。

    bleRet = gfunOplSerchString(strText, strCheck, intFind)         '文字列内の特定文字数を数える。
    ' gfunOplSerchString counts overlapping matches. With no match this is -1 and with one match
    ' it is 0, so the loop does not run and the function returns False with strRet equal to
    ' strText.
    intFindCnt = intFind - 1          '最後の一つを除いた置換する個数を求める
    bleRet = False

    ' The last occurrence only marks where the backward search begins; it is never replaced.
    intWork = InStrRev(strText, strCheck)       '一番後ろの置き換える文字列の文字列始めを求める

    For i = 1 To intFindCnt             'intFindCnt回ループ

        ' Positions are found in strText but cut from strRet. Working right to left keeps them
        ' aligned, because each edit only changes text after the next position searched. Example:
        ' "a,b,c" with "," to ";" finds the last comma at 4, replaces the one at 2, and gives
        ' "a;b,c".
        ' gfunOplSerchString also counts overlapping matches, so a match at position 1 can come
        ' before the count is used up; nothing lies before it, and the loop ends below.
        intWork = If(intWork > 1, InStrRev(strText, strCheck, intWork - 1), 0)     '前回の位置より前を後ろから検索

        If intWork <> 0 Then            '置き換え処理必要なら
            strLast = strReplace                '退避用文字列変数に、置き換え後文字列用変数を挿入
            strDefault = Mid(strRet, 1, intWork - 1)    '文字列の前からintWork-1の場所の文字を取り出して、strDefaultに格納
            strWork = Mid(strRet, intWork + intCheckLen)   '文字列内のintWork +　変換前文字列の文字数以降の文字を取り出しstrWorkに格納
            strRet = strDefault & strReplace & strWork  '上の２つの文字と置き換え後文字列を繋げる
            bleRet = True                               '置き換えを行ったことを記録するフラグを立てる
        Else   '置き換え必要なし
            Exit For        '置き換え必要なしなら抜ける
        End If

    Next

    Return bleRet           '成功したか否かを返す

End Function

#End Region

#Region "四捨五入関数"

''' <summary>
''' iDigits may be negative: 10 ^ -1 is 0.1, so 15 at -1 rounds to 20. Scaling happens in binary
''' Double, so 1.005 at 2 digits scales to just under 100.5 and gives 1.0.
''' </summary>
Public Function ToHalfAdjust(ByVal dValue As Double, ByVal iDigits As Integer) As Double
    'dValue : 四捨五入する数
    'iDigits:小数点以下の桁数

    Dim dCoef As Double = 10.0 ^ iDigits
    If dValue > 0 Then
        ' This rounds half away from zero. 2.5 at 0 digits gives 3 and -2.5 gives -3, where
        ' Math.Round's default rounding to even would give 2 and -2. Example: 1.25 at 1 digit
        ' scales to 12.5, adding 0.5 floors to 13, result 1.3.
        Return Math.Floor(dValue * dCoef + 0.5) / dCoef
    Else
        Return Math.Ceiling(dValue * dCoef - 0.5) / dCoef
    End If

End Function

#End Region

#Region "マルチバイト関連"

'===================================================================================
'   機能：マルチバイト対応MidB関数
'   引数：　 str      I   変換対象文字列
'         　　       Start    I   切り取り開始バイト位置
'           　　省略  Length   I   切り取りバイト数
'   返値：String    切り取った文字列（引数が空文字ならば空文字）
'   備考：
'===================================================================================
Public Function gfunOplMidB(ByVal str As String, ByVal Start As Integer, Optional ByVal Length As Integer = Nothing) As String

    '変数宣言
    Dim iOriginalStrSizeB As Integer    'いわゆるByte数
    Dim sRet As String                  '切り抜いた後の文字列（仮）
    Dim bytRet() As Byte                'sRetをバイト配列にする時に用いる（Shift-JIS）
    Dim objEncodingShiftJIS As Text.Encoding     'マルチバイト文字用

    Dim iRetStrSize As Integer          'sRetの文字列長

    ' Empty input returns before any byte arithmetic.
    If str = "" Then Return ""          '引数が空文字ならば空文字を返す

    ' This is the byte count from Start to the end in Shift_JIS. Example: "あいう" is 6 bytes, so
    ' Start 3 leaves 4.
    iOriginalStrSizeB = Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(str) - Start + 1    '開始位置以降のバイト数

    ' Length is an Integer, so Nothing arrives as 0 and an explicit 0 also means "to the end". A
    ' request longer than the bytes available is cut to them.
    If Length = Nothing OrElse Length > iOriginalStrSizeB Then       '切り取りバイト数の指定が無いor開始位置以降のバイト数より大きい
        Length = iOriginalStrSizeB
    End If

    objEncodingShiftJIS = System.Text.Encoding.GetEncoding("Shift-JIS")     'マルチバイト文字用の変数に文字列に対応するエンコーディングを代入

    ReDim bytRet(Length - 1)             'コピー先配列の長さを切り取りバイト数に設定
    ' Start is 1-based like Mid, hence Start - 1 as the array offset.
    Array.Copy(objEncodingShiftJIS.GetBytes(str), Start - 1, bytRet, 0, Length) 'str を Shift-JIS のバイト配列に変換し、開始位置から切り取りバイト数分をコピー

    sRet = objEncodingShiftJIS.GetString(bytRet)      'バイト配列を Shift-JIS で文字列に戻す

    iRetStrSize = Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(sRet)     '再計算

    If Asc(Right(sRet, 1)) = 0 Then       '文字列の一番最後の文字のASCII値を確認して、それが0（空文字）だったら
        Return sRet.Substring(0, sRet.Length - 1)   '一文字減らしたものを返す
    ElseIf Length = iRetStrSize - 1 Then  'もし文字列の長さが指定された長さより一少ないのであれば
        Return sRet.Substring(0, sRet.Length - 1)    '文字列の長さを一少なくしたものを返す（一文字削る）
    Else          'マルチバイト文字ではなかった場合
        Return sRet         '（正常処理）切り抜かれた文字列を返す
    End If

End Function

'===================================================================================
'   機能：文字列のバイト数（Shift_JIS）を返す
'   引数：　 str_Renamed      I   対象文字列
'   返値：　 Integer    バイト数
'===================================================================================
Public Function gfunlngLenMbcs(ByVal str_Renamed As String) As Integer

    ' ASCII characters count one byte and full-width characters such as hiragana count two: "AあB"
    ' is 4.
    gfunlngLenMbcs = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(str_Renamed)

End Function

#End Region

'変換前文字列内にある変換対象文字列を全て変換文字列に置き換える関数
Public Function gfunstrReplacementString(ByRef strIn As String, ByRef strOld As String, ByRef strNew As String) As String
    Dim intWk As Short
    Dim intWk1 As Short
    Dim intWk2 As Short
    Dim strIn1 As String

    gfunstrReplacementString = ""
    intWk1 = Len(strIn)
    intWk2 = Len(strOld)

    ' A match appends strNew and skips the rest of strOld; any other position appends its one
    ' character. An empty strOld matches nowhere.
    For intWk = 1 To intWk1
        strIn1 = Mid(strIn, intWk, intWk2)
        If intWk2 > 0 And strIn1 = strOld Then
            gfunstrReplacementString = gfunstrReplacementString & strNew
            intWk = intWk + intWk2 - 1
        Else
            gfunstrReplacementString = gfunstrReplacementString & Mid(strIn, intWk, 1)
        End If
    Next intWk

    Return gfunstrReplacementString
End Function

End Module
