''' <summary>
''' A ComboBox that stores a code for each displayed item and moves focus with the Enter, Up and
''' Down keys. AddValue appends a code to a private list and its description to Items at the same
''' index; InValue selects an item by code and OutValue returns the code of the selected index, so
''' the two lists must stay aligned. Enter raises EnterKeyDown and, unless it is cancelled, moves
''' focus through the cached owner form, while Up and Down always move focus. When AutoColor is on,
''' focus changes swap the background between FocusColor and DefaultColor, and Enabled changes swap
''' between the default and disabled colours.
''' </summary>
Public Class ExComboBox
    Inherits ComboBox
    Implements CommonControl.IExControl
    Implements CommonControl.IExColor
    Implements CommonControl.IExKeyEvent

#Region "イベント"
    ''' <summary>Enterキー押下時 イベント</summary>
    <System.ComponentModel.Category("拡張"), System.ComponentModel.Description("Enterキー押下時に発生します。")>
    Public Event EnterKeyDown(ByVal e As CustomKeyEventArgs) Implements IExKeyEvent.EnterKeyDown
#End Region

    Sub New()
        InitializeComponent()
    End Sub

#Region "拡張プロパティ(キー項目)"
    Private _isKey As Boolean = False
    <System.ComponentModel.Category("拡張"), System.ComponentModel.Description("キー項目")>
    Public Property IsKey() As Boolean Implements IExControl.IsKey
        Get
            Return _isKey
        End Get
        Set(ByVal Value As Boolean)
            _isKey = Value
        End Set
    End Property

#End Region

#Region "拡張プロパティ(キー項目使用可否)"
    Private _isKeyEnabled As Boolean = True
    <System.ComponentModel.Category("拡張"), System.ComponentModel.Description("キー項目使用可否")>
    Public Property IsKeyEnabled() As Boolean Implements IExControl.IsKeyEnabled
        Get
            Return _isKeyEnabled
        End Get
        Set(ByVal Value As Boolean)
            _isKeyEnabled = Value
        End Set
    End Property

#End Region

#Region "拡張プロパティ(共通色使用可否)"
    Private _autoColor As Boolean = True
    <System.ComponentModel.Description("共通色使用可否"), System.ComponentModel.Category("拡張")>
    Public Property AutoColor() As Boolean Implements IExColor.AutoColor
        Get
            Return _autoColor
        End Get
        Set(ByVal Value As Boolean)
            _autoColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Restored by OnLeave and by OnEnabledChanged when the control is enabled; the setter also
    ''' paints it at once.
    ''' </summary>
    Private _defaultColor As Drawing.Color = Nothing
    <System.ComponentModel.Browsable(False)>
    Public Property DefaultColor() As Drawing.Color Implements IExColor.DefaultColor
        Get
            Return _defaultColor
        End Get
        Set(ByVal value As Drawing.Color)
            _defaultColor = value
            Me.BackColor = value
        End Set
    End Property

    Private _focusColor As Drawing.Color = Nothing
    <System.ComponentModel.Browsable(False)>
    Public Property FocusColor() As Drawing.Color Implements IExColor.FocusColor
        Get
            Return _focusColor
        End Get
        Set(ByVal value As Drawing.Color)
            _focusColor = value
        End Set
    End Property

    ''' <summary>
    ''' Read only by OnEnabledChanged, which applies this colour and DisabledForeColor while the
    ''' control is disabled.
    ''' </summary>
    Private _disabledBackColor As Drawing.Color = Nothing
    <System.ComponentModel.Browsable(False)>
    Public Property DisabledBackColor() As Drawing.Color
        Get
            Return _disabledBackColor
        End Get
        Set(ByVal value As Drawing.Color)
            _disabledBackColor = value
        End Set
    End Property

    Private _disabledForeColor As Drawing.Color = Nothing
    <System.ComponentModel.Browsable(False)>
    Public Property DisabledForeColor() As Drawing.Color
        Get
            Return _disabledForeColor
        End Get
        Set(ByVal value As Drawing.Color)
            _disabledForeColor = value
        End Set
    End Property
#End Region

#Region "拡張プロパティ(拡張プロパティ(IN_VALUE)※コンボボックスにパラメータの文字列を設定する)"
    <System.ComponentModel.Browsable(False)>
    Public WriteOnly Property InValue() As Object
        Set(ByVal Value As Object)
            ' IndexOf gives -1 for an unknown code, which clears the selection. With codes "A" and
            ' "B" added, InValue = "B" selects index 1, and if a code appears twice the first
            ' occurrence wins. Value must not be Nothing.
            Me.SelectedIndex = _valueList.IndexOf(Value.ToString)
        End Set
    End Property

