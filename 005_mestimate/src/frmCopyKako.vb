Public Class frmCopyKako

#Region "変数"
    Private _copyCode As String
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' Set only when the dialog closes with OK; after Cancel it stays Nothing.
    ''' </summary>
    Public ReadOnly Property CopyCode() As String
        Get
            Return Me._copyCode
        End Get
    End Property
#End Region

#Region "イベント"

    ''' <summary>
    ''' KeyDownイベント
    ''' </summary>
    ''' <param name="sender">自身</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F3
                With Me.btnCopy
                    ' A key acts only when its button is visible and enabled, as a click would.
                    If .Visible AndAlso .Enabled Then Me.btnCopy_Click(Nothing, Nothing)
                End With
            Case Keys.F9
                With Me.btnClose
                    If .Visible AndAlso .Enabled Then Me.btnClose_Click(Nothing, Nothing)
                End With
        End Select
    End Sub

    ''' <summary>
    ''' Loadイベント
    ''' </summary>
    ''' <param name="sender">自身</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.ColorInfo = FormLauncher.Launcher.ColorInfo
            ''初期処理
            MyBase.InitializeForm()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try

        '初期化
        Me.Clear()

        CommonControl.Format.SetTextFormat(Me.txt_CODE, 5, CommonControl.Format.TextType.HankakuSuchi, True)
        Me.txt_CODE.ContentAlignment = ContentAlignment.MiddleRight
    End Sub
#End Region

#Region "メソッド"

    ''' <summary>
    ''' クリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Clear()
        Me.lbl_NAME.InValue = String.Empty
    End Sub
#End Region

#Region "ボタンイベント"

    ''' <summary>
    ''' 戻るクリックイベント
    ''' </summary>
    ''' <param name="sender">自身</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' 複写クリックイベント
    ''' </summary>
    ''' <param name="sender">自身</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click

        ' Look up the code as it stands now, so the name always matches the entered code.
        txt_CODE_EnterKeyDown(Nothing)

        ' The name label is filled only by a lookup that found the code, so an empty name means
        ' the code is unknown.
        If Me.lbl_NAME.OutValue.Length = 0 Then
            MyMessage.MessageManager.ErrorMsg("コードが未登録です。")
            Me.txt_CODE.Focus()
        Else
            Me._copyCode = Me.txt_CODE.Text
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' 加工印刷コードEnterKeyDown
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txt_CODE_EnterKeyDown(ByVal e As CommonControl.CustomKeyEventArgs) Handles txt_CODE.EnterKeyDown

        ' Clear first, so a failed lookup leaves the name empty and the copy stays blocked.
        Me.Clear()

        Dim dt As DataTable

        ' Single quotes are doubled so the entered code stays inside the SQL string literal.
        Dim whereList As New List(Of String) From {
            "加工印刷コード = '" & Replace(Me.txt_CODE.OutValue, "'", "''") & "'"
        }

        ''コード検索
        dt = MySqlDB.SqlGet.加工印刷マスタ(whereList, Nothing)

        ' Only the first row is used; no row leaves the name empty.
        If 0 < dt.Rows.Count Then
            Me.lbl_NAME.InValue = dt.Rows(0).Item("加工印刷名称").ToString
        End If
    End Sub

    ''' <summary>
    ''' 加工印刷コード検索ボタン
    ''' </summary>
    ''' <param name="sender">自身</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btnSearch_Shohin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Shohin.Click
        '加工印刷検索
        Dim Search As New MySearch.SearchManager(MySearch.SearchManager.eSearchType.SearchKakoInsatsu)
        Search.ParamCategory = String.Empty '情報フォームのタイトルバーに表示
        Search.ParamIsMultiple = False
        Search.ParamCondition = String.Empty

        Search.ShowForm(Nothing)

        Me.Activate()
        If Search.IsSelect = True Then
            ' Single selection, so only the first returned value is taken.
            Me.txt_CODE.InValue = Search.ReturnValue(0).ToString
            ' Runs the same lookup as pressing Enter, so the name is filled; the handler never
            ' reads its argument.
            txt_CODE_EnterKeyDown(Nothing)
        Else
            Me.txt_CODE.Focus()
        End If
    End Sub
#End Region

End Class
