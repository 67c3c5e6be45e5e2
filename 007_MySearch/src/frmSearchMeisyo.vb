' A lookup dialog that lists the codes and names of one category and hands the rows the user picks
' back through SearchValue and SearchName. On load, when the "Category" parameter is non-empty,
' SetIDInfo fills the name and digit-count labels, and then FindClick fills the grid through
' ProcessFind. ProcessSelect gathers either the active row or every selected range, depending on
' whether "IsMultiple" is "0". The labels are shared state: ProcessFind reads lbl_Kbn for its
' filter and lbl_CodeKeta for padding, so SetIDInfo must run first.
Imports CommonForm.BaseForm.FixedType
Imports CommonControl
Imports MyMessage.MessageManager
Imports MyMessage.MessageManager.MsgType
Imports MySqlDB
Imports MyUtility.clsUtil

Public Class frmSearchMeisyo

#Region "列挙型定義"

    ''' <summary>
    ''' 列挙型定義
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum SpdCol As Integer
        ''' <summary>
        ''' ProcessSelect reads the grid by literal column numbers 0 and 1, not through this enum,
        ''' so renumbering these values needs a matching change there.
        ''' </summary>
        MKCODE = 0                              '区分コード
        MKNAME = 1                              '区分名称
    End Enum

#End Region

#Region "フォーム Load イベント"

    ''' <summary>フォームロード処理</summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any exception during setup is shown through ExceptionMsg and the form stays open with
        ' whatever state was reached.
        Try
            '初期処理
            SetFuncKeyProperty()                '処理No:1
            InitializeControl()                 '処理No:2
            ChangeFuncKeyEnabled()              '処理No:3
            InitializeForm()                    '処理No:4

            ' This hides the digit-count label even when Category is empty; in that case no query
            ' runs and the grid stays cleared.
            lbl_CodeKeta.Visible = False

            If Param.Item("Category").ToString <> String.Empty Then

                'コード桁数、非表示
                lbl_CodeKeta.Visible = False

                '区分ID、表示
                lbl_Kbn.Text = Param.Item("Category").ToString

                'ラベル、情報取得
                '  区分ID
                '  コード桁数
                SetIDInfo()

                'リスト表示
                FindClick()

            End If

            Call Me.Activate()

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally

        End Try
    End Sub

#End Region

#Region "初期化関連"

    ''' <summary> 画面項目のプロパティ設定 </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetFuncKeyProperty()

        FuncSelectEnabled = True
        FuncFindVisible = True
        FuncCloseVisible = True

    End Sub

    ''' <summary>コントロールの初期化</summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeControl()

        '初期処理
        SetControlFormat()                      '処理No:2.1
        SetSpreadSheet()
        SetComboItem()                          '処理No:2.4

    End Sub

    ''' <summary>コントロールの書式設定</summary> 
    ''' <remarks></remarks>
    Protected Overrides Sub SetControlFormat()

    End Sub

    ''' <summary>コンボボックスの初期化</summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetComboItem()

    End Sub

    ''' <summary>スプレッド設定 </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetSpreadSheet()

        'リストをクリア
        With spdSheet

            ' Setting RowCount to 0 removes earlier rows; ProcessFind calls this first so each
            ' search starts with an empty grid.
            .RowCount = 0
            .Columns.Default.Resizable = False
            .Rows.Default.Resizable = False
        End With

    End Sub

    ''' <summary>ファンクションキーの使用可否を設定 </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ChangeFuncKeyEnabled()

        ' All three keys stay enabled, and this runs only once, at load.
        FuncSelectEnabled = True
        FuncFindEnabled = True
        FuncCloseEnabled = True

    End Sub

#End Region