#End Region

#Region "拡張プロパティ(拡張プロパティ(OUT_VALUE))"
    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property OutValue() As String
        Get
            ' Indexes into the code list with the item index, so items must be added only through
            ' AddValue; an item added straight to Items would have no matching code at its index.
            If Not Me.SelectedIndex = -1 Then
                Return _valueList(Me.SelectedIndex)
            Else
                Return String.Empty
            End If
        End Get
    End Property

#End Region
    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property IsEmpty() As Boolean
        Get
            ' Index 0 also counts as empty, so the first entry is treated as a blank choice; this
            ' means AddValue is expected to add a placeholder first.
            Return Me.SelectedIndex = -1 Or Me.SelectedIndex = 0
        End Get
    End Property

    Private _ownerForm As Form = Nothing
    ''' <summary>
    ''' Parallel to Items: entry i holds the code for display item i.
    ''' </summary>
    Private _valueList As List(Of String) = New List(Of String)

#Region "オーバーライド(Enter)"
    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        '自動色設定がONの場合にフォーカス色を設定
        If _autoColor Then
            Me.BackColor = _focusColor
        End If
        MyBase.OnEnter(e)
    End Sub
#End Region

#Region "オーバーライド(Leave)"
    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        '自動色設定がONの場合にデフォルト色を設定
        If _autoColor Then
            Me.BackColor = _defaultColor
        End If
        MyBase.OnLeave(e)
    End Sub
#End Region

#Region "オーバーライド(KeyDown)"
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Same flow as for the check box: the event is raised, then focus moves forward, or
        ' backward with Shift alone, unless a handler sets MoveCancel.
        If e.KeyCode = Keys.Enter Then
            Dim ke As New CustomKeyEventArgs
            RaiseEvent EnterKeyDown(ke)

            If Not ke.MoveCancel Then
                If _ownerForm Is Nothing Then
                    _ownerForm = ComFunction.GetOwnerForm(Me.Parent)
                End If

                Dim forward As Boolean = If(e.Modifiers = Keys.Shift, False, True)
                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, forward, True, True, True)
            End If
        End If

        ' Marking the key as handled keeps the arrow from also being processed by the combo box as
        ' a change of item, so Down acts as a focus move.
        If e.KeyCode = Keys.Down Then
            e.Handled = True
            ' No event is raised with this instance, so its MoveCancel stays False and the move
            ' always runs.
            Dim ke As New CustomKeyEventArgs

            If Not ke.MoveCancel Then
                If _ownerForm Is Nothing Then
                    _ownerForm = ComFunction.GetOwnerForm(Me.Parent)
                End If

                ' Down always moves forward, whatever modifier is held.
                Dim forward As Boolean = True
                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, forward, True, True, True)
            End If
        End If

        If e.KeyCode = Keys.Up Then
            ' Up mirrors Down: the key is marked handled and focus always moves backward.
            e.Handled = True
            Dim ke As New CustomKeyEventArgs
            If Not ke.MoveCancel Then
                If _ownerForm Is Nothing Then
                    _ownerForm = ComFunction.GetOwnerForm(Me.Parent)
                End If
                Dim forward As Boolean = False
                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, forward, True, True, True)
            End If
        End If
        'Shiftキーとエンターキー同時もOK
        MyBase.OnKeyDown(e)
    End Sub
#End Region

    Private _defaultForeColor As Drawing.Color = Nothing
    ''' <summary>
    ''' Holds the fore colour seen just before the control was last disabled; it is Color.Empty
    ''' until the control has been disabled once.
    ''' </summary>
    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        ' OnEnabledChanged イベントクラスを発生させる
        If Me.Enabled Then
            ' Re-enabling puts back DefaultColor and the saved fore colour, whatever AutoColor is
            ' set to.
            Me.BackColor = _defaultColor
            Me.ForeColor = _defaultForeColor
        Else
            ' The colour is saved before it is overwritten; reversing these steps would save the
            ' disabled colour and restore that instead.
            _defaultForeColor = Me.ForeColor
            Me.BackColor = _disabledBackColor
            Me.ForeColor = _disabledForeColor
        End If
        MyBase.OnEnabledChanged(e)
    End Sub

    ' Valueを追加する
    Public Sub AddValue(ByVal value As String, ByVal description As String)
        ' The code and the description are appended together so that their indexes stay equal,
        ' which InValue and OutValue rely on.
        _valueList.Add(value)
        Me.Items.Add(description)
    End Sub

    ' Valueをクリアする
    Public Sub ClearValue()
        ' Both lists are cleared together, which keeps code i paired with item i for values added
        ' afterwards.
        _valueList.Clear()
        Me.Items.Clear()
    End Sub

End Class
