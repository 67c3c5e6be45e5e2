''' <summary>
''' Text helpers. The byte-based ones count Shift_JIS bytes, where a full-width character takes two
''' bytes and an ASCII character one: "あA" is 3 bytes.
''' </summary>
Public Class Str

    Private Shared _sjisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
    ''' <summary>
    ''' バイト数を取得します
    ''' </summary>
    ''' <param name="value">バイト数を計算する文字列</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetByteCount(value As String) As Integer
        Return _sjisEnc.GetByteCount(value)
    End Function

    ''' <summary>
    ''' 左0埋め
    ''' </summary>
    ''' <param name="value">対象の値</param>
    ''' <param name="width">値の長さ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function PadLeftZero(value As Object, width As Integer) As String
        Return PadLeftZero(value.ToString(), width)
    End Function

    ''' <summary>
    ''' 左0埋め
    ''' </summary>
    ''' <param name="value">対象の値</param>
    ''' <param name="width">値の長さ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function PadLeftZero(value As Decimal, width As Integer) As String
        Return PadLeftZero(value.ToString(), width)
    End Function

    ''' <summary>
    ''' 左0埋め
    ''' </summary>
    ''' <param name="value">対象の値</param>
    ''' <param name="width">値の長さ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function PadLeftZero(value As String, width As Integer) As String
        ' PadLeft never truncates: ("12345", 3) stays "12345".
        Return value.PadLeft(width, "0"c)
    End Function

    ''' <summary>
    ''' 指定された文字で文字列を分割する
    ''' </summary>
    ''' <param name="expression">分割する文字列</param>
    ''' <param name="delimiter">区切り文字</param>
    ''' <returns>分割後の文字列配列</returns>
    ''' <remarks></remarks>
    Public Shared Function Split(ByVal expression As String, ByVal delimiter As String) As List(Of String)
        If Validator.IsEmpty(expression) Then
            Return New List(Of String)
        End If

        Dim cDenominator As Char

        ' The delimiter must be exactly one character. An empty or longer delimiter returns an
        ' empty list, as does an empty expression.
        If Char.TryParse(delimiter, cDenominator) = False Then
            Return New List(Of String)
        End If


        Return New List(Of String)(expression.Split(cDenominator))


    End Function

    ''' <summary>
    ''' 指定された文字列を置き換える
    ''' </summary>
    ''' <param name="expression">置き換える文字列</param>
    ''' <param name="oldValue">置き換えられる文字列</param>
    ''' <param name="newValue">置き換える文字列</param>
    ''' <remarks></remarks>
    Public Shared Function Replace(expression As String, oldValue As String, newValue As String) As String
        ' An empty or null expression returns String.Empty; an empty oldValue leaves expression as
        ' it is, and an empty newValue deletes each oldValue.
        If Validator.IsEmpty(expression) Then
            Return String.Empty
        End If

        If Validator.IsEmpty(oldValue) Then
            Return expression
        End If

        If Validator.IsEmpty(newValue) Then
            Return expression.Replace(oldValue, String.Empty)
        End If

        Return expression.Replace(oldValue, newValue)
    End Function
    ''' <summary>
    ''' 金額書式に対応させる
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function MoneyFormat(value As Object) As String
        Dim iMoneyValue As Decimal

        If Decimal.TryParse(value.ToString(), iMoneyValue) = True Then
            ' "#,##0" rounds to a whole number with group separators: 1234.6 gives "1,235". Text
            ' that does not parse gives "0".
            Return iMoneyValue.ToString("#,##0")
        End If

        Return "0"
    End Function

    ''' <summary>
    ''' 右から指定した文字数の値を返します。
    ''' </summary>
    ''' <param name="value">右から抽出する文字列</param>
    ''' <param name="length">文字数</param>
    ''' <returns>文字列</returns>
    ''' <remarks></remarks>
    Public Shared Function StringRight(ByVal value As String, Optional ByVal length As Integer = 1) As String
        Dim targetString As String = value

        ' A value no longer than length is returned whole: ("ABC", 5) gives "ABC".
        If value.Length > length Then
            targetString = value.Substring(value.Length - length, length)
        End If

        Return targetString
    End Function

    ''' <summary>
    ''' 指定された文字列(シフトJIS)の、指定されたバイト数のすべて含む (右から) を返します。
    ''' </summary>
    ''' <param name="stTarget">対象の文字列</param>
    ''' <param name="iByteSize">切り出す文字列の長さ (バイト数)</param>
    ''' <returns>対象の文字列の右端から指定されたバイト数分を切り出した文字列</returns>
    ''' <remarks></remarks>
    Public Shared Function StringRightB(ByVal stTarget As String, ByVal iByteSize As Integer) As String

        Dim bytes As Byte()
        Dim encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

        'バイト配列に変換
        bytes = encoding.GetBytes(stTarget)

        ' iByteSize must not exceed the string's byte count, or the start offset goes negative.
        Return encoding.GetString(bytes, bytes.Length - iByteSize, iByteSize)

    End Function

    ''' <summary>
    ''' SHIFT-JISで書かれた文字列から指定された文字列を返します
    ''' </summary>
    ''' <param name="str">対象の文字列</param>
    ''' <param name="Start">開始位置</param>
    ''' <param name="Length">文字数</param>
    ''' <returns>文字列</returns>
    ''' <remarks></remarks>
    Public Shared Function UniMidB(ByVal str As String, ByVal Start As Integer, Optional ByVal Length As Integer = 0) As String

        Dim bBuf As Byte()   'バイト型配列
        Dim iRest As Integer 'str の残りのバイト数

        ' str が vbNullString もしくはゼロバイトなら vbNullString を返す
        If str = "" Then
            Return ""
        End If

        ' str の残りのバイト数を得る
        iRest = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(str) - Start + 1
        ' Length が省略されたか 指定が大きすぎる場合は 残りのバイト数を設定する
        If Length = 0 OrElse Length > iRest Then Length = iRest
        '== 「マルチバイト文字」の扱いに関する処理
        Dim sjisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")
        Dim iTrueLen As Integer

        bBuf = System.Array.CreateInstance(GetType(Byte), Length)

        ' 切り出し
        '指定された開始位置から 長さ分を配列へコピー
        System.Array.Copy(sjisEnc.GetBytes(str), Start - 1, bBuf, 0, Length)
        '指定された文字列に変換
        Dim sBuf As String = sjisEnc.GetString(bBuf)

        '変更後の文字列のバイト数を返す
        iTrueLen = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(sBuf)

        '-問題
        '切り出し位置によって、「末尾にゴミ（"\0"）が入る」ということが発生する場合があります。

        '末尾チェック
        '文字列の末尾にゴミのチェック
        If Asc(Right(sBuf, 1)) = 0 Then  '末尾がゴミ（"\0"）の場合
            Return sBuf.Substring(0, sBuf.Length - 1) '末尾を削除
        ElseIf (Length = iTrueLen - 1) Then
            '末尾が切り詰められている
            Return sBuf.Substring(0, sBuf.Length - 1) '最後を削除
        Else    '末尾がゴミ（"\0"）でない場合
            Return sBuf
        End If

    End Function

    ''' <summary>
    ''' 指定された文字列(シフトJIS)の文字数を返します。
    ''' </summary>
    ''' <param name="str">対象文字列</param>
    ''' <returns>文字数（バイト数）</returns>
    ''' <remarks></remarks>
    Public Shared Function UniLenB(ByVal str As String) As Integer

        ' Counts bytes, not characters: "あい" gives 4. Nothing and "" give 0.
        If str = "" Then
            Return 0
        End If

        Dim iLen As Integer   'バイト数を数える

        'UniLenB("Visual Basic") は, "Visual Basic" に含まれるバイト数を返します。
        iLen = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(str) - 0

        Return iLen

    End Function

    '-------------------------------------------------------------------------------
    '-   機能：SHIFT-JIS 用の　PrintOut(Left())　です。 
    '-------------------------------------------------------------------------------
    Public Shared Function PrintOutToStringB(ByVal targetValue As String, ByVal targetlength As Integer, ByVal fillstring As String, ByVal pos As String) As String
        Dim rValue As String = String.Empty
        Dim lenValue As Integer
        Dim subStrValue As String = String.Empty
        Dim fillLen As Integer
        Dim fillString2 As String = String.Empty

        fillString2 = fillstring

        ' Only the first character of fillString2 is repeated, because New String takes a Char. An
        ' empty or null fill becomes a half-width space.
        If String.IsNullOrEmpty(fillString2) Or fillString2 = "" Then
            fillString2 = " "
        End If

        If String.IsNullOrEmpty(targetValue) Then
            rValue = New String(fillString2, targetlength)
            Return rValue
        End If

        If targetValue.Length < 1 Then
            rValue = New String(fillString2, targetlength)
            Return rValue
        End If

        subStrValue = targetValue.ToString()
        lenValue = UniLenB(subStrValue)

        'サイズオーバーしている場合
        '指定サイズに切り取る
        If lenValue > targetlength Then
            rValue = UniMidB(subStrValue, 1, targetlength)
            rValue = rValue & New String(fillString2, Math.Max(0, targetlength - UniLenB(rValue)))
            Return rValue
        End If

        '足りないサイズに対してどれくらい空き文字を挿入するか
        fillLen = targetlength - lenValue

        ' A pos other than LEFT, RIGHT or CENTER returns String.Empty.
        Select Case pos.ToUpper()
            '文字列を左より表示(右を空白埋め)
            Case "LEFT"
                rValue = subStrValue
                rValue = rValue & New String(fillString2, fillLen)

                '文字列を右より表示(右詰め)
            Case "RIGHT"
                rValue = New String(fillString2, fillLen)
                rValue = rValue & subStrValue

                '文字列を中央より表示
            Case "CENTER"
                ' The half is converted to Integer with banker's rounding. For "ABC" in 10 bytes,
                ' 3.5 becomes 4, giving "    ABC   ". The rest is filled on the right, so the result
                ' is targetlength long.
                fillLen = (targetlength - lenValue) / 2

                rValue = New String(fillString2, fillLen)
                rValue = rValue & subStrValue & New String(fillString2, targetlength - lenValue - fillLen)

        End Select

        Return rValue
    End Function

    ''' <summary>
    ''' PrintOutToString()したデータの頭に　半角空白を付け加える
    ''' </summary>
    ''' <param name="targetValue">整形する値</param>
    ''' <returns>string</returns>
    ''' <remarks></remarks>
    Public Shared Function PrintOutToStringLeftSpace(ByVal targetValue As String) As String
        Return " " & clsUtil.nz(targetValue, "")
    End Function

    '*************************************************************************
    ' 概要: DB登録用の文字列に整形する
    '*************************************************************************
    Public Shared Function IwantDbString(ByVal value As String) As String

        Dim i As Integer
        Dim rValue As String

        If value.Length = 0 Then
            Return String.Empty
        End If

        rValue = String.Empty

        For i = 0 To value.Length - 1

            ' Each single quote is doubled for an SQL string literal: "it's" becomes "it''s". An
            ' empty value returns String.Empty.
            If value.Substring(i, 1) = "'" Then

                'シングルクォートを重ねる
                rValue = rValue & "'"

            End If

            rValue = rValue & value.Substring(i, 1)

        Next

        Return rValue

    End Function

End Class
