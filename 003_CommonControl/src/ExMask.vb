''' <summary>
''' Wraps the mask editor with the same key flags, focus colors and Enter-key navigation used by
''' ExDate, but with text-based value access. InValue and OutValue read and write Text directly, and
''' IsEmpty checks its length. When AutoColor is on, OnEnter and OnLeave swap BackColor between
''' FocusColor and DefaultColor. Pressing Enter raises EnterKeyDown and, unless a handler sets
''' MoveCancel, moves focus to the next control on the owner form, or to the previous one with
''' Shift. The owner form is looked up once and kept.
''' </summary>
<System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
Public Class ExMask : Inherits GrapeCity.Win.Editors.GcMask
    Implements IExControl, IExColor, IExKeyEvent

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
    <System.ComponentModel.Description("共通色使用可否"), System.ComponentModel.Category("拡張")> _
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
            ' The default color is applied at once, so the control shows it before its first focus
            ' change.
            MyBase.BackColor = value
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
            ' Only stored here; it is applied on the next OnEnter.
            _focusColor = value
        End Set
        Get
            Return _focusColor
        End Get
    End Property

    ''' <summary>
    ''' コントロールに代入する値を設定します。
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property InValue() As Object
        Set(ByVal value As Object)
            ' The value is assigned as text through ToString, without any date or number parsing.
            Me.Text = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' コントロールに代入する値を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property OutValue() As String
        Get
            Return Me.Text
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
            ' Checks TextLength, so any character in Text makes the control count as non-empty.
            Return (Me.TextLength = 0)
        End Get
    End Property

    ''' <summary>
    ''' コントロールが入力を受け付けるモードに入る直前の時に発生します。
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        If _autoColor Then
            ' The focus color replaces the background while the control is focused; with AutoColor
            ' off, neither OnEnter nor OnLeave changes BackColor.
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
            ' Restores the last DefaultColor, which is Color.Empty until it has been assigned.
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
            ' Handlers get this args object and can set MoveCancel to keep focus here.
            RaiseEvent EnterKeyDown(eventArg)

            ' Enterキーでのフォーカス移動をキャンセルするか
            If eventArg.MoveCancel = False Then
                If _ownerForm Is Nothing Then
                    ' The owner form is resolved on the first focus move and reused afterwards.
                    _ownerForm = ComFunction.GetOwnerForm(Me.Parent)
                End If

                Dim isForward As Boolean
                ' Only Shift alone counts as backward; Shift together with Ctrl or Alt moves
                ' forward.
                If e.Modifiers <> Keys.Shift Then
                    '順方向
                    isForward = True
                Else
                    '逆方向
                    isForward = False
                End If
                ' Moves from the form's active control among tab stops only, including nested
                ' controls, and wraps at the ends.
                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, _
                                               isForward, True, True, True)

            End If
        End If
        ' The base editor still receives the key, including Enter, after focus has moved.
        MyBase.OnKeyDown(e)
    End Sub

End Class
