''' <summary>
''' Shows the order-recipient names held in T_GENKA, one per grid row with how many of its records
''' are not deleted and its latest calculation date, and lets the user pick names to pass back to
''' the caller. Loading sets up the function keys, empties the grid and runs the search at once, so
''' the list is filled when the form first appears. F5, a double-click or Enter call ProcessSelect,
''' which reads the chosen rows into SearchName, SearchValue and SelectCount. Param("IsMultiple")
''' equal to "0" limits the choice to the active row; any other value reads every selected range.
''' </summary>
Public Class frmSearchTokuisaki

#Region "定数"
  'スプレッドの列の定数クラス   
  Public Enum SpdCol As Integer
    ''' <summary>
    ''' Members take the values 0, 1 and 2 and serve as grid column indexes, so ProcessFind and
    ''' ProcessSelect depend on this order matching the grid's columns.
    ''' </summary>
    NAME
    CNT
    LASTYMD
  End Enum

#End Region

#Region "Form Events"
  ''' <summary>
  ''' 画面LOAD時
  ''' </summary>
  ''' <param name="sender">このイベントを発生させたオブジェクト</param>
  ''' <param name="e">イベントの発生元から渡された値</param>
  ''' <remarks></remarks>
  Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' Key properties and controls are set up before the first search, so the grid starts with zero
    ' rows when FindClick fills it; any exception shows a message and leaves the form open.
    Try
      'ファンクションキーの設定
      SetFuncKeyProperty()

      'コントロールの初期化
      InitializeControl()

      'ファンクションキーの制御
      ChangeFuncKeyEnabled()

      'フォームの初期化処理
      Call InitializeForm()

      '検索実行
      FindClick()

      'Form が ActivatedになったときテキストボックスにFocusをあてる
      Call Me.Activate()


    Catch ex As Exception
      MyMessage.MessageManager.ExceptionMsg(ex)
    Finally
    End Try

  End Sub


#End Region

#Region "Function Key"
  ''' <summary>
  ''' ファンクションキープロパティ制御
  ''' </summary>
  ''' <remarks></remarks>
  Protected Overrides Sub SetFuncKeyProperty()
    'Function key settings

    Me.FuncSelectEnabled = True                 '選択
    Me.FuncFindVisible = True                   '検索
    Me.FuncCloseVisible = True                  '閉じる
  End Sub

  ''' <summary>
  ''' ファンクションキープロパティ制御 (押下不可)
  ''' </summary>
  ''' <remarks></remarks>
  Protected Overrides Sub ChangeFuncKeyEnabled()
    ' All three keys are enabled in every case, so there is no state in which a key turns off.
    Me.FuncSelectEnabled = True
    Me.FuncFindEnabled = True
    Me.FuncCloseEnabled = True
  End Sub

#End Region

#Region "Initialize"

  ''' <summary>
  ''' コントロールの初期化
  ''' </summary>
  ''' <remarks></remarks>
  Protected Overrides Sub InitializeControl()
    'コントロールの書式を設定
    Call SetControlFormat()

    'スプレッドの設定
    Call SetSpreadSheet()

    'コンボボックスの設定
    Call SetComboItem()

  End Sub

  ''' <summary>
  ''' コントロールの書式を設定する
  ''' </summary>
  ''' <remarks></remarks>
  Protected Overrides Sub SetControlFormat()

  End Sub

  ''' <summary>
  ''' スプレッドの初期化
  ''' </summary>
  ''' <remarks></remarks>
  Protected Overrides Sub SetSpreadSheet()
    '選択設定
    Me.spdSheet.RowCount = 0
    ' Column widths and row heights are fixed so the user cannot resize them.
    Me.spdSheet.Columns.Default.Resizable = False
    Me.spdSheet.Rows.Default.Resizable = False

  End Sub

  ''' <summary>
  ''' コンボボックスアイテム設定
  ''' </summary>
  ''' <remarks></remarks>
  Protected Overrides Sub SetComboItem()

  End Sub

#End Region