#Region "ファンクション関連"

    ''' <summary>決定処理 </summary>
    ''' <remarks></remarks>
    Protected Overrides Function SelectClick() As Boolean

        Try

            Return ProcessSelect()

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally

        End Try

        ' This is reached only when ProcessSelect threw, so after the error message the caller
        ' still receives True.
        Return True

    End Function

    ''' <summary>検索処理 </summary>
    ''' <remarks></remarks>
    Protected Overrides Function FindClick() As Boolean

        Try

            ' ProcessFind returns False only for an empty result, which leads to the not-found
            ' message; an exception instead falls through to return True.
            If ProcessFind() = False Then
                NotFoundMsg()
                Return False
            End If

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally

        End Try

        Return True

    End Function

    ''' <summary>閉じる処理 </summary>
    ''' <remarks></remarks>
    Protected Overrides Function CloseClick() As Boolean

        Try

            ' Closing goes ahead only when the confirmation is answered Yes; any other answer
            ' returns False.
            If ComfirmeMsg(MsgType.Close) = DialogResult.Yes Then

                Return ProcessClose()

            End If

            Return False

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally

        End Try

        ' This is reached only after an exception was shown.
        Return True

    End Function

#End Region

#Region " セーブデータ処理 "

    ''' <summary> データ決定処理 </summary>
    ''' <returns>TRUE: 正常にSELECT完了  FALSE: SELECTされていない</returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessSelect() As Boolean

        ' The two lists are parallel: index i of MkCodes and index i of MkName always come from
        ' the same grid row.
        Dim MkCodes As New ArrayList
        Dim MkName As New ArrayList

        ' When IsMultiple is "0" only the active row counts; any other value uses the selection
        ' ranges.
        With spdSheet

            '複数選択不可
            If Param.Item("IsMultiple").ToString = "0" Then

                '選択データのインデックスを取得
                If .ActiveRowIndex < 0 Then Return False

                '選択データを取得
                MkCodes.Add(.Cells(.ActiveRowIndex, 0).Value)
                MkName.Add(.Cells(.ActiveRowIndex, 1).Value)


                '複数選択可
            Else
                ' Each range spans consecutive rows, and a row covered by two ranges is added once
                ' per range.
                Dim range() As FarPoint.Win.Spread.Model.CellRange = .GetSelections()

                '選択データのインデックスを取得
                If range.Count <= 0 Then Return False

                '選択データを取得
                For intIdx As Integer = 0 To range.Count - 1

                    ' Example: a range with Row 3 and RowCount 2 adds rows 3 and 4.
                    For intRow As Integer = range(intIdx).Row To range(intIdx).Row + range(intIdx).RowCount - 1
                        MkCodes.Add(.Cells(intRow, 0).Value)
                        MkName.Add(.Cells(intRow, 1).Value)
                    Next

                Next

            End If
        End With

        '値を返す
        IsSelect = True                     ' 戻り値:TRUE
        ' The lists are assigned after the loops, so a selection that returned False earlier
        ' leaves these results untouched.
        SearchValue = MkCodes               ' 戻り値:検索値
        SearchName = MkName                 ' 戻り値:検索値名
        ' In single-select mode this is always 1.
        SelectCount = MkCodes.Count         ' 戻り値:選択数

        FixedStatus = FixedType.UnFixed                  ' 処理状況:初期状態

        Return True

    End Function

    ''' <summary> データ検索処理 </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessFind() As Boolean

        ' 初期設定
        SetSpreadSheet()                        '処理No:5.1


        '検索

        '戻り項目
        Dim StrSelColumn As New List(Of String)

        StrSelColumn.Add("区分コード")

        '条件項目
        Dim StrWhereColumn As New List(Of String)

        ' 削除区分=0
        StrWhereColumn.Add("削除区分 = " & 0)

        '区分ID
        StrWhereColumn.Add("区分ＩＤ = " & lbl_Kbn.Text.ToString)

        ' パラメータ内の条件
        If Param.Item("Condition").ToString <> String.Empty Then
            ' The Condition text is added unchanged as one more where entry alongside the
            ' deleted-flag and category filters.
            StrWhereColumn.Add(Param.Item("Condition").ToString)
        End If

        '名称マスタ：データテーブル生成
        Dim dt As DataTable = SqlGet.名称マスタ(StrWhereColumn, StrSelColumn)


        'スプレッドに表示
        With spdSheet

            ' An empty result still clears the grid, so old rows from an earlier search are not
            ' left showing.
            If dt.Rows.Count = 0 Then
                .RowCount = 0
                Return False
            End If

            'スプレッドのシートに反映
            .RowCount = 0
            .RowCount = dt.Rows.Count

            For intIdx As Integer = 0 To dt.Rows.Count - 1

                ' The code is padded to the digit count in lbl_CodeKeta, which SetIDInfo sets to
                ' "0" when the category is missing; null values become empty strings through nz.
                .Cells(intIdx, SpdCol.MKCODE).Value = MyUtility.Str.PadLeftZero(nz(dt.Rows(intIdx).Item("区分コード"), "").ToString, CInt(lbl_CodeKeta.Text))
                .Cells(intIdx, SpdCol.MKNAME).Value = nz(dt.Rows(intIdx).Item("区分名称"), "").ToString
            Next

            '一行目のセルへ移動
            SetFocus(spdList, 0, 0)
            ' Making row 0 active gives single-select Enter or double-click a valid ActiveRowIndex
            ' without the user first clicking a row.
            .SetActiveCell(0, 0)

        End With


        Return True

    End Function

    ''' <summary> データ閉じる処理 </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessClose() As Boolean

        ' No cleanup is needed, so once CloseClick has confirmed, closing always proceeds.
        Return True

    End Function

