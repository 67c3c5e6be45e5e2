''' <summary>
''' Group box that tracks the ExRadioButton controls added directly to it and reads or writes the
''' checked button's Value as a string.
''' </summary>
Public Class ExGroupBox
    Inherits GroupBox

    ''' <summary>
    ''' 管理下のラジオボタン
    ''' </summary>
    ''' <remarks></remarks>
    Private _buttonList As New List(Of ExRadioButton)

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' 値を設定する。
    ''' 見つからないボタンが指定された場合はクリア。
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property InValue() As Object
        Set(ByVal value As Object)
            ' The first button in list order whose Value matches the given value's string wins.
            For Each button As ExRadioButton In _buttonList
                If value IsNot Nothing AndAlso button.Value = value.ToString Then
                    button.Checked = True
                    Return
                End If
            Next
            ' With no match, ClearChecked unchecks every button, so afterwards the group is
            ' unchecked.
            Me.ClearChecked()
        End Set
    End Property

    ''' <summary>
    ''' 値を取得する。
    ''' はずれの場合は、空文字
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property OutValue() As String
        Get
            Dim retStr As String = String.Empty
            With _buttonList
                For i As Integer = 0 To .Count - 1
                    If .Item(i).Checked Then
                        retStr = .Item(i).Value
                        Exit For
                    End If
                Next
            End With
            Return retStr
        End Get
    End Property

    ''' <summary>
    ''' 空値かどうか
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property IsEmpty() As Boolean
        Get
            ' True only when no tracked button is checked. After ClearChecked this is True.
            Dim ret As Boolean = True
            For Each button As ExRadioButton In _buttonList
                If button.Checked Then
                    ret = False
                End If
            Next
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' 非選択状態にする(内部メソッド)
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ClearChecked()
        With _buttonList
            ' Clearing unchecks every tracked button.
            For i As Integer = 0 To .Count - 1
                .Item(i).Checked = False
            Next
        End With
    End Sub

    ''' <summary>
    ''' ラジオボタンの場合はリストに追加
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnControlAdded(ByVal e As System.Windows.Forms.ControlEventArgs)
        If TypeOf e.Control Is ExRadioButton Then
            ' Only direct children are seen here, so radio buttons inside a nested panel are never
            ' tracked.
            _buttonList.Add(DirectCast(e.Control, ExRadioButton))
        End If
        MyBase.OnControlAdded(e)
    End Sub

    ''' <summary>
    ''' ラジオボタンの場合はリストから削除
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnControlRemoved(ByVal e As System.Windows.Forms.ControlEventArgs)
        If TypeOf e.Control Is ExRadioButton Then
            _buttonList.Remove(DirectCast(e.Control, ExRadioButton))
        End If
        MyBase.OnControlRemoved(e)
    End Sub

End Class