#Region "F1-F12"

  ''' <summary>
  ''' F5:選択
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Protected Overrides Function SelectClick() As Boolean
    Try
      ' If ProcessSelect throws, the message is shown and True is still returned.
      Return ProcessSelect()

    Catch ex As Exception
      MyMessage.MessageManager.ExceptionMsg(ex)
    Finally
    End Try
    Return True
  End Function

  ''' <summary>
  ''' F6:検索
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Protected Overrides Function FindClick() As Boolean
    Try
      ' ProcessFind returns False only when the query finds no rows, which gives the not-found
      ' message here.
      If ProcessFind() = False Then
        MyMessage.MessageManager.NotFoundMsg()
        Return False
      End If

    Catch ex As Exception
      MyMessage.MessageManager.ExceptionMsg(ex)
    Finally
    End Try
    Return True
  End Function

  ''' <summary>
  ''' F12:閉じる
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Protected Overrides Function CloseClick() As Boolean
    Try
      ' Any answer other than Yes returns False without calling ProcessClose.
      Dim ans As DialogResult = MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Close)
      If ans <> Windows.Forms.DialogResult.Yes Then Return False
      Return ProcessClose()
    Catch ex As Exception
      MyMessage.MessageManager.ExceptionMsg(ex)
    Finally
    End Try
    Return True

  End Function

#End Region

