''' <summary>
''' Turns eight-digit yyyyMMdd numbers, or fourteen-digit values that include a time, into display
''' strings in the Gregorian or Japanese-era calendar, and converts display values back to integers
''' for storage. Each formatter follows the same path: reject empty input through Validator.IsEmpty,
''' parse the digits, reshape them with a numeric mask such as 0000/00/00 so Date.TryParse can read
''' them, then pick a pattern by the calendar flag and the format code. Japanese-era output goes
''' through a ja-JP culture whose calendar is replaced with JapaneseCalendar. Input that fails any
''' step yields an empty string instead of an exception. GetNengetsuYMDValue builds on Format to
''' work out the start and end dates of a closing period.
''' </summary>
Public Class MyDateTime

    ''' <summary>
    ''' 8桁の数値に読み込んだInteger(例:20080101)を和暦または西暦に変換します。
    ''' </summary>
    ''' <param name="value">和暦または西暦に変換するの値</param>
    ''' <return>String</return>
    ''' <remarks>
    ''' </remarks>
    Public Shared Function Format(ByVal value As Object _
                                , ByVal dayKbn As Decimal _
                                , Optional ByVal slash As Boolean = False _
                                , Optional ByVal sFormat As String = "YMD" _
                                , Optional ByVal bGengo As Boolean = True _
                                , Optional ByVal bZeroSup As Boolean = False) As String

        ' Stays empty when dayKbn is neither 0 nor 1 or when sFormat matches no case, so such
        ' calls return an empty string.
        Dim stRetValue As String = String.Empty
        Dim targetDate As Date
        Dim iTargetValue As Integer

        ' Nothing, DBNull and zero-length text all stop here with an empty result.
        If Validator.IsEmpty(value) = True Then
            Return String.Empty
        End If

        ' Only whole numbers within Integer range pass, so text such as "2008/01/01" or
        ' "20080101.5" returns empty.
        If Integer.TryParse(value.ToString(), iTargetValue) = False Then
            Return String.Empty
        End If

        ' The numeric mask puts slashes between the digit groups, so 20080101 becomes
        ' "2008/01/01"; a value naming an impossible day, such as 20080231, fails to parse and
        ' returns empty.
        If Date.TryParse(iTargetValue.ToString("0000/00/00"), targetDate) = False Then
            Return String.Empty
        End If

        '今回作成した部品は和暦を西暦に変換する処理も実施するため
        Dim jpCl As New System.Globalization.CultureInfo("ja-JP", True)
        ' With this calendar the gg and yy specifiers give the era name and the year within the
        ' era, so 2008 prints as year 20; the Gregorian branches do not pass this culture and
        ' format with the current culture.
        jpCl.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()

        ' 0 selects the Gregorian patterns and 1 the Japanese-era patterns; any other value leaves
        ' the result empty.
        Select Case dayKbn
            '編集パターン(DateTimerPicker 0:西暦/1:和暦)
            Case 0      '西暦フォーマットの場合
                ' The code is upper-cased before matching, so "ymd" works the same as "YMD".
                Select Case sFormat.ToUpper()

                    '区分に応じて日付表示フォーマット
                    Case "YMD"
                        ' slash chooses between "2008/01/01" and "2008年01月01日" for 20080101.
                        If slash = True Then
                            stRetValue = targetDate.ToString("yyyy/MM/dd")  '西暦を編集(スラッシュあり)
                        Else
                            stRetValue = targetDate.ToString("yyyy年MM月dd日")  '西暦を編集(スラッシュなし)
                        End If

                    Case "YM"
                        If slash = True Then
                            stRetValue = targetDate.ToString("yyyy/MM")  '西暦を編集(スラッシュあり)
                        Else
                            stRetValue = targetDate.ToString("yyyy年MM月")  '西暦を編集(スラッシュなし)
                        End If

                    Case "MD"
                        If slash = True Then
                            stRetValue = targetDate.ToString("MM/dd")  '西暦を編集(スラッシュあり)
                        Else
                            stRetValue = targetDate.ToString("MM月dd日")  '西暦を編集(スラッシュなし)
                        End If

                    Case "Y"
                        stRetValue = targetDate.ToString("yyyy")  '西暦を編集

                        If bZeroSup = True Then
                        End If

                    Case "M"
                        stRetValue = targetDate.ToString("MM")  '西暦を編集

                        ' Zero suppression replaces a leading zero with a space so the width stays
                        ' two characters, e.g. "05" becomes " 5"; values from "10" up are left as
                        ' they are.
                        If bZeroSup = True Then
                            If stRetValue.Length >= 2 Then
                                If stRetValue.Substring(0, 1) = "0" Then
                                    stRetValue = " " & stRetValue.Substring(1, 1)
                                End If
                            End If
                        End If

                    Case "D"
                        stRetValue = targetDate.ToString("dd")  '西暦を編集

                        If bZeroSup = True Then
                            If stRetValue.Length >= 2 Then
                                If stRetValue.Substring(0, 1) = "0" Then
                                    stRetValue = " " & stRetValue.Substring(1, 1)
                                End If
                            End If
                        End If

                    Case "DDD"
                        ' ddd gives the abbreviated day name in the current culture, because jpCl
                        ' is not passed here.
                        stRetValue = targetDate.ToString("ddd")  '曜日を編集

                    Case "GGG"
                        ' The Gregorian calendar has no era, so the era code gives an empty string
                        ' in this branch.
                        stRetValue = String.Empty

                End Select
            ' Era years are two digits within the era, so only the era name (printed when bGengo
            ' is True) tells years of different eras apart.
            Case 1      '和暦メインフォーマットの場合
                Select Case sFormat.ToUpper()

                    '区分に応じて日付表示フォーマット
                    Case "YMD"

                        If slash = True Then

                            If bGengo = True Then
                                ' For 20080101 this gives the era name, a space, then "20/01/01";
                                ' with bGengo False only "20/01/01" remains.
                                stRetValue = targetDate.ToString("gg yy/MM/dd", jpCl)  '和暦を編集(スラッシュあり)
                            Else
                                stRetValue = targetDate.ToString("yy/MM/dd", jpCl)  '和暦を編集(スラッシュあり)
                            End If
                        Else

                            If bGengo = True Then
                                stRetValue = targetDate.ToString("gg yy年MM月dd日", jpCl)  '和暦を編集(スラッシュなし)
                            Else
                                stRetValue = targetDate.ToString("yy年MM月dd日", jpCl)  '和暦を編集(スラッシュなし)
                            End If
                        End If

                    Case "YM"

                        If slash = True Then

                            If bGengo = True Then
                                stRetValue = targetDate.ToString("gg yy/MM", jpCl)  '和暦を編集(スラッシュあり)
                            Else
                                stRetValue = targetDate.ToString("yy/MM", jpCl)  '和暦を編集(スラッシュあり)
                            End If
                        Else

                            If bGengo = True Then
                                stRetValue = targetDate.ToString("gg yy年MM月", jpCl)  '和暦を編集(スラッシュなし)
                            Else
                                stRetValue = targetDate.ToString("yy年MM月", jpCl)  '和暦を編集(スラッシュなし)
                            End If
                        End If

                    Case "MD"
                        If slash = True Then
                            stRetValue = targetDate.ToString("MM/dd", jpCl)  '和暦を編集(スラッシュあり)
                        Else
                            stRetValue = targetDate.ToString("MM月dd日", jpCl)  '和暦を編集(スラッシュなし)
                        End If

                    Case "Y"
                        ' The era year is zero-suppressed the same way as month and day, e.g. era
                        ' year 5 becomes " 5", unlike the four-digit Gregorian year.
                        stRetValue = targetDate.ToString("yy", jpCl)  '和暦を編集

                        If bZeroSup = True Then
                            If stRetValue.Length >= 2 Then
                                If stRetValue.Substring(0, 1) = "0" Then
                                    stRetValue = " " & stRetValue.Substring(1, 1)
                                End If
                            End If
                        End If

                    Case "M"
                        stRetValue = targetDate.ToString("MM", jpCl)  '和暦を編集

                        If bZeroSup = True Then
                            If stRetValue.Length >= 2 Then
                                If stRetValue.Substring(0, 1) = "0" Then
                                    stRetValue = " " & stRetValue.Substring(1, 1)
                                End If
                            End If
                        End If

                    Case "D"
                        stRetValue = targetDate.ToString("dd", jpCl)  '和暦を編集

                        If bZeroSup = True Then
                            If stRetValue.Length >= 2 Then
                                If stRetValue.Substring(0, 1) = "0" Then
                                    stRetValue = " " & stRetValue.Substring(1, 1)
                                End If
                            End If
                        End If

                    Case "DDD"
                        ' The day name comes from the ja-JP culture here, while the Gregorian
                        ' branch uses the current culture.
                        stRetValue = targetDate.ToString("ddd", jpCl)   '曜日を編集

                    Case "GGG"
                        ' Only the era name is returned, without any year.
                        stRetValue = targetDate.ToString("gg", jpCl)  '元号を表示

                End Select
        End Select

        Return stRetValue
    End Function

    ''' <summary>
    ''' 8桁の数値に読み込んだInteger(例:20080101)を和暦または西暦に変換します。
    ''' </summary>
    ''' <param name="value">和暦または西暦に変換するの値</param>
    ''' <return>String</return>
    ''' <remarks>
    ''' </remarks>
    Public Shared Function Format(ByVal value As Object _
                                , ByVal dayKbn As String _
                                , Optional ByVal slash As Boolean = False _
                                , Optional ByVal sFormat As String = "YMD" _
                                , Optional ByVal bGengo As Boolean = True _
                                , Optional ByVal bZeroSup As Boolean = False) As String

        ' Apart from the type of dayKbn, this overload runs the same steps and patterns as the
        ' Decimal overload above.
        Dim stRetValue As String = String.Empty
        Dim targetDate As Date
        Dim iTargetValue As Integer

        If Validator.IsEmpty(value) = True Then
            Return String.Empty
        End If

        If Integer.TryParse(value.ToString(), iTargetValue) = False Then
            Return String.Empty
        End If

        ' Same mask as above: 20080101 becomes "2008/01/01", and an impossible date returns empty.
        If Date.TryParse(iTargetValue.ToString("0000/00/00"), targetDate) = False Then
            Return String.Empty
        End If

        '今回作成した部品は和暦を西暦に変換する処理も実施するため
        Dim jpCl As New System.Globalization.CultureInfo("ja-JP", True)
        ' The era culture is built on every call and used only by the era branches.
        jpCl.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()

        ' The dayKbn text is compared with the numeric case values 0 and 1.
        Select Case dayKbn
            '編集パターン(DateTimerPicker 0:西暦/1:和暦)
            Case 0      '西暦フォーマットの場合
                Select Case sFormat.ToUpper()

                    '区分に応じて日付表示フォーマット
                    Case "YMD"
                        If slash = True Then
                            stRetValue = targetDate.ToString("yyyy/MM/dd")  '西暦を編集(スラッシュあり)
                        Else
                            stRetValue = targetDate.ToString("yyyy年MM月dd日")  '西暦を編集(スラッシュなし)
                        End If

                    Case "YM"
                        If slash = True Then
                            stRetValue = targetDate.ToString("yyyy/MM")  '西暦を編集(スラッシュあり)
                        Else
                            stRetValue = targetDate.ToString("yyyy年MM月")  '西暦を編集(スラッシュなし)
                        End If

                    Case "MD"
                        If slash = True Then
                            stRetValue = targetDate.ToString("MM/dd")  '西暦を編集(スラッシュあり)
                        Else
                            stRetValue = targetDate.ToString("MM月dd日")  '西暦を編集(スラッシュなし)
                        End If

                    Case "Y"
                        stRetValue = targetDate.ToString("yyyy")  '西暦を編集

                        If bZeroSup = True Then
                        End If

                    Case "M"
                        stRetValue = targetDate.ToString("MM")  '西暦を編集

                        ' A leading zero becomes a space, e.g. month "03" gives " 3".
                        If bZeroSup = True Then
                            If stRetValue.Length >= 2 Then
                                If stRetValue.Substring(0, 1) = "0" Then
                                    stRetValue = " " & stRetValue.Substring(1, 1)
                                End If
                            End If
                        End If

                    Case "D"
                        stRetValue = targetDate.ToString("dd")  '西暦を編集

                        If bZeroSup = True Then
                            If stRetValue.Length >= 2 Then
                                If stRetValue.Substring(0, 1) = "0" Then
                                    stRetValue = " " & stRetValue.Substring(1, 1)
                                End If
                            End If
                        End If

                    Case "DDD"
                        stRetValue = targetDate.ToString("ddd")  '曜日を編集

                    Case "GGG"
                        ' No era exists in the Gregorian branch, so the era code returns empty.
                        stRetValue = String.Empty

                End Select
            Case 1      '和暦メインフォーマットの場合
                Select Case sFormat.ToUpper()

                    '区分に応じて日付表示フォーマット
                    Case "YMD"

                        If slash = True Then

                            If bGengo = True Then
                                ' For 20080101 this gives the era name, a space and "20/01/01".
                                stRetValue = targetDate.ToString("gg yy/MM/dd", jpCl)  '和暦を編集(スラッシュあり)
                            Else
                                stRetValue = targetDate.ToString("yy/MM/dd", jpCl)  '和暦を編集(スラッシュあり)
                            End If
                        Else

                            If bGengo = True Then
                                stRetValue = targetDate.ToString("gg yy年MM月dd日", jpCl)  '和暦を編集(スラッシュなし)
                            Else
                                stRetValue = targetDate.ToString("yy年MM月dd日", jpCl)  '和暦を編集(スラッシュなし)
                            End If
                        End If

                    Case "YM"

                        If slash = True Then

                            If bGengo = True Then
                                stRetValue = targetDate.ToString("gg yy/MM", jpCl)  '和暦を編集(スラッシュあり)
                            Else
                                stRetValue = targetDate.ToString("yy/MM", jpCl)  '和暦を編集(スラッシュあり)
                            End If
                        Else

                            If bGengo = True Then
                                stRetValue = targetDate.ToString("gg yy年MM月", jpCl)  '和暦を編集(スラッシュなし)
                            Else
                                stRetValue = targetDate.ToString("yy年MM月", jpCl)  '和暦を編集(スラッシュなし)
                            End If
                        End If

                    Case "MD"
                        If slash = True Then
                            stRetValue = targetDate.ToString("MM/dd", jpCl)  '和暦を編集(スラッシュあり)
                        Else
                            stRetValue = targetDate.ToString("MM月dd日", jpCl)  '和暦を編集(スラッシュなし)
                        End If

                    Case "Y"
                        ' The era year is zero-suppressed like month and day, e.g. "05" becomes "
                        ' 5".
                        stRetValue = targetDate.ToString("yy", jpCl)  '和暦を編集

                        If bZeroSup = True Then
                            If stRetValue.Length >= 2 Then
                                If stRetValue.Substring(0, 1) = "0" Then
                                    stRetValue = " " & stRetValue.Substring(1, 1)
                                End If
                            End If
                        End If

                    Case "M"
                        stRetValue = targetDate.ToString("MM", jpCl)  '和暦を編集

                        If bZeroSup = True Then
                            If stRetValue.Length >= 2 Then
                                If stRetValue.Substring(0, 1) = "0" Then
                                    stRetValue = " " & stRetValue.Substring(1, 1)
                                End If
                            End If
                        End If

                    Case "D"
                        stRetValue = targetDate.ToString("dd", jpCl)  '和暦を編集

                        If bZeroSup = True Then
                            If stRetValue.Length >= 2 Then
                                If stRetValue.Substring(0, 1) = "0" Then
                                    stRetValue = " " & stRetValue.Substring(1, 1)
                                End If
                            End If
                        End If

                    Case "DDD"
                        stRetValue = targetDate.ToString("ddd", jpCl)   '曜日を編集

                    Case "GGG"
                        ' Only the era name, with no year.
                        stRetValue = targetDate.ToString("gg", jpCl)  '元号を表示

                End Select
        End Select

        Return stRetValue
    End Function

    ''' <summary>
    ''' 年月日12桁(時分秒付き)の値を和暦と西暦で表すフォーマットに変換
    ''' </summary>
    ''' <param name="value">日付を表す値</param>
    ''' <param name="dayKbn">和暦か西暦フォーマットの判定値 0>西暦される場合 1>和暦で表示</param>
    ''' <param name="slash">スラッシュを追加するか(特にDBに入れる訳でないときに使用) Trueスラッシュあり Falseスラッシュなし</param>
    ''' <returns>変換したフォーマット</returns>
    ''' <remarks></remarks>
    Public Shared Function Format_Time(ByVal value As Object _
                                     , ByVal dayKbn As String _
                                     , Optional ByVal slash As Boolean = False) As String

        Dim stRetValue As String = String.Empty
        Dim targetDate As Date
        Dim dTargetValue As Decimal

        If Validator.IsEmpty(value) = True Then
            Return String.Empty
        End If

        ' Decimal is used because a fourteen-digit value such as 20080101123045 is beyond Integer
        ' range.
        If Decimal.TryParse(value.ToString(), dTargetValue) = False Then
            Return String.Empty
        End If

        ' The mask splits fourteen digits into date and time, e.g. 20080101123045 becomes
        ' "2008/01/01 12:30:45"; an hour above 23 or any other invalid part returns empty.
        If Date.TryParse(dTargetValue.ToString("0000/00/00 00:00:00"), targetDate) = False Then
            Return String.Empty
        End If

        '今回作成した部品は和暦を西暦に変換する処理も実施するため
        Dim jpCl As New System.Globalization.CultureInfo("ja-JP", True)
        jpCl.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()

        ' This method matches the text values "0" and "1"; any other text falls to Case Else and
        ' returns empty.
        Select Case dayKbn
            '編集パターン(DateTimerPicker 0:西暦/1:和暦)
            Case "0"  '西暦フォーマットの場合
                If slash = True Then
                    ' HH keeps two-digit hours, e.g. "2008/01/01 09:05:00".
                    stRetValue = targetDate.ToString("yyyy/MM/dd HH:mm:ss")
                Else
                    stRetValue = targetDate.ToString("yyyy年MM月dd日 HH時mm分ss秒")
                End If
            Case "1"  '和暦メインフォーマットの場合
                If slash = True Then
                    ' The era form of 20080101123045 is the era name, a space and "20/01/01
                    ' 12:30:45".
                    stRetValue = targetDate.ToString("gg yy/MM/dd HH:mm:ss", jpCl)
                Else
                    stRetValue = targetDate.ToString("gg yy年MM月dd日 HH時mm分ss秒", jpCl)
                End If
            Case Else
        End Select

        Return stRetValue
    End Function

    ''' <summary>
    ''' 年月日12桁(時分秒付き)の値を和暦と西暦で表すフォーマットに変換
    ''' </summary>
    ''' <param name="value">日付を表す値</param>
    ''' <param name="value_time">時刻を表す値(分秒)</param>
    ''' <param name="dayKbn">和暦か西暦フォーマットの判定値 0>西暦される場合 1>和暦で表示</param>
    ''' <param name="slash">スラッシュを追加するか(特にDBに入れる訳でないときに使用) Trueスラッシュあり Falseスラッシュなし</param>
    ''' <returns>変換したフォーマット</returns>
    ''' <remarks></remarks>
    Public Shared Function Format_Time(ByVal value As Object _
                                     , ByVal value_time As Object _
                                     , ByVal dayKbn As String _
                                     , Optional ByVal slash As Boolean = False) As String

        Dim stRetValue As String = String.Empty
        Dim targetDate As Date
        Dim dTargetValue As Decimal

        ' Returns empty only when both parts are empty; if just one is empty, the other is parsed
        ' on its own.
        If Validator.IsEmpty(value) = True And Validator.IsEmpty(value_time) = True Then
            Return String.Empty
        End If

        ' The date text and the time text are joined before parsing, e.g. "20080101" and "093000"
        ' give 20080101093000, so the time part needs six digits for the digits to line up with
        ' the mask.
        If Decimal.TryParse(Convert.ToString(value) & Convert.ToString(value_time), dTargetValue) = False Then
            Return String.Empty
        End If

        If Date.TryParse(dTargetValue.ToString("0000/00/00 00:00:00"), targetDate) = False Then
            Return String.Empty
        End If

        '今回作成した部品は和暦を西暦に変換する処理も実施するため
        Dim jpCl As New System.Globalization.CultureInfo("ja-JP", True)
        jpCl.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()

        Select Case dayKbn
            '編集パターン(DateTimerPicker 0:西暦/1:和暦)
            Case "0"  '西暦フォーマットの場合
                If slash = True Then
                    ' H drops the leading zero of the hour, so 09:30:00 prints as "9:30:00",
                    ' unlike the single-value Format_Time.
                    stRetValue = targetDate.ToString("yyyy/MM/dd H:mm:ss")
                Else
                    stRetValue = targetDate.ToString("yyyy年MM月dd日 H時mm分ss秒")
                End If
            Case "1"  '和暦メインフォーマットの場合
                If slash = True Then
                    stRetValue = targetDate.ToString("gg yy/MM/dd H:mm:ss", jpCl)
                Else
                    stRetValue = targetDate.ToString("gg yy年MM月dd日 H時mm分ss秒", jpCl)
                End If
            Case Else
        End Select

        Return stRetValue
    End Function

    ''' <summary>
    ''' 年月日8桁の値を年度(和暦と西暦)で表現するフォーマットに変換
    ''' </summary>
    ''' <param name="value">日付を表す値</param>
    ''' <param name="dayKbn">和暦か西暦フォーマットの判定値 0>西暦される場合 1>和暦で表示</param>
    ''' <returns>変換した日付フォーマット</returns>
    ''' <remarks></remarks>
    Public Shared Function Format_Nendo(ByVal value As Object _
                                      , ByVal dayKbn As Decimal) As String

        Dim stRetValue As String = String.Empty
        Dim targetDate As Date
        Dim iTargetValue As Integer

        If Validator.IsEmpty(value) = True Then
            Return String.Empty
        End If

        If Integer.TryParse(value.ToString(), iTargetValue) = False Then
            Return String.Empty
        End If

        If Date.TryParse(iTargetValue.ToString("0000/00/00"), targetDate) = False Then
            Return String.Empty
        End If

        '今回作成した部品は和暦を西暦に変換する処理も実施するため
        Dim jpCl As New System.Globalization.CultureInfo("ja-JP", True)
        jpCl.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()

        ' Any dayKbn other than 0 or 1 returns empty.
        Select Case dayKbn
            '編集パターン(DateTimerPicker 0:西暦/1:和暦)
            Case 0      '西暦フォーマットの場合
                ' The year printed is the date's own calendar year, e.g. 20080401 gives "2008年度".
                stRetValue = targetDate.ToString("yyyy年度")    '「XXXX年度」と表示
            Case 1      '和暦メインフォーマットの場合
                ' Era form, e.g. 20080401 gives the era name, a space and "20年度".
                stRetValue = targetDate.ToString("gg yy年度", jpCl) '和暦を編集
        End Select

        Return stRetValue
    End Function

    ''' <summary>
    ''' DB保存用 表示用の日付値をDB保存可能な値へ変換
    ''' </summary>
    ''' <param name="targetValue">整形対象の値</param>
    ''' <returns>Integer DB登録用の日付値</returns>
    ''' <remarks>日付値の型を変更するため空白日付を0にします</remarks>
    Public Shared Function SaveValue(ByVal targetValue As Object) As Integer

        Dim rValue As String

        ' The text "10101" and any value that is not exactly eight characters long map to 0;
        ' eight-character text comes back as its number, e.g. "20080101" gives 20080101, and eight
        ' characters that are not digits make CInt throw.
        If targetValue.ToString() = "10101" Then
            rValue = 0
        ElseIf targetValue.ToString().Length = 8 Then
            rValue = targetValue.ToString()
        Else
            rValue = 0
        End If

        ' rValue is a String, so the numeric 0 assignments are stored as "0" and CInt turns the
        ' text back into a number.
        Return CInt(rValue)

    End Function

    ''' <summary>
    ''' Accepts anything IsDate recognises, such as "2008/01/01" or a Date, and returns it as a
    ''' yyyyMMdd integer such as 20080101; anything else gives 0.
    ''' </summary>
    Public Shared Function SaveValueSpread(ByVal targetValue As Object) As Integer

        Dim rValue As String

        If IsDate(targetValue) Then
            rValue = CInt(CDate(targetValue).ToString("yyyyMMdd"))
        Else
            rValue = 0
        End If

        Return CInt(rValue)

    End Function


    ''' <summary>
    ''' DB保存用 表示用の日付値をDB保存可能な値へ変換
    ''' </summary>
    ''' <param name="targetValue">整形対象の値</param>
    ''' <returns>String DB登録用の日付値</returns>
    ''' <remarks>日付値の型を変更するため空白日付を0にします
    ''' DB値としては0を保存するような仕組みになっています
    ''' </remarks>
    Public Shared Function DisplayValue(ByVal targetValue As Object) As String

        Dim rValue As String

        ' The text "10101" and values not exactly eight characters long become "0".
        If targetValue.ToString() = "10101" Then
            rValue = "0"
        ElseIf targetValue.ToString().Length = 8 Then
            ' The digits are reshaped to yyyy/MM/dd and checked as a date, so 20080229 comes back
            ' unchanged while 20080231 gives "0".
            If IsDate(CInt(targetValue).ToString("0000/00/00")) Then
                rValue = targetValue.ToString()
            Else
                rValue = "0"
            End If

        Else
            rValue = "0"
        End If

        Return rValue

    End Function

    ''' <summary>
    ''' Runs the same checks as DisplayValue, but a valid value comes back slash-formatted, e.g.
    ''' 20080101 gives "2008/01/01", and every rejected value gives an empty string instead of "0".
    ''' </summary>
    Public Shared Function DisplayValueSpread(ByVal targetValue As Object) As String

        Dim rValue As String

        If targetValue.ToString() = "10101" Then
            rValue = String.Empty
        ElseIf targetValue.ToString().Length = 8 Then
            If IsDate(CInt(targetValue).ToString("0000/00/00")) Then
                rValue = CDate(CInt(targetValue).ToString("0000/00/00")).ToString("yyyy/MM/dd")
            Else
                rValue = String.Empty
            End If

        Else
            rValue = String.Empty
        End If

        Return rValue

    End Function

    ''' <summary>
    ''' 各締日での年月を返す
    ''' </summary>
    ''' <param name="StartEnd">開始終了の区分</param>
    ''' <param name="MyShimebiCode">締日</param>
    ''' <param name="targetYMD">基となる値</param>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    Public Shared Function GetNengetsuYMDValue(ByVal StartEnd As String, ByVal MyShimebiCode As Integer, ByVal targetYMD As Long) As String
        Dim myGetDateValue As String = String.Empty

        Dim tmpDate As String = String.Empty
        Dim Max_Date As DateTime

        ' Format with 0 and True yields "yyyy/MM/dd" or an empty string; the empty case fails
        ' IsDate and ends in "0". targetYMD is a Long, but Format only parses values within
        ' Integer range.
        tmpDate = MyDateTime.Format(targetYMD, 0, True)
        If IsDate(tmpDate) = True Then
            Max_Date = CDate(tmpDate)

            Select Case MyShimebiCode
                ' Code 99 makes the period the whole calendar month: START gives the first day and
                ' END gives the last.
                Case 99
                    ' StartEnd is compared case-sensitively with "START" and "END"; any other text
                    ' leaves the result empty.
                    If StartEnd = "START" Then
                        myGetDateValue = Max_Date.ToString("yyyyMM") & "01"
                    End If

                    If StartEnd = "END" Then
                        ' The last day is found by moving ahead a month, snapping to day 1, then
                        ' stepping back a day, e.g. 20080215 gives 2008/03/15, then 2008/03/01,
                        ' then "20080229".
                        Max_Date = DateAdd("m", 1, Max_Date)
                        tmpDate = Max_Date.ToString("yyyy/MM") & "/01"
                        Max_Date = CDate(tmpDate)
                        Max_Date = DateAdd("d", -1, Max_Date)
                        myGetDateValue = Max_Date.ToString("yyyyMMdd")
                    End If


                ' Any other code is taken as the closing day: the period starts the day after that
                ' day in the previous month and ends on that day in the month of targetYMD.
                Case Else
                    If StartEnd = "START" Then
                        Max_Date = DateAdd("m", -1, Max_Date)

                        ' Code 20 with 20080215 gives "20080121"; the day is appended as two-digit
                        ' text, not worked out by date arithmetic.
                        myGetDateValue = Max_Date.ToString("yyyyMM") & (MyShimebiCode + 1).ToString("00")
                    End If

                    If StartEnd = "END" Then
                        ' Only the day part is replaced, e.g. code 20 with 20080215 gives
                        ' "20080220".
                        myGetDateValue = Max_Date.ToString("yyyyMM") & MyShimebiCode.ToString("00")
                    End If

            End Select
        Else
            ' A targetYMD that Format cannot turn into a date gives "0".
            myGetDateValue = "0"
        End If

        '------------------
        Return myGetDateValue
    End Function

End Class
