''' <summary>
''' Base search dialog that derived forms customise by overriding Display, SelectClick, FindClick
''' and CloseClick, each of which returns True here. The select, find and close buttons and their
''' F3, F6 and F9 keys route to those hooks. A True from select or close closes the form. Find
''' records success or failure in FormDisplayStatus, then refreshes key control and function-key
''' enablement, which CallDisplay also does after a successful Display. Progress helpers drive
''' prb_PgsBar during long work, the cancel button sets IsCansel, and Load clears it. Public
''' properties carry parameters in and search results out to the caller.
''' </summary>
Public Class SearchForm
    ''' <summary>
    ''' 選択ボタン可視，非可視
    ''' </summary>
    Protected Property FuncSelectVisible() As Boolean
        Get
            ' Control.Visible reads back False while the form or any parent is hidden, so before
            ' the form is shown this can return False even after being set to True.
            Return FuncSelect.Visible
        End Get
        Set(ByVal value As Boolean)
            ' Hiding the button also silences F3, because SearchForm_KeyDown checks
            ' FuncSelect.Visible before calling SelectClick.
            FuncSelect.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' 検索ボタン可視，非可視プロパティ
    ''' </summary>
    Protected Property FuncFindVisible() As Boolean
        Get
            ' The getter follows the same Visible rule as FuncSelectVisible, reading False while
            ' the form itself is not shown.
            Return FuncFind.Visible
        End Get
        Set(ByVal value As Boolean)
            ' Hiding the find button also makes F6 do nothing, since the key handler needs the
            ' button both visible and enabled.
            FuncFind.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' 閉じるボタン可視，非可視プロパティ
    ''' </summary>
    Protected Property FuncCloseVisible() As Boolean
        Get
            Return FuncClose.Visible
        End Get
        Set(ByVal value As Boolean)
            ' F9 likewise acts only while the close button is visible and enabled, so hiding it
            ' removes both ways of running CloseClick.
            FuncClose.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' 選択ボタン使用キャプション
    ''' </summary>
    Protected Property FuncSelectText() As String
        Get
            Return FuncSelect.Text
        End Get
        Set(ByVal value As String)
            ' Only the caption changes; the F3 shortcut stays tied to this button whatever text it
            ' shows.
            FuncSelect.Text = value
        End Set
    End Property

    ''' <summary>
    ''' 検索ボタンキャプション
    ''' </summary>
    Protected Property FuncFindText() As String
        Get
            Return FuncFind.Text
        End Get
        Set(ByVal value As String)
            FuncFind.Text = value
        End Set
    End Property

    ''' <summary>
    ''' 閉じるボタンキャプション
    ''' </summary>
    Protected Property FuncCloseText() As String
        Get
            Return FuncClose.Text
        End Get
        Set(ByVal value As String)
            FuncClose.Text = value
        End Set
    End Property

    ''' <summary>
    ''' 選択ボタン使用可否
    ''' </summary>
    Protected Property FuncSelectEnabled() As Boolean
        Get
            Return FuncSelect.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' A disabled select button raises no Click and the key handler skips F3, so
            ' SelectClick cannot run from either path.
            FuncSelect.Enabled = value
        End Set
    End Property
    Protected Property FuncFindEnabled() As Boolean
        Get
            Return FuncFind.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' Disabling find blocks both the button click and F6, so FormDisplayStatus is not
            ' changed by a search while this is False.
            FuncFind.Enabled = value
        End Set
    End Property
    Protected Property FuncCloseEnabled() As Boolean
        Get
            Return FuncClose.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' Disabling close blocks the button and F9; only FuncClose is touched, so the form can
            ' still close by other means.
            FuncClose.Enabled = value
        End Set
    End Property

    ' paramパラメータ
    Private _param As Hashtable
    ''' <summary>
    ''' The getter hands back the same Hashtable instance that was set, so the caller and the form
    ''' share any changes made through it; it is Nothing until assigned.
    ''' </summary>
    Public Property [Param]() As Hashtable
        Get
            Return _param
        End Get
        Set(ByVal Value As Hashtable)
            _param = Value
        End Set
    End Property

    ' 列の値
    Private _searchValue As ArrayList
    ''' <summary>
    ''' Nothing in this class creates or fills the list, so it is Nothing until a caller or derived
    ''' form assigns it, and readers should check for Nothing.
    ''' </summary>
    Public Property [SearchValue]() As ArrayList
        Get
            Return _searchValue
        End Get
        Set(ByVal Value As ArrayList)
            _searchValue = Value
        End Set
    End Property

    ' 列の値2
    Private _searchValue2 As ArrayList
    ''' <summary>
    ''' Second value list, held the same way as SearchValue: a shared reference that is Nothing
    ''' until assigned.
    ''' </summary>
    Public Property [SearchValue2]() As ArrayList
        Get
            Return _searchValue2
        End Get
        Set(ByVal Value As ArrayList)
            _searchValue2 = Value
        End Set
    End Property

    ' 列の値3
    Private _searchValue3 As ArrayList
    ''' <summary>
    ''' Third value list, stored like the other two; no code here keeps the three lists the same
    ''' length.
    ''' </summary>
    Public Property [SearchValue3]() As ArrayList
        Get
            Return _searchValue3
        End Get
        Set(ByVal Value As ArrayList)
            _searchValue3 = Value
        End Set
    End Property

    ' 列の名称
    Private _searchName As ArrayList
    ''' <summary>
    ''' Stored like the value lists; nothing here checks that its count matches theirs.
    ''' </summary>
    Public Property [SearchName]() As ArrayList
        Get
            Return _searchName
        End Get
        Set(ByVal Value As ArrayList)
            _searchName = Value
        End Set
    End Property

    ' 選択された場合にtrueを返す
    Private _IsSelect As Boolean
    ''' <summary>
    ''' The select handlers in this class close the form without touching this flag, so it is True
    ''' only if derived code sets it.
    ''' </summary>
    Public Property [IsSelect]() As Boolean
        Get
            Return _IsSelect
        End Get
        Set(ByVal Value As Boolean)
            _IsSelect = Value
        End Set
    End Property


    ' 選択された数を返す
    Private _SelectCount As Integer
    ''' <summary>
    ''' Set nowhere in this class, so it stays 0 unless derived code assigns it.
    ''' </summary>
    Public Property [SelectCount]() As Integer
        Get
            Return _SelectCount
        End Get
        Set(ByVal Value As Integer)
            _SelectCount = Value
        End Set
    End Property

    ''' <summary>
    ''' キャンセル指定フラグ
    ''' </summary>
    Private _IsCansel As Boolean
    ''' <summary>
    ''' btn_Cansel_Click sets this True and SearchForm_Load resets it to False; Show_ProgressBar
    ''' does not clear it, so a True left from one run stays until the next Load or an explicit
    ''' reset.
    ''' </summary>
    Public Property [IsCansel]() As Boolean
        Get
            Return _IsCansel
        End Get
        Set(ByVal Value As Boolean)
            _IsCansel = Value
        End Set
    End Property

    '**************************************************************************
    '* 名称    : SearchForm_Load
    '* 機能    : フォームのロードイベント発生時にアイコンの表示を行う
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Private Sub SearchForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' アイコンの表示
        Me.Icon = New Icon(Application.StartupPath + "\icon\b_searchs.ico")
        ' キャンセルフラグの初期化
        ' 検索処理ではFindClick処理が2度動かされる為，
        ' プログレスバー表示後最小化ボタンを押下してからキャンセルボタンを押した場合にハマる為対応（vbs検索対応）
        Me.IsCansel = False
    End Sub

    '**************************************************************************
    '* 名称    : CallDisplay
    '* 機能    : Displayメソッドを呼び出し．画面の設定をする．
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Protected Function CallDisplay() As Boolean
        ' 画面の初期化
        If Me.Display() Then
            ' 状態の変更
            Me.FormDisplayStatus = DisplayStatus.Display
            ' キーコントロールの状態の変更
            ' サイトコーディング標準に掲げられているのでキーコントロールの設定を行う
            Me.ChangeKeyControl()
            ' 使用しているファンクションキー，コントロールの使用可を設定
            ChangeFuncKeyEnabled()
        Else
            ' A failed Display leaves FormDisplayStatus, key control and function-key enablement
            ' as they were, and the caller gets False.
            Return False
        End If
        ' 正常終了
        Return True
    End Function

    ''' <summary>進捗バーの動き方</summary>
    Protected Enum eAnimatorType
        ''' <summary>件数に合わせて区切りを順に進める</summary>
        Sequence = ProgressBarStyle.Blocks
    End Enum

    ''' <summary>
    ''' 検索中の進捗バーの動き方を設定（取得）します。
    ''' </summary>
    Protected Property AnimatorType() As eAnimatorType
        Get
            ' CType between the two enums copies the numeric value without checking membership, so
            ' a Continuous or Marquee style reads back as an eAnimatorType value with no named
            ' member.
            Return CType(Me.prb_PgsBar.Style, eAnimatorType)
        End Get
        Set(ByVal value As eAnimatorType)
            ' Sequence is defined as ProgressBarStyle.Blocks, so assigning Sequence gives a
            ' segmented bar.
            Me.prb_PgsBar.Style = CType(value, ProgressBarStyle)
        End Set
    End Property

    '**************************************************************************
    '* 名称    : Show_ProgressBar
    '* 機能    : progress barの設定とmax値の設定を行う
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Protected Sub Show_ProgressBar(ByVal iMaximum As Integer, Optional ByVal bCanselVisibled As Boolean = True)
        ' max値の設定
        Me.prb_PgsBar.Maximum = iMaximum
        ' Maximum is assigned first; ProgressBar rejects a negative Maximum with
        ' ArgumentOutOfRangeException, so iMaximum must be 0 or more.
        Me.prb_PgsBar.Minimum = 0
        ' Value goes back to 0 so each run starts empty; after Show_ProgressBar(50), fifty calls
        ' of Update_ProgressBar(1) bring it to 50.
        Me.prb_PgsBar.Value = 0
        ' プログレスバーの可視化
        Me.gbx_PgsBar.Visible = True
        ' The cancel button shows by default; passing False hides it, but IsCansel keeps whatever
        ' value it already had.
        Me.btn_Cansel.Visible = bCanselVisibled
        ' Refresh paints the group box and bar at once, before the calling code continues without
        ' returning to the message loop.
        Me.Refresh()
    End Sub
    '**************************************************************************
    '* 名称    : Hide_ProgressBar
    '* 機能    : progress barを非表示にする
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Protected Sub Hide_ProgressBar()
        ' プログレスバーの値をMAXまで進める
        Me.prb_PgsBar.Value = Me.prb_PgsBar.Maximum
        ' プログレスバーの不可視化
        Me.gbx_PgsBar.Visible = False
        ' プログレスバーを閉じるタイミングで、即時反映させる
        Me.Refresh()
    End Sub
    '**************************************************************************
    '* 名称    : Update_ProgressBar
    '* 機能    : progress barの現在値の更新
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Protected Sub Update_ProgressBar(ByVal iCnt As Integer)
        ' 進捗の更新
        Me.prb_PgsBar.Value += iCnt
        ' The increment above must keep Value within Minimum to Maximum or ProgressBar throws
        ' ArgumentOutOfRangeException, for example Maximum 10, Value 9 and iCnt 2 gives 11.
        ' DoEvents then pumps waiting messages so the bar repaints and a btn_Cansel click can set
        ' IsCansel during a loop; it also lets other handlers, such as a second find, run before
        ' this returns.
        Application.DoEvents()
    End Sub

    '**************************************************************************
    '* 名称    : Cansel_Click
    '* 機能    : cansel buttonクリック時イベント処理。CancelFlgをONにする
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Private Sub btn_Cansel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Cansel.Click
        ' キャンセルフラグON
        Me.IsCansel = True
    End Sub

    '**************************************************************************
    '* 名称    : Display
    '* 機能    : 画面に初期表示を行う時に使用する
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Protected Overridable Function Display() As Boolean
        ' 製品側では共通の処理がないのでtrueを返す
        Return True
    End Function


    '**************************************************************************
    '* 名称    : SelectClick
    '* 機能    : SelectFuncボタンを押した時のイベントを設定する（select button click時）
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Protected Overridable Function SelectClick() As Boolean
        ' 製品側では共通の処理がないのでtrueを返す
        Return True
    End Function

    '**************************************************************************
    '* 名称    : FindClick
    '* 機能    : Findボタンがクリックされた時のイベント（Find button click時
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Protected Overridable Function FindClick() As Boolean
        ' 製品側では共通の処理がないのでtrueを返す
        Return True
    End Function
    '**************************************************************************
    '* 名称    : CloseClick
    '* 機能    : Closeボタンがクリックされた時のイベント（Close button click時
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Protected Overridable Function CloseClick() As Boolean
        ' 製品側では共通の処理がないのでtrueを返す
        Return True
    End Function
    '**************************************************************************
    '* 名称    : ProcessDisplay
    '* 機能    : CallDisplayをコールしオーバーラ
    '*           イドされた処理を追加する場合にこのメソッドをオーバーライド
    '*           する
    '* 介入関数:
    '* 返り  値:
    '* 備考    : キーコントロールの初期化は共通処理でやっているので製品側
    '*           ではやらない
    '**************************************************************************
    Protected Overridable Function ProcessDisplay() As Boolean
        ' 製品側では共通の処理がないのでtrueを返す
        Return True
    End Function

    '**************************************************************************
    '* 名称    : ProcessSelect
    '* 機能    : SelectClick()が呼ばれる．SelectClickをコールしオーバーラ
    '*           イドされた処理を追加する場合にこのメソッドをオーバーライド
    '*           する
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Protected Overridable Function ProcessSelect() As Boolean
        ' 製品側では共通の処理がないのでtrueを返す
        Return True
    End Function

    '**************************************************************************
    '* 名称    : ProcessFind
    '* 機能    : FindClick()が呼ばれる．FindClickをコールしオーバーラ
    '*           イドされた処理を追加する場合にこのメソッドをオーバーライド
    '*           する
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Protected Overridable Function ProcessFind() As Boolean
        ' 製品側では共通の処理がないのでtrueを返す
        Return True
    End Function

    '**************************************************************************
    '* 名称    : ProcessCancel
    '* 機能    : CancelClick()が呼ばれる．Cancelクリックをコールしオーバーラ
    '*           イドされた処理を追加する場合にこのメソッドをオーバーライド
    '*           する
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Protected Overridable Function ProcessCancel() As Boolean
        ' 製品側では共通の処理がないのでtrueを返す
        Return True
    End Function

    '**************************************************************************
    '* 名称    : ProcessClose
    '* 機能    : CloseClick()が呼ばれる．Closeクリックをコールしオーバーラ
    '*           イドされた処理を追加する場合にこのメソッドをオーバーライド
    '*           する
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Protected Overridable Function ProcessClose() As Boolean
        ' 製品側では共通の処理がないのでtrueを返す
        Return True
    End Function

    '**************************************************************************
    '* 名称    : FuncSelect_Click
    '* 機能    : SelectFuncボタンを押した時のイベントを設定する（select button click時）
    '*           成功した場合Close処理を行う
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Private Sub FuncSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuncSelect.Click
        ' 選択ボタンクリック時製品の処理
        If SelectClick() = True Then
            ' 画面を閉じる
            ' 「選択」権限は「閲覧」以上の場合に可視とする為，制御しない
            Me.Close()
        End If
    End Sub

    '**************************************************************************
    '* 名称    : FuncFind_Click
    '* 機能    : Findボタンクリック時に行う処理（Find button click時）
    '*           Findボタンにも権限がある（閲覧）．参照不可の場合は押せず
    '*           明示的に不必要．
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Private Sub FuncFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuncFind.Click
        ' 検索ボタンクリック時製品の処理
        If FindClick() = True Then
            ' 検索処理成功
            ' 状態の変更
            Me.FormDisplayStatus = DisplayStatus.Display
        Else
            ' 検索処理失敗
            ' 状態の変更
            Me.FormDisplayStatus = DisplayStatus.NotDisplay
        End If
        ' キーコントロールの状態の変更
        ' サイトコーディング標準に掲げられているのでキーコントロールの設定を行う
        Me.ChangeKeyControl()
        ' 使用しているファンクションキー，コントロールの使用可を設定
        ChangeFuncKeyEnabled()
    End Sub

    '**************************************************************************
    '* 名称    : FuncClose_Click
    '* 機能    : Closeボタンクリック時に行う処理（Close button click時）
    '*           Closeボタン（閲覧権限）押下時の処理
    '* 介入関数:
    '* 返り  値:
    '* 備考    :
    '**************************************************************************
    Private Sub FuncClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuncClose.Click
        ' 戻るボタンクリック時の処理
        If CloseClick() = True Then
            ' 画面を閉じる
            Me.Close()
        End If
    End Sub

    '**************************************************************************
    '* 名称    : SearchForm_KeyDown
    '* 機能    : キー押下時のイベント発生時に行う処理
    '*           ファンクションキーのイベントに関する処理を設定する
    '* 介入関数:
    '* 返り  値:
    '* 備考    : 可視で使用可もしくは参照権限の場合に処理を行う
    '*           サイトコーディング標準を参照のこと
    '*           SelectFunc:F3，FindFunc:F6，CloseFunc:F9
    '**************************************************************************
    Private Sub SearchForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' ファンクションキー押下時の処理
        Select Case e.KeyCode
            ' F3ボタン使用時(選択ボタンクリック)
            Case Keys.F3
                ' 可視か否か
                If Me.FuncSelect.Visible Then
                    ' 使用処理可か否か
                    If Me.FuncSelect.Enabled Then
                        ' 選択ボタンクリック時製品の処理
                        If SelectClick() Then
                            ' 画面を閉じる
                            Me.Close()
                        End If
                    End If
                End If
                ' F9ボタン使用時(閉じるボタンクリック)
            Case Keys.F9
                ' 可視か否か
                If Me.FuncClose.Visible Then
                    ' 使用可不可
                    If Me.FuncClose.Enabled Then
                        ' 戻るボタンクリック時の処理
                        If CloseClick() = True Then
                            ' 画面を閉じる
                            Me.Close()
                        End If
                    End If
                End If
                ' F6ボタン使用時(検索ボタンクリック)
            Case Keys.F6
                ' 可視か否か
                If Me.FuncFind.Visible AndAlso Me.FuncFind.Enabled Then
                    ' 使用可不可
                    ' 検索ボタンクリック時製品の処理
                    If FindClick() = True Then
                        ' 状態の変更
                        Me.FormDisplayStatus = DisplayStatus.Display
                    Else
                        ' 検索処理失敗
                        ' 状態の変更
                        Me.FormDisplayStatus = DisplayStatus.NotDisplay
                    End If
                    ' キーコントロールの状態の変更
                    ' サイトコーディング標準に掲げられているのでキーコントロールの設定を行う
                    Me.ChangeKeyControl()
                    ' 使用しているファンクションキー，コントロールの使用可を設定
                    ChangeFuncKeyEnabled()
                End If

        End Select

    End Sub

End Class