#Region "Action Key"

  ''' <summary>
  ''' 選択時の処理
  ''' </summary>
  ''' <remarks></remarks>
  Protected Overrides Function ProcessSelect() As Boolean

    Dim changeList As New ArrayList
    Dim changeName As New ArrayList

    Dim updspd As FarPoint.Win.Spread.SheetView = Me.spdSheet
    ' "0" is single-row mode and uses only the active row; any other value reads every selected
    ' range.
    If Param("IsMultiple").ToString = "0" Then

      ''選択行数の取得
      Dim row As Integer = updspd.ActiveRowIndex

      ' A negative index means no row is active, so nothing is stored and IsSelect stays as it
      ' was.
      If row < 0 Then
        Return False
      End If

      ' An empty string is added for each name, so both lists keep the same length and SelectCount
      ' equals the number of names.
      changeList.Add(String.Empty)
      changeName.Add(updspd.Cells(updspd.ActiveRowIndex, SpdCol.NAME).Value)

    Else

      ''選択行数の取得
      Dim selectCells As FarPoint.Win.Spread.Model.CellRange() = updspd.GetSelections()

      ' With no selection ranges nothing is stored and False is returned.
      If selectCells.Count <= 0 Then
        Return False
      End If

      ''選択行の処理
      For j As Integer = 0 To selectCells.Count - 1

        ' Every row of each selection range is read, so a drag over three rows gives three names.
        ' A range with a negative Row covers whole columns, so every row of the sheet is read.
        Dim startRow As Integer = If(selectCells(j).Row >= 0, selectCells(j).Row, 0)
        Dim rowCnt As Integer = If(selectCells(j).Row >= 0, selectCells(j).RowCount, updspd.RowCount)
        ' A range with Row 4 and RowCount 3 reads rows 4 to 6; rows covered by two overlapping
        ' ranges are added twice.
        For r As Integer = startRow To startRow + rowCnt - 1
          changeList.Add(String.Empty)
          changeName.Add(updspd.Cells(r, SpdCol.NAME).Value)
        Next

      Next

    End If

    updspd = Nothing

    ' Results are handed over only through these base-form properties, and FixedStatus becomes
    ' UnFixed after each successful selection.
    Me.IsSelect = True

    Me.SearchValue = changeList
    Me.SearchName = changeName
    Me.SelectCount = changeList.Count
    Me.FixedStatus = CommonForm.BaseForm.FixedType.UnFixed

    Return True

  End Function

  ''' <summary>
  ''' 検索時の処理
  ''' </summary>
  ''' <remarks></remarks>
  Protected Overrides Function ProcessFind() As Boolean

    '検索処理
    SetSpreadSheet()

    'DBより値を取得する
    Dim dt As DataTable
    Dim sb As New System.Text.StringBuilder
    sb.Length = 0

    sb.Append(" SELECT ")
    sb.Append("      T.削除区分  ")
    sb.Append("    , T.受注先名称  ")
    sb.Append("    , COUNT(*)      AS 件数  ")
    sb.Append("    , MAX(T.計算日) AS 最終計算日  ")
    sb.Append(" FROM ")
    sb.Append("    T_GENKA T")
    sb.Append(" WHERE 1 = 1 ")
    ' The filter is a fixed literal, so no user input ever reaches the SQL text.
    sb.Append(" AND   T.削除区分   = " & (0).ToString())

    ' With 削除区分 fixed to 0 there is one row per name, COUNT gives its number of records and MAX
    ' gives its latest 計算日.
    sb.Append(" GROUP BY ")
    sb.Append("      T.削除区分  ")
    sb.Append("    , T.受注先名称  ")
    sb.Append(" ORDER BY ")
    sb.Append("      T.削除区分  ")
    sb.Append("    , T.受注先名称  ")

    dt = MySqlDB.SqlDB.SqlSelect(sb.ToString)

    '履歴一覧設定
    Dim updspd As FarPoint.Win.Spread.SheetView = Me.spdSheet
    ' An empty result clears the grid and returns False, which FindClick turns into the not-found
    ' message.
    If dt.Rows.Count = 0 Then
      updspd.RowCount = 0
      Return False
    End If

    ' A limit of 0 turns the prompt off; with a limit of 500 and 800 rows the user is asked first.
    ' Answering No returns True with the grid still empty from SetSpreadSheet, so no not-found
    ' message is shown.
    If MySystem.FindMessageCount <> 0 AndAlso dt.Rows.Count >= MySystem.FindMessageCount Then
      If MyMessage.MessageManager.CustomMsg( _
          "対象データが " & MySystem.FindMessageCount.ToString & " 件以上です。" & _
          Environment.NewLine & "時間を要する場合がありますが" & _
          Environment.NewLine & "処理を続行しますか　？", "確認", _
          MessageBoxButtons.YesNo, _
          MessageBoxIcon.Question, _
          MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then

        Return True

      End If
    End If


    ' Setting the count to zero before the new count clears any values from earlier rows.
    updspd.RowCount = 0
    updspd.RowCount = dt.Rows.Count

    For i As Integer = 0 To dt.Rows.Count - 1

      updspd.Cells(i, SpdCol.NAME).Value = MyUtility.clsUtil.nz(dt.Rows(i)("受注先名称"), "").ToString
      ' A count of 12 is shown as "12 件".
      updspd.Cells(i, SpdCol.CNT).Value = CInt(MyUtility.clsUtil.nz(dt.Rows(i)("件数"), 0)).ToString & " 件"
      ' The date is stored as an eight-digit number, and the mask puts in the slashes, so 12345678
      ' is shown as "1234/56/78".
      updspd.Cells(i, SpdCol.LASTYMD).Value = CInt(MyUtility.clsUtil.nz(dt.Rows(i)("最終計算日"), 0)).ToString("0000/00/00")

    Next

    ''データ取得後処理
    Me.SetFocus(spdList, 0, 0)

    'スプレッドの1行目をアクティブにする
    updspd.SetActiveCell(0, 0)

    updspd = Nothing

    Return True


  End Function

  ''' <summary>
  ''' 終了時の処理
  ''' </summary>
  ''' <remarks></remarks>
  Protected Overrides Function ProcessClose() As Boolean
    ' There is nothing to release on close, so CloseClick goes ahead whenever the user answers
    ' Yes.
    Return True
  End Function

#End Region

#Region "SpreadEvents"

  ''' <summary>
  ''' スプレッドのCellDoubleClickEventを行う
  ''' </summary>
  ''' <param name="sender">このイベントを発生させたオブジェクト</param>
  ''' <param name="e">イベントの発生元から渡された値</param>
  ''' <remarks></remarks>
  Private Sub spdList_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spdList.CellDoubleClick

    Try
      ' Double-click selects only in single-row mode and closes the form only when ProcessSelect
      ' returns True; in multiple mode it is ignored and F5 is used.
      If Param("IsMultiple").ToString = "0" Then
        If ProcessSelect() = True Then
          Me.Close()
        End If
      End If

    Catch ex As Exception
      MyMessage.MessageManager.ExceptionMsg(ex)
    Finally
    End Try

  End Sub

  ''' <summary>
  ''' スプレッドのKey DownEventを行う
  ''' </summary>
  ''' <param name="sender">このイベントを発生させたオブジェクト</param>
  ''' <param name="e">イベントの発生元から渡された値</param>
  ''' <remarks></remarks>
  Private Sub spdList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles spdList.KeyDown
    Try
      ' Enter behaves like a double-click: it works only in single-row mode and closes the form
      ' after a successful selection.
      If e.KeyCode = Keys.Enter Then
        If Param("IsMultiple").ToString = "0" Then
          If ProcessSelect() = True Then
            Me.Close()
          End If
        End If
      End If

    Catch ex As Exception
      MyMessage.MessageManager.ExceptionMsg(ex)
    Finally
    End Try

  End Sub
#End Region

End Class
