' Wraps the date editor with a fixed set of side buttons, focus-dependent background colors, and
' Enter and arrow-key navigation between controls. Values come in through InValue, SearchValue or
' SetDATEValue as integer-like yyyyMMdd (and hhmmss) text. That text is padded into slash and
' colon formats, parsed, and stored in Value, and any input that fails a step clears the control.
' The output properties format Value back into digit strings and return an empty string when there
' is no date. DefaultColor and FocusColor feed OnEnter and OnLeave, and the owner form is looked
' up once and kept for later focus moves.
Imports GrapeCity.Win.Editors.Fields

<System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
Public Class ExDate : Inherits GrapeCity.Win.Editors.GcDate
    Implements IExControl, IExColor, IExSearch, IExKeyEvent

    ''' <summary>
    ''' キー項目かどうか。
    ''' </summary>
    ''' <remarks></remarks>
    Private _isKey As Boolean = False

    ''' <summary>
    ''' キー項目使用可否。
    ''' </summary>
    ''' <remarks></remarks>
    Private _isKeyEnabled As Boolean = True

    ''' <summary>
    ''' フォーカス色自動設定可否。
    ''' </summary>
    ''' <remarks></remarks>
    Private _autoColor As Boolean = True

    ''' <summary>
    ''' デフォルトの背景色。
    ''' </summary>
    ''' <remarks></remarks>
    Private _defaultColor As Color = Nothing

    ''' <summary>
    ''' フォーカス取得時の背景色。
    ''' </summary>
    ''' <remarks></remarks>
    Private _focusColor As Color = Nothing

    ''' <summary>
    ''' 親フォーム
    ''' </summary>
    ''' <remarks></remarks>
    Private _ownerForm As Form = Nothing

    ''' <summary>
    ''' Enterキー押下時イベントの定義
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("拡張"), System.ComponentModel.Description("Enterキー押下時に発生します。")> _
    Public Event EnterKeyDown(ByVal e As CustomKeyEventArgs) Implements IExKeyEvent.EnterKeyDown

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        ' Fields及びCollectionを初期化
        Me.Fields.Clear()
        Me.DisplayFields.Clear()
        ' Side buttons are emptied before initializeCollections adds one drop-down button, so this
        ' constructor ends with exactly that single side button.
        Me.SideButtons.Clear()
        Me.initializeCollections()
    End Sub

    ''' <summary>
    ''' Unlike the parameterless constructor, this one clears only the side buttons before adding
    ''' the drop-down button, and it turns off spinning by keys.
    ''' </summary>
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
        Me.InitializeComponent()
        ' Fields及びCollectionを初期化
        Me.SideButtons.Clear()
        ' Unlike the parameterless constructor, this path does not clear Fields and DisplayFields,
        ' so they keep whatever the base constructor and InitializeComponent set up.
        Me.initializeCollections()
        Me.Spin.SpinOnKeys = False
    End Sub

    ''' <summary>
    ''' Fields及びCollectionを初期化する場合ここに初期化コードを追加してください
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub initializeCollections()
        ' GcDate(GrappeCity)では最初にSideButtonが1つ存在する
        Me.SideButtons.Add(New GrapeCity.Win.Editors.DropDownButton)
    End Sub

    ''' <summary>
    ''' Fields
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shadows ReadOnly Property Fields() As GrapeCity.Win.Editors.Fields.DateFieldCollection
        Get
            Return MyBase.Fields
        End Get
    End Property

    ''' <summary>
    ''' Fieldsのシリアライズの可否を返却する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ShouldSerializeFields() As Boolean
        ' The designer finds ShouldSerializeFields by name through reflection, so it works while
        ' private. Returning False means the Fields collection is never written into
        ' designer-generated code, so the constructor's setup is what applies at run time.
        Return False
    End Function

    ''' <summary>
    ''' DisplayFieldsを返却する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shadows ReadOnly Property DisplayFields() As GrapeCity.Win.Editors.Fields.DateDisplayFieldCollection
        Get
            Return MyBase.DisplayFields
        End Get
    End Property

    ''' <summary>
    ''' DisplayFieldsのシリアライズの可否を返却する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ShouldSerializeDisplayFields() As Boolean
        ' Same rule as ShouldSerializeFields, applied to DisplayFields.
        Return False
    End Function

    ''' <summary>
    ''' SideButtonsを返却する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shadows ReadOnly Property SideButtons() As GrapeCity.Win.Editors.SideButtonCollection
        Get
            Return MyBase.SideButtons
        End Get
    End Property

    ''' <summary>
    ''' SideButtonsのシリアライズの可否を返却する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ShouldSerializeSideButtons() As Boolean
        ' Same rule as ShouldSerializeFields, applied to SideButtons, so the single drop-down
        ' button added in the constructor is not duplicated in form code.
        Return False
    End Function

    ''' <summary>
    ''' キー項目かどうか設定（取得）します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("拡張"), System.ComponentModel.Description("キー項目")> _
    Public Property IsKey() As Boolean Implements IExControl.IsKey
        Set(ByVal value As Boolean)
            _isKey = value
        End Set
        Get
            Return _isKey
        End Get
    End Property

    ''' <summary>
    ''' キー項目使用可否を設定（取得）します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("キー項目使用可否"), System.ComponentModel.Category("拡張")> _
    Public Property IsKeyEnabled() As Boolean Implements IExControl.IsKeyEnabled
        Set(ByVal value As Boolean)
            _isKeyEnabled = value
        End Set
        Get
            Return _isKeyEnabled
        End Get
    End Property

    ''' <summary>
    ''' フォーカス色自動設定可否を設定（取得）します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("拡張"), System.ComponentModel.Description("共通色使用可否")> _
    Public Property AutoColor() As Boolean Implements IExColor.AutoColor
        Set(ByVal value As Boolean)
            _autoColor = value
        End Set
        Get
            Return _autoColor
        End Get
    End Property

    ''' <summary>
    ''' デフォルトの背景色を設定（取得）します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public Property DefaultColor() As Color Implements IExColor.DefaultColor
        Set(ByVal value As Color)
            _defaultColor = value
            ' Setting the default color applies it at once rather than only on the next OnLeave,
            ' so the control shows it before it is ever focused.
            Me.BackColor = value
        End Set
        Get
            Return _defaultColor
        End Get
    End Property

    ''' <summary>
    ''' フォーカス取得時の背景色を設定（取得）します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public Property FocusColor() As Color Implements IExColor.FocusColor
        Set(ByVal value As Color)
            ' Only stored here; it takes effect the next time OnEnter runs with AutoColor on.
            _focusColor = value
        End Set
        Get
            Return _focusColor
        End Get
    End Property

    ''' <summary>
    ''' コントロールに代入する値(日付型)を設定します。
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property InValue() As Object
        Set(ByVal value As Object)
            ' Each failed step below clears the control, so a previous date never survives invalid
            ' input.
            If value.ToString.Length = 0 Then
                Me.Clear()
                Return
            End If
            Dim intTmp As Integer
            ' Going through Integer first rejects anything non-numeric, such as text that already
            ' contains slashes, and drops leading zeros before the value is re-padded.
            If Integer.TryParse(value.ToString, intTmp) = False Then
                Me.Clear()
                Return
            End If
            Dim dtTmp As DateTime
            ' The custom numeric format pads to eight digits and inserts the slashes as literals,
            ' so a full yyyyMMdd number becomes yyyy/MM/dd. A four-digit MMdd such as 1231 becomes
            ' "0000/12/31", which fails because year 0 is out of range. The "00/00" format is then
            ' tried and gives "12/31", which is parsed with the current culture.
            If DateTime.TryParse(intTmp.ToString("0000/00/00"), dtTmp) = False Then
                If DateTime.TryParse(intTmp.ToString("00/00"), dtTmp) = False Then
                    Me.Clear()
                    Return
                End If
            End If
            ' Value only changes when one of the two parses succeeded.
            Me.Value = dtTmp
        End Set
    End Property
    ''' <summary>
    ''' コントロールに代入する値(日付型)を設定します。
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property Tukihi_InValue() As Object
        Set(ByVal value As Object)
        End Set
    End Property

    ''' <summary>
    ''' コントロールに代入する値(日付型)を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns>yyyyMMdd形式（Dateが空値の場合、空白）</returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property OutValue() As String
        Get
            Dim ex_Date As Date
            ' Value is nullable, and with no date its ToString is an empty string, so TryParse
            ' fails and an empty string is returned. Otherwise the date is rendered as
            ' current-culture text and parsed back before formatting.
            If DateTime.TryParse(Me.Value.ToString, ex_Date) Then
                Return ex_Date.ToString("yyyyMMdd")
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' コントロールに代入する値(日付型)を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns>MMdd形式（Dateが空値の場合、空白）</returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property T_OutValue() As String
        Get
            Dim ex_Date As Date
            ' Uses the same round trip as OutValue but keeps only month and day, so the year is
            ' dropped and only four MMdd digits come back.
            If DateTime.TryParse(Me.Value.ToString, ex_Date) Then
                Return ex_Date.ToString("MMdd")
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' コントロールに代入する値(日付型)を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns>yyyyMMdd形式（Dateが空値の場合、空白）</returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property YMDValue() As String
        Get
            Dim ex_Date As Date
            ' Produces the same yyyyMMdd string as OutValue.
            If DateTime.TryParse(Me.Value.ToString, ex_Date) Then
                Return ex_Date.ToString("yyyyMMdd")
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' コントロールに代入する値(日付型)を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns>hms形式（Dateが空値の場合、空白）</returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property HMSValue() As String
        Get
            Dim ex_Date As Date
            If DateTime.TryParse(Me.Value.ToString, ex_Date) Then
                ' "HHmmss" gives a zero-padded 24-hour time. For example,
                ' 13:05:09 yields "130509".
                Return ex_Date.ToString("HHmmss")
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' コントロールに値が存在しているかどうか(True:空値 、False:値がある)を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property IsEmpty() As Boolean
        Get
            ' A nullable Value with no date renders as an empty string, so this is True exactly
            ' when there is no date.
            Return (Me.Value.ToString.Length = 0)
        End Get
    End Property

    ''' <summary>
    ''' コントロールに代入する値(日付型)を設定します。
    ''' </summary>
    ''' <value>数値(yyyy/MM/dd)</value>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property SearchValue() As Object Implements IExSearch.SearchValue
        Set(ByVal value As Object)
            ' Follows the InValue checks but has no "00/00" fallback, so a four-digit MMdd such as
            ' 1231 clears the control here.
            If value.ToString.Length = 0 Then
                Me.Clear()
                Return
            End If
            Dim intTmp As Integer
            If Integer.TryParse(value.ToString, intTmp) = False Then
                Me.Clear()
                Return
            End If
            Dim dtTmp As DateTime
            If DateTime.TryParse(intTmp.ToString("0000/00/00"), dtTmp) = False Then
                Me.Clear()
                Return
            End If
            Me.Value = dtTmp
        End Set
    End Property

    ''' <summary>日付 を文字列から設定します</summary>
    ''' <param name="ymd">西暦年月日(yyyyMMdd)</param>
    ''' <param name="hms">時分秒(hhmmss)</param>
    Public Sub SetDATEValue(ByVal ymd As Object, ByVal hms As Object)
        ' Both parts are required, so an empty date or an empty time clears the control; this
        ' method cannot set a date without a time.
        If ymd.ToString.Length = 0 Then
            Me.Clear()
            Return
        End If
        If hms.ToString.Length = 0 Then
            Me.Clear()
            Return
        End If

        Dim intDateTi As Integer
        Dim intDate As Integer

        If Integer.TryParse(ymd.ToString, intDate) = False Then
            Me.Clear()
            Return
        End If

        If Integer.TryParse(hms.ToString, intDateTi) = False Then
            Me.Clear()
            Return
        End If

        Dim dtTmp As DateTime
        ' Each part is re-padded after the integer parse. For example, hms 93005 becomes
        ' "09:30:05" and is joined to the yyyy/MM/dd text with a space, then the whole string is
        ' parsed as one date and time. An out-of-range piece such as 250000, which gives
        ' "25:00:00", fails and clears the control.
        If DateTime.TryParse(intDate.ToString("0000/00/00") & " " & intDateTi.ToString("00:00:00"), dtTmp) = False Then
            Me.Clear()
            Return
        End If
        Me.Value = dtTmp
    End Sub

    ''' <summary>
    ''' コントロールが入力を受け付けるモードに入る直前の時に発生します。
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        If _autoColor Then
            ' OnEnter runs before GotFocus, so the focus color is in place before ExDate_GotFocus
            ' moves the caret. Until FocusColor is assigned it holds Color.Empty, and that is what
            ' gets applied.
            MyBase.BackColor = _focusColor
        End If
        MyBase.OnEnter(e)
    End Sub

    ''' <summary>
    ''' コントロールがフォーカスを失う直前の時に発生します。
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        If _autoColor Then
            ' Restores the color last given to DefaultColor; with AutoColor off, neither handler
            ' touches BackColor.
            MyBase.BackColor = _defaultColor
        End If
        MyBase.OnLeave(e)
    End Sub

    ''' <summary>
    ''' キーが押された時に発生します。
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks>キーイベント</remarks>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Dim eventArg As New CustomKeyEventArgs   '自作EventArgs
            ' Handlers receive this same args object and can set MoveCancel to keep focus on this
            ' control.
            RaiseEvent EnterKeyDown(eventArg)

            ' Enterキーでのフォーカス移動をキャンセルするか
            If eventArg.MoveCancel = False Then
                ' The owner form is resolved on the first key press that moves focus and then
                ' reused, so it reflects the Parent at that moment.
                If _ownerForm Is Nothing Then
                    _ownerForm = ComFunction.GetOwnerForm(Me.Parent)
                End If

                Dim isForward As Boolean
                ' Modifiers must equal Shift alone for a backward move; Shift combined with Ctrl
                ' or Alt still moves forward.
                If e.Modifiers <> Keys.Shift Then
                    '順方向
                    isForward = True
                Else
                    '逆方向
                    isForward = False
                End If
                ' Starts from the form's active control, and by the SelectNextControl arguments
                ' visits only tab stops, includes nested children and wraps around the ends. The
                ' base handling of the key still runs afterwards.
                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, _
                                               isForward, True, True, True)

            End If

        End If
        '他キーイベントはデバッグでは確認していないが、Function8を想定して組み込んでいます
        If e.KeyCode = Keys.Down Then
            ' Down moves forward and Up moves backward like Enter, but EnterKeyDown is not raised
            ' for them, so no handler can set MoveCancel to stop these moves.
            Dim eventArg As New CustomKeyEventArgs
            If eventArg.MoveCancel = False Then
                If _ownerForm Is Nothing Then
                    _ownerForm = ComFunction.GetOwnerForm(Me.Parent)
                End If

                Dim isForward As Boolean
                '順方向
                isForward = True
                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, _
                                             isForward, True, True, True)

            End If
        End If

        If e.KeyCode = Keys.Up Then
            Dim eventArg As New CustomKeyEventArgs
            If eventArg.MoveCancel = False Then
                If _ownerForm Is Nothing Then
                    _ownerForm = ComFunction.GetOwnerForm(Me.Parent)
                End If

                Dim isForward As Boolean
                '逆方向
                isForward = False
                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, _
                                             isForward, True, True, True)
            End If
        End If

        '入力されているコードをゼロクリア
        If e.KeyCode = Keys.Space Then
            ' Space resets Number to zero before the base editor also processes the key.
            Me.Number = 0
        End If

        MyBase.OnKeyDown(e)
    End Sub

    ''' <summary>
    ''' セットされている西暦を和暦に変換
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ExDate_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.GotFocus
        Dim key As String = "h"
        Dim changeIdx As Integer = 3
        Dim sysDt As Date = Now()
        ' The key to send and the caret index depend on whether today's yyyyMMdd string is at or
        ' past a fixed threshold. Equal-length digit strings compare in the same order as the
        ' numbers, which is why a string comparison works here.
        If sysDt.ToString("yyyyMMdd") >= "20190501" Then
            key = "r"
            changeIdx = 4
        End If
        ' With no fields there is nothing to position, so the caret is left where it is.
        If Fields.Count = 0 Then
            Exit Sub
        End If
        ' The field is matched by type name only, and only the first field is checked.
        If Fields(0).GetType.Name.Contains("DateEraField") = True Then
            '和暦はバックグラウンドで対応
            If Value.HasValue = False Then
                ' SendWait types the key into the focused control and waits until it is processed,
                ' so the editor has handled it before the caret is placed.
                SendKeys.SendWait(key)
            Else
                ' "00010101" is how DateTime.MinValue formats, so a minimum date is handled the
                ' same way as an empty one.
                If YMDValue = "00010101" Then
                    SendKeys.SendWait(key)
                End If
            End If
            ' The caret goes to index 3 or 4, as chosen above; for other field layouts it goes to
            ' the start.
            Me.SelectionStart = changeIdx
            Me.SelectionLength = 0
        Else
            Me.SelectionStart = 0
            Me.SelectionLength = 0
        End If
    End Sub
End Class
