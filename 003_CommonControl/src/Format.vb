' Provides shared setup routines that configure the extended input controls from a small set of
' codes. SetTextFormat maps a TextType to a byte-based length limit, an input format and an IME
' mode on ExText, and sets the flags ExText applies on leave. SetNumberFormat fixes the decimal
' digits of an ExNumber and attaches range and digit-length validation. The date routines add
' input and display field patterns to an ExDate chosen by a DayKbn code, and the Kihon variants
' reduce an Integer setting to one of two codes before delegating. The number and date routines
' add to the control's existing collections instead of replacing them, so calling one twice on the
' same control adds its items twice.
Option Explicit On
Option Strict On

Imports GrapeCity.Win.Editors

Public Class Format

#Region "定数定義"

    ''' <summary>
    ''' Selects the character rules SetTextFormat applies; None clears the format string and turns
    ''' the IME off.
    ''' </summary>
    Public Enum TextType
        HankakuSuchi    '数値半角
        HankakuEiji     '英字半角
        HankakuEiSu     '英数半角
        HankakuKana     'カナ半角
        HankakuAll      '全文字半角
        ZenkakuKana     'カナ全角
        ZenkakuAll      '全文字全角
        HanZenAll       '全文字半角全角
        Tel             '電話番号
        Post            '郵便番号
        Mail            'メールアドレス
        None
    End Enum

    ''' <summary>
    ''' The numeric values matter: SetDateFormat and SetDateFormatDayOfWeek receive a number and
    ''' compare it with these members, and the Kihon routines compare an Integer setting with
    ''' Seireki.
    ''' </summary>
    Public Enum DayKbn

        ''' <summary>
        ''' 西暦
        ''' </summary>
        ''' <remarks></remarks>
        Seireki = 0

        ''' <summary>
        ''' 和暦（元号なし）
        ''' </summary>
        ''' <remarks></remarks>
        Wareki_Gengo_Nashi = 1

        ''' <summary>
        ''' 和暦（元号あり）
        ''' </summary>
        ''' <remarks></remarks>
        Wareki_Gengo_Ari = 2

        ''' <summary>
        ''' 和暦（年月）
        ''' </summary>
        ''' <remarks></remarks>
        Wareki_YM = 3

        ''' <summary>
        ''' 和暦（年）
        ''' </summary>
        ''' <remarks></remarks>
        Wareki_YYYY = 4

    End Enum

    ''' <summary>
    ''' 時分秒表示
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ShowHms
        ''' <summary>
        ''' Yes
        ''' </summary>
        ''' <remarks></remarks>
        Public Const YES As Boolean = True

        ''' <summary>
        ''' No
        ''' </summary>
        ''' <remarks></remarks>
        Public Const NO As Boolean = False
    End Class

#End Region

#Region "メソッド"

    ''' <summary>
    ''' テキストボックス書式設定
    ''' </summary>
    ''' <param name="sender">テキストボックス</param>
    ''' <param name="type">文字種別</param>
    ''' <param name="maxLength">最大バイト数</param>
    ''' <remarks></remarks>
    Public Shared Sub SetTextFormat(ByVal sender As ExText, ByVal maxLength As Integer, ByVal type As TextType _
                                    , Optional ByVal zeroSupplement As Boolean = False)

        ' maxLength is counted in bytes, not characters, because the length unit is set to Byte
        ' before the limit.
        sender.MaxLengthUnit = LengthUnit.Byte
        sender.MaxLength = maxLength

        Select Case type
            Case TextType.HankakuSuchi
                ' ExText.OnKeyDown checks for this exact format string to clear the box on Space;
                ' this type also disallows spaces.
                sender.Format = "9"
                sender.AllowSpace = AllowSpace.None
                sender.ImeMode = Windows.Forms.ImeMode.Disable
            Case TextType.HankakuEiji
                sender.Format = "aA"
                sender.ImeMode = Windows.Forms.ImeMode.Disable
            Case TextType.HankakuEiSu
                sender.Format = "aA9#"
                sender.ImeMode = Windows.Forms.ImeMode.Disable
            Case TextType.HankakuKana
                sender.Format = "K"
                sender.ImeMode = Windows.Forms.ImeMode.KatakanaHalf
            Case TextType.HankakuAll
                sender.Format = "H"
                sender.ImeMode = Windows.Forms.ImeMode.KatakanaHalf
            Case TextType.ZenkakuKana
                sender.Format = "Ｋ"
                sender.ImeMode = Windows.Forms.ImeMode.On
            Case TextType.ZenkakuAll
                sender.Format = "Ｚ"
                sender.ImeMode = Windows.Forms.ImeMode.On
            Case TextType.HanZenAll
                sender.Format = "ＺH"
                sender.ImeMode = Windows.Forms.ImeMode.On

            Case TextType.Tel
                ' Phone and postal boxes also set IsRemoveStr, so ExText strips symbols when focus
                ' leaves. No other type touches the flag here, so a True value set earlier stays
                ' set if the box is reconfigured with another type.
                sender.Format = "#"
                sender.ImeMode = Windows.Forms.ImeMode.Disable
                sender.IsRemoveStr = True
            Case TextType.Post
                sender.Format = "#"
                sender.ImeMode = Windows.Forms.ImeMode.Disable
                sender.IsRemoveStr = True
            Case TextType.Mail
                sender.Format = "a@9"
                sender.ImeMode = Windows.Forms.ImeMode.Disable

            Case TextType.None
                ' An empty format string replaces any format set earlier.
                sender.Format = String.Empty
                sender.ImeMode = Windows.Forms.ImeMode.Off
        End Select

        ' Applied for every type: with maxLength 4 and zeroSupplement True, a typed 7 becomes 0007
        ' when focus leaves the box.
        sender.IsZeroSupplement = zeroSupplement

    End Sub

    ''' <summary>
    ''' 数値テキストボックス書式設定
    ''' </summary>
    ''' <param name="sender">数値テキストボックス</param>
    ''' <param name="maxValue">最大値</param>
    ''' <param name="minValue">最小値</param>
    ''' <remarks></remarks>
    Public Shared Sub SetNumberFormat(ByVal sender As ExNumber, ByVal maxValue As Decimal, ByVal minValue As Decimal _
                                        , Optional ByVal shosuketa As Integer = 0)

        ' Spin buttons are turned off, so the value cannot be stepped up or down with them.
        sender.Spin.AllowSpin = False

        '■小数桁数後ろゼロパディング
        sender.Fields.DecimalPart.MinDigits = shosuketa
        ' Minimum and maximum decimal digits are both shosuketa, so the decimal part shows exactly
        ' that many digits: with 2, 1.5 is shown as 1.50; with the default 0 there is no decimal
        ' part.
        sender.Fields.DecimalPart.MaxDigits = shosuketa

        ' The range item rejects values outside minValue to maxValue, with a message built from
        ' both bounds: min 1 and max 99 give 1～99までの間で入力してください.
        Dim validator As GcNumberValidator = sender.GetNumberValidator()

        '■範囲外の場合、再入力
        validator.GetValidateItems(sender).AddRange(New Object() {New GcNumberValidator.InvalidRange() With {.MaxValue = maxValue, .MinValue = minValue _
                                                                                                        , .InvalidMessage = minValue.ToString & "～" & maxValue.ToString & "までの間で入力してください"}}) '新た追加

        ' The IconNotify action and then the MatchDigitLength value process are appended to the
        ' same validator action list, in that order.
        Dim action As New IconNotify
        validator.GetValidateActions(sender).AddRange(New ValidateAction() {action}) '新た追加

        '■整数部マッチング
        Dim vaueProcess = New ValueProcess() With {.ValueProcessOption = ValueProcessOption.MatchDigitLength}
        validator.GetValidateActions(sender).AddRange(New ValidateAction() {vaueProcess}) '新た追加

    End Sub

    ''' <summary>
    ''' 日付テキストボックス書式設定
    ''' </summary>
    ''' <param name="sender">日付テキストボックス</param>
    ''' <param name="kihonDayKbn">'また、表示される可能性のある「西暦」「和暦（元号あり）」設定であれば、規定値として「西暦」を設定。</param>
    ''' <remarks></remarks>
    Public Shared Sub SetDateFormatKihon(ByVal sender As ExDate, ByVal kihonDayKbn As Integer)
        ' Only whether kihonDayKbn equals Seireki matters. 0 passes dayKbn 0, and any other value
        ' passes 1.
        If kihonDayKbn = CType(DayKbn.Seireki, Integer) Then
            SetDateFormat(sender, 0, ShowHms.NO)
        Else
            SetDateFormat(sender, 1, ShowHms.NO)
        End If

        sender.EditMode = EditMode.Insert
    End Sub

    ''' <summary>
    ''' 日付テキストボックス書式設定
    ''' </summary>
    ''' <param name="sender">日付テキストボックス</param>
    ''' <param name="dayKbn">入力される可能性のある「西暦」「和暦（年月）」のみ設定であれば、規定値として「西暦」を設定。</param>
    ''' <remarks></remarks>
    Public Shared Sub SetDateFormat(ByVal sender As ExDate, ByVal dayKbn As Decimal, Optional ByVal showHms As Boolean = Format.ShowHms.NO)

        ' dayKbn is a Decimal compared with the enum members. Codes 0 and 1 add matching input and
        ' display patterns, with time fields when showHms is True, and switch to insert mode.
        ' Codes 2, 3 and 4 match cases with no body, and any other value matches no case, so the
        ' control is left unchanged.
        Select Case dayKbn
            Case Format.DayKbn.Seireki
                '入力と表示の切り替え
                If showHms Then
                    ' Fields and DisplayFields get the same pattern, so the text looks the same
                    ' whether or not it is being edited.
                    sender.Fields.AddRange("yyyy/MM/dd HH:mm:ss")
                    sender.DisplayFields.AddRange("yyyy/MM/dd HH:mm:ss")
                Else
                    sender.Fields.AddRange("yyyy/MM/dd")
                    sender.DisplayFields.AddRange("yyyy/MM/dd")
                End If
                sender.EditMode = EditMode.Insert

            Case Format.DayKbn.Wareki_Gengo_Nashi
                '入力と表示の切り替え
                If showHms Then
                    sender.Fields.AddRange("ggg ee年MM月dd日 HH:mm:ss")
                    sender.DisplayFields.AddRange("ggg ee年MM月dd日 HH:mm:ss")
                Else
                    sender.Fields.AddRange("ggg ee年MM月dd日")
                    sender.DisplayFields.AddRange("ggg ee年MM月dd日")
                End If
                sender.EditMode = EditMode.Insert

            Case Format.DayKbn.Wareki_Gengo_Ari
            Case Format.DayKbn.Wareki_YM
            Case Format.DayKbn.Wareki_YYYY
        End Select

    End Sub

    ''' <summary>
    ''' 日付テキストボックス書式設定
    ''' </summary>
    ''' <param name="sender">日付テキストボックス</param>
    ''' <param name="kihonDayKbn">規定値として「西暦」を設定。</param>
    ''' <remarks></remarks>
    Public Shared Sub SetDateFormatDayOfWeekKihon(ByVal sender As ExDate, ByVal kihonDayKbn As Integer)
        ' 0 selects code 1 and any other value selects code 2, so this routine never reaches the
        ' Seireki case of SetDateFormatDayOfWeek.
        If kihonDayKbn = CType(DayKbn.Seireki, Integer) Then
            SetDateFormatDayOfWeek(sender, 1)
        Else
            SetDateFormatDayOfWeek(sender, 2)
        End If
    End Sub

    ''' <summary>
    ''' 日付テキストボックス書式設定
    ''' </summary>
    ''' <param name="sender">日付テキストボックス</param>
    ''' <remarks></remarks>
    Public Shared Sub SetDateFormatDayOfWeek(ByVal sender As ExDate, ByVal dayKbn As Decimal)
        ' For each code the weekday (ddd) appears in the display pattern only, so it is shown but
        ' never typed; values other than 0, 1 and 2 add nothing.
        Select Case dayKbn
            Case Format.DayKbn.Seireki
                '入力と表示の切り替え
                sender.Fields.AddRange("yyyy/MM/dd")
                sender.DisplayFields.AddRange("yyyy/MM/dd(ddd)")

            Case Format.DayKbn.Wareki_Gengo_Nashi
                '入力と表示の切り替え
                sender.Fields.AddRange("yyyy年MM月dd日")
                sender.DisplayFields.AddRange("yyyy年MM月dd日(ddd)")

            Case Format.DayKbn.Wareki_Gengo_Ari
                '入力と表示の切り替え
                sender.Fields.AddRange("ggg ee年MM月dd日")
                sender.DisplayFields.AddRange("ggg ee年MM月dd日(ddd)")

        End Select

    End Sub

    ''' <summary>
    ''' 月日テキストボックス書式設定
    ''' </summary>
    ''' <param name="sender">月日テキストボックス</param>
    ''' <remarks></remarks>
    Public Shared Sub SetTukihiFormat(ByVal sender As ExDate)
        '入力と表示の切り替え
        sender.Fields.AddRange("MM/dd")
        ' Month and day only, with no year, for both input and display.
        sender.DisplayFields.AddRange("MM/dd")
    End Sub

#End Region

End Class