#End Region

#Region "ラベルの区分IDから名称を取得"

    ''' <summary> 区分ID名称、コード桁数を取得する</summary>
    ''' <remarks></remarks>
    Private Sub SetIDInfo()
        '戻り項目
        Dim StrSelColumn As New List(Of String)

        ' With lbl_Kbn empty no where entry is added, and the first returned row supplies the
        ' labels.
        StrSelColumn.Add("区分ＩＤ")

        '条件項目
        Dim StrWhereColumn As New List(Of String)

        '区分ID
        If lbl_Kbn.Text <> String.Empty Then StrWhereColumn.Add("区分ＩＤ = " & lbl_Kbn.Text.ToString)

        '検索
        Dim dt As DataTable = SqlGet.名称設定マスタ(StrWhereColumn, StrSelColumn)

        ' A missing category gives an empty name and a digit count of "0", so the CInt in
        ' ProcessFind still parses the label.
        If dt.Rows.Count = 0 Then
            lbl_Name.Text = String.Empty
            lbl_CodeKeta.Text = "0"
            Exit Sub
        End If

        '区分ID名称
        lbl_Name.Text = nz(dt.Rows(0).Item("区分ＩＤ名称"), "").ToString

        '区分コード桁数
        lbl_CodeKeta.Text = nz(dt.Rows(0).Item("コード桁数"), 0).ToString

    End Sub

#End Region

#Region " 一覧選択  (ダブルクリック)"
    ''' <summary>
    ''' スプレッドをダブルクリックした際に呼ばれるイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spdList_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spdList.CellDoubleClick

        Try
            '複数選択不可の場合
            If Param.Item("IsMultiple").ToString = "0" Then
                ' The form closes only after a successful selection; in multi-select mode a
                ' double-click does nothing here.
                If ProcessSelect() Then
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally

        End Try
    End Sub

#End Region

#Region "一覧選択 (Enter)"

    ''' <summary>
    ''' 一覧選択 (Enter キー)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spdList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles spdList.KeyDown

        Try
            'エンターキー
            If e.KeyCode = Keys.Enter Then
                '複数選択不可であれば
                If Param.Item("IsMultiple").ToString = "0" Then
                    ' In single-select mode Enter selects and closes when a row is active; in
                    ' multi-select mode the key is not handled here.
                    If ProcessSelect() Then Me.Close()
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally

        End Try

    End Sub

#End Region

End Class
