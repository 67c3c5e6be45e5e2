' Makes a panel of ExRadioButton children act as one field. Child buttons are added to and removed
' from _buttonList as they join or leave the panel. InValue checks the button whose Value matches,
' OutValue returns the checked button's Value, and IsEmpty reports whether none is checked.
Imports System.Windows.Forms

Public Class ExPanel

    ''' <summary>
    ''' Kept in the order the controls were added, which decides which button ClearChecked selects.
    ''' </summary>
    Private _buttonList As New List(Of ExRadioButton)

    'コンストラクタ
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    '値を設定する
    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property InValue() As Object
        Set(ByVal value As Object)
            Dim radioButtonEx As ExRadioButton
            For Each radioButtonEx In _buttonList
                ' Values are compared as strings, so an InValue of 1 matches a button whose Value
                ' is "1"; Nothing or no match falls through to ClearChecked.
                If value IsNot Nothing AndAlso (radioButtonEx.Value = value.ToString()) Then
                    radioButtonEx.Checked = True
                    Exit Property
                End If
            Next radioButtonEx
            '見つからなかったらスイッチをクリアする
            ClearChecked()
        End Set
    End Property

    '設定値を返す
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property OutValue() As String
        Get
            ' If no button is checked, or the panel has no buttons, the result is an empty string.
            Dim retValue As String = String.Empty
            Dim i As Integer
            For i = 0 To _buttonList.Count - 1
                'パネル配下のラジオボタンでON値に設定されているもの
                If _buttonList.Item(i).Checked Then
                    retValue = _buttonList.Item(i).Value
                    Exit For
                End If
            Next i
            Return retValue
        End Get
    End Property

    '空チェック
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property IsEmpty() As Boolean
        Get
            Dim check As Boolean = True
            Dim radioButtonEx As ExRadioButton
            For Each radioButtonEx In _buttonList
                If radioButtonEx.Checked Then
                    check = False
                End If
            Next radioButtonEx
            Return check
        End Get
    End Property

    'ラジオボタングループの値をクリア(１つめのオブジェクトをチェックする)
    Public Sub ClearChecked()
        Dim radioButtonEx As List(Of ExRadioButton) = _buttonList
        If radioButtonEx.Count > 0 Then
            ' Clearing selects the first registered button instead of unchecking all of them, so
            ' IsEmpty is False after ClearChecked whenever the panel has at least one button.
            radioButtonEx(0).Checked = True
        End If
    End Sub

    'コントロールが作成された時、リストに登録
    Protected Overrides Sub OnControlAdded(ByVal e As System.Windows.Forms.ControlEventArgs)
        If TypeOf (e.Control) Is ExRadioButton Then
            _buttonList.Add(CType(e.Control, ExRadioButton))
        End If
        MyBase.OnControlAdded(e)
    End Sub

    'コントロールが破棄された時、リストから除去
    Protected Overrides Sub OnControlRemoved(ByVal e As System.Windows.Forms.ControlEventArgs)
        If TypeOf (e.Control) Is ExRadioButton Then
            _buttonList.Remove(CType(e.Control, ExRadioButton))
        End If
        MyBase.OnControlRemoved(e)
    End Sub

End Class
