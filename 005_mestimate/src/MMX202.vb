' Imports a tab-separated estimate file into the T_PRINT table through one form. Form_Load fills
' in the input file path and the processed-file folder from mestimate.ini. View runs IsDisplay,
' which reads the whole file into _arrCsvData, and then ProcessDisplay, which shows seven fields
' of each row in the grid and turns Save on. Save runs ProcessSave, which queues an INSERT for
' each key not yet in T_PRINT and an UPDATE for every row, runs them as one command, and then
' moves the file into _DoneDir under a timestamped name. _arrCsvData is the only state that
' loading and saving share, so Save writes what the last successful View read from disk, not what
' the grid shows. ProcessDelete, ProcessPrint and ProcessMovePage do no work and return True.
Imports CommonForm
Imports CommonControl
Imports MyInfo
Imports MySqlDB
Imports MyUtility
Imports GrapeCity.Win.Editors
Imports FarPoint.Win
Imports System.Text
Imports MyMessage
Imports mPrint = MyPrintMaster.PrintMaster
Imports FormExitEventArgs = MyInfo.MyEventArgs.FormExitEventArgs
Imports DateFormatEventArgs = MyInfo.MyEventArgs.DateFormatEventArgs
Imports DateFormatCancelEventArgs = MyInfo.MyEventArgs.DateFormatCancelEventArgs

Public Class MMX202

#Region "列挙体"

    ''' <summary>
    ''' Grid column positions used with spdSheet.Cells. ProcessDisplay fills them from file fields
    ''' 0, 1, 2, 3, 10, 11 and 16, in that order. KanriNo is hidden by SetSpreadSheet and only ever
    ''' gets an empty string.
    ''' </summary>
    Public Enum SpdCol
        InputCode = 0
        Ymd = 1
        MitsumoriId = 2
        MitsumoriEda = 3
        Tokui = 4
        Hinmei = 5
        Suryo = 6
        KanriNo = 7
    End Enum

#End Region

#Region "変数"
    ''' <summary>
    ''' CSVデータ
    ''' </summary>
    ''' <remarks></remarks>
    Private _arrCsvData As New List(Of String())
    ''' <summary>
    ''' 処理済移動先フォルダ
    ''' </summary>
    ''' <remarks></remarks>
    Private _DoneDir As String = String.Empty
#End Region

#Region "Form.Load"

    ''' <summary>
    ''' The order of these calls matters. Controls and the grid are set up first. ProcessCancel then
    ''' empties the grid and focuses the file box. ChangeFuncKeyEnabled runs after that, so the keys
    ''' match the starting state. An exception from the ini reads or writes is shown through
    ''' ExceptionMsg, and the form still opens.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' ファンクションキープロパティ設定
            SetFuncKeyProperty()

            ' コントロールの初期化
            InitializeControl()

            ' 印刷処理で使用する後続フォーム閉じる メッセージ表示制御を抑制
            ProcessCancel()

            ' ファンクションキー制御
            ChangeFuncKeyEnabled()

            ' 基本フォームの初期化
            InitializeForm()

            ' btnSearch_File_Click stores the last chosen file under PATH/CSVINPUT, so the box
            ' opens with that path already filled in.
            txt_CsvFileName.InValue = clsUtil.GetIniMestimateFile("PATH", "CSVINPUT", False)

            _DoneDir = clsUtil.GetIniMestimateFile("PATH", "DONEDIR", False)
            ' If DONEDIR does not name an existing folder, a fixed folder replaces it. That
            ' replacement is written back to mestimate.ini beside the executable, so later starts
            ' read it directly and skip this branch.
            If System.IO.Directory.Exists(_DoneDir) = False Then
                _DoneDir = "C:\AnApp\"
                Dim iniName As String = Application.StartupPath & "\mestimate.ini"
                Ini.PutIniString(iniName, "PATH", "DONEDIR", _DoneDir)
            Else
                ' A configured folder without a trailing backslash gets one added. Substring
                ' cannot fail here because Directory.Exists returned True, so the path has at
                ' least one character.
                If _DoneDir.Substring(_DoneDir.Length - 1, 1) <> "\" Then
                    _DoneDir &= "\"
                End If
            End If

        Catch ex As Exception
            Call MessageManager.ExceptionMsg(ex)
        Finally
        End Try

    End Sub

#End Region

#Region "コントロール制御"

    ''' <summary>
    ''' ファンクションキー設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetFuncKeyProperty()
        ' 前ページ 非表示
        Me.FuncBackVisible = False
        ' 次ページ 非表示
        Me.FuncNextVisible = False
        ' 保存 表示
        Me.FuncSaveVisible = True
        ' 削除 非表示
        Me.FuncDeleteVisible = False
        ' 表示 有効
        Me.FuncViewVisible = True
        ' 印刷 非表示
        Me.FuncPrintVisible = False
        ' 中止 有効
        Me.FuncCancelVisible = True
        ' 閉じる 有効
        Me.FuncCloseVisible = True
    End Sub

    ''' <summary>
    ''' コントロール初期化
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeControl()
        ' 項目初期化
        Call SetControlFormat()

        ' スプレッドシートセット
        Call SetSpreadSheet()

        ' コンボボックスセット
        Call SetComboItem()

    End Sub

    ''' <summary>
    ''' コントロールの書式セット
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetControlFormat()

    End Sub

    ''' <summary>
    ''' スプレッドシートセット
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetSpreadSheet()
        ' Switches the input method editor on whenever the grid has focus.
        spdList.ImeMode = Windows.Forms.ImeMode.On
        ' 管理番号 stays in the grid as a hidden column. ProcessDisplay writes only an empty string to
        ' it, and ProcessSave never reads the grid.
        spdSheet.Columns.Item(SpdCol.KanriNo).Visible = False
    End Sub

    ''' <summary>
    ''' コンボボックスセット
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetComboItem()


    End Sub

    ''' <summary>
    ''' ファンクションキー制御
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ChangeFuncKeyEnabled()

        ' In the Display state only Save, Cancel and Close work. Otherwise View is on and Save is
        ' off. Delete is off in both branches whatever EditMode is.
        If Me.FormDisplayStatus = DisplayStatus.Display Then

            Me.FuncBackEnabled = False
            Me.FuncNextEnabled = False
            Me.FuncSaveEnabled = True
            If Me.EditMode = EditModeType.NewDataAppend Then
                Me.FuncDeleteEnabled = False
            Else
                Me.FuncDeleteEnabled = False
            End If

            Me.FuncDeleteEnabled = False
            Me.FuncViewEnabled = False
            Me.FuncPrintEnabled = False
            Me.FuncCancelEnabled = True
            Me.FuncCloseEnabled = True

        Else
            ' Outside the Display state Save is off. Saving therefore needs a successful View
            ' first, because ProcessDisplay turns Save on directly.
            Me.FuncBackEnabled = False
            Me.FuncNextEnabled = False
            Me.FuncSaveEnabled = False
            Me.FuncDeleteEnabled = False
            Me.FuncViewEnabled = True
            Me.FuncPrintEnabled = False
            Me.FuncCancelEnabled = True
            Me.FuncCloseEnabled = True
        End If
    End Sub
#End Region

#Region "コントロールイベント"
    ''' <summary>
    ''' The dialog opens on the path already in the box. A confirmed choice replaces that path and
    ''' is written to mestimate.ini under PATH/CSVINPUT, which Form_Load reads on the next start.
    ''' Cancelling the dialog leaves the box and the ini unchanged. Picking a file does not load it;
    ''' View does that.
    ''' </summary>
    Private Sub btnSearch_File_Click(sender As Object, e As EventArgs) Handles btnSearch_File.Click
        Dim dlg As New System.Windows.Forms.OpenFileDialog
        dlg.FileName = txt_CsvFileName.OutValue
        dlg.Title = "TSVﾌｧｲﾙ"
        ' In a Filter string the text before the bar is the label and the text after it is the
        ' pattern. The list therefore shows every file while the label reads *.tsv.
        dlg.Filter = "*.tsv|*.*"
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            txt_CsvFileName.InValue = dlg.FileName
            Dim iniName As String = Application.StartupPath & "\mestimate.ini"
            Ini.PutIniString(iniName, "PATH", "CSVINPUT", txt_CsvFileName.OutValue)
        End If
    End Sub

#End Region

#Region "業務処理"

    ''' <summary>
    ''' 前ページボタン押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function BackPageClick() As Boolean

        ' The back key is hidden and disabled on this form, and ProcessMovePage returns True
        ' without moving. If an exception occurs, its message is shown and the method falls
        ' through to return True.
        Try

            Return Me.ProcessMovePage(PageMoveType.BackPage)

        Catch ex As Exception
            Call MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 次ページボタン押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function NextPageClick() As Boolean

        Try

            ' Same as BackPageClick for the forward direction. There is no paging, so the result
            ' is always True.
            Return Me.ProcessMovePage(PageMoveType.NextPage)

        Catch ex As Exception
            Call MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 保存ボタン押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function SaveClick() As Boolean

        ' IsSavable always returns True, so the only gate is the confirmation. Answering anything
        ' but Yes returns False and touches neither the database nor the file. Exceptions thrown
        ' inside ProcessSave are caught here, shown, and end in a return of True. Examples are a
        ' row with too few fields, a key that does not convert to an integer, or a failed file
        ' move.
        Try

            ' 保存可情報チェック
            If Not Me.IsSavable Then
                Return False
            End If

            Dim ret As DialogResult = MessageManager.ComfirmeMsg(MessageManager.MsgType.Save)

            ' 保存メッセージ
            If ret = Windows.Forms.DialogResult.Yes Then
                Return Me.ProcessSave()
            End If

            Return False

        Catch ex As Exception
            Call MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 削除ボタン押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function DeleteClick() As Boolean

        ' The delete key is hidden and disabled. IsDeletable and ProcessDelete both return True,
        ' so even a confirmed delete changes no data.
        Try

            ' 削除可情報チェック
            If Not Me.IsDeletable Then
                Return False
            End If

            ' 削除メッセージ
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Delete) = Windows.Forms.DialogResult.Yes Then
                Return Me.ProcessDelete()
            End If

            Return False

        Catch ex As Exception
            Call MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 表示ボタン押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ViewClick() As Boolean

        ' IsDisplay does more than check. It reads the whole file into _arrCsvData, so
        ' ProcessDisplay always works from a fresh read. If parsing throws partway, _arrCsvData
        ' holds only the rows read so far, while the grid still shows the previous load.
        Try

            ' 表示可能情報チェック
            If Not Me.IsDisplay Then
                Return False
            End If

            ' 表示処理
            Return Me.ProcessDisplay()

        Catch ex As Exception
            Call MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function


    ''' <summary>
    ''' 印刷ボタン押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function PrintClick() As Boolean

        ' Print is hidden and disabled. This returns True without printing and without calling
        ' ProcessPrint.
        Return True

    End Function

    ''' <summary>
    ''' 中止ボタン押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function CancelClick() As Boolean

        ' The confirmation makes its second button the default, so pressing Enter does not pick
        ' the first button. A Yes runs ProcessCancel, which empties the grid and focuses the file
        ' box.
        Try

            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Cancel, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Return Me.ProcessCancel()
            Else

                ' When the user declines, focus returns to the file box if it is enabled and to
                ' the grid otherwise. False is returned so the caller treats the cancel as not
                ' done.
                If txt_CsvFileName.Enabled Then
                    txt_CsvFileName.Focus()
                Else
                    spdList.Focus()
                End If
                Return False

            End If

        Catch ex As Exception
            Call MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 閉じるボタン押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function CloseClick() As Boolean

        ' A confirmed close returns the result of ProcessClose, which only brings the main menu
        ' forward and reports True. A declined close returns False.
        Try

            ' 基本フォーム閉じる確認メッセージ
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Close) = Windows.Forms.DialogResult.Yes Then
                Return Me.ProcessClose()
            Else
                Return False

            End If

        Catch ex As Exception
            Call MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 表示処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function Display() As Boolean

        ' Same steps as ViewClick: IsDisplay loads the file into _arrCsvData, then ProcessDisplay
        ' fills the grid from it. An exception in either step is shown and the method returns
        ' True.
        Try

            ' 表示可能情報チェック
            If Not Me.IsDisplay Then
                Return False
            End If

            ' 表示処理
            Return Me.ProcessDisplay()

        Catch ex As Exception
            Call MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 表示可能情報チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsDisplay() As Boolean
        ' The empty box is tested before existence, so each case gets its own message and focus
        ' goes back to the box. Nothing loaded earlier is cleared on these failures.
        If txt_CsvFileName.TextLength = 0 Then
            MessageManager.ErrorMsg("取込ファイルを入力してください。")
            SetErrorFocus(txt_CsvFileName)
            Return False
        End If

        ' File.Exists returns False for a folder path and for a path the process cannot see. Both
        ' are reported as a missing file.
        If System.IO.File.Exists(clsUtil.nz(txt_CsvFileName.OutValue(), "").ToString) = False Then
            MessageManager.ErrorMsg("取込ファイルが存在しません。")
            SetErrorFocus(txt_CsvFileName)
            Return False
        End If

        ' The list is cleared only after both checks pass, so a rejected path leaves the
        ' previously loaded rows in _arrCsvData.
        _arrCsvData.Clear()

        Dim strFilePath As String = clsUtil.nz(txt_CsvFileName.OutValue(), "").ToString
        ' Code page 932 is the Windows Japanese Shift-JIS encoding. The file must be in that
        ' encoding for names and comments to come through correctly.
        Dim objCsvRead As New FileIO.TextFieldParser(strFilePath, System.Text.Encoding.GetEncoding(932))
        Dim arr() As String

        '区切り文字を設定
        objCsvRead.TextFieldType = FileIO.FieldType.Delimited
        ' Only tabs split fields, so commas inside a value stay part of that field.
        objCsvRead.Delimiters = New String() {vbTab}

        '" " の文字列内を除外する場合に指定
        objCsvRead.HasFieldsEnclosedInQuotes = True

        '要素の前後に空白を読み込む場合に指定
        objCsvRead.TrimWhiteSpace = False '(前後空白(スペース)あり)

        ' Each line read becomes one String() whose length is that line's own field count, and
        ' blank lines are skipped by TextFieldParser. The first line is not treated specially, so
        ' a header line would be loaded as data.
        While Not objCsvRead.EndOfData
            '1行読み込み（行を分解してArray（配列）に設定）
            arr = objCsvRead.ReadFields

            ' ＣＳＶデータを配列に格納
            _arrCsvData.Add(arr)

        End While

        '閉じる
        objCsvRead.Close()


        ' Returns True even for a file with no data lines. ProcessDisplay then shows an empty
        ' grid, and ProcessSave has no rows to queue.
        Return True

    End Function

    ''' <summary>
    ''' 保存可能情報チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsSavable() As Boolean

        ' No check is made, so Save always reaches its confirmation message.
        Return True

    End Function

    ''' <summary>
    ''' 削除可能情報チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsDeletable() As Boolean

        ' No check is made, so Delete always reaches its confirmation.
        Return True

    End Function

    ''' <summary>
    ''' 印刷可能情報チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsPrintable() As Boolean

        ' Not called by PrintClick on this form.
        Return True

    End Function

    ''' <summary>
    ''' 表示処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessDisplay() As Boolean

        ' Setting RowCount to zero before the new count discards every cell of the previous load.
        ' Values from a longer earlier file therefore do not remain below the new rows.
        spdSheet.RowCount = 0

        spdSheet.RowCount = _arrCsvData.Count

        ' These four holders are reset inside the loop for each row, so one row's values never
        ' carry into the next.
        Dim strTan1Su As String = String.Empty
        Dim strLot1Su As String = String.Empty
        Dim strLot2Su As String = String.Empty
        Dim strLot3Su As String = String.Empty


        ' Only fields 0 to 3, 10, 11 and 16 are read here, so each row needs at least 17 fields. A
        ' shorter row throws an index error that ends the loop and is reported by the caller's
        ' catch. Rows before it are filled, and later rows stay blank. Edits typed into the grid
        ' are not written back to _arrCsvData.
        For i As Integer = 0 To _arrCsvData.Count - 1

            Dim strTanto_Cd As String = String.Empty
            Dim strBunrui As String = String.Empty
            Dim c_StrDate As String = String.Empty

            strTan1Su = String.Empty
            strLot1Su = String.Empty
            strLot2Su = String.Empty
            strLot3Su = String.Empty
            Dim c_strName As String = String.Empty


            ' 入力者
            strTanto_Cd = _arrCsvData(i)(0)
            ' 計算日
            strBunrui = _arrCsvData(i)(1)
            ' 見積ＩＤ
            c_StrDate = _arrCsvData(i)(2)
            ' 見積ＩＤ枝番
            strTan1Su = _arrCsvData(i)(3)

            ' 受注元
            strLot1Su = _arrCsvData(i)(10)

            ' 受注品名
            strLot2Su = _arrCsvData(i)(11)

            ' 受注数量
            strLot3Su = _arrCsvData(i)(16)

            '' 社員名取得
            c_strName = SqlGet.社員名称取得(CInt(clsUtil.nz(strTanto_Cd, 0)), "")
            ' Field 0 is converted to an integer for the staff-name lookup, so a non-numeric code
            ' throws. The visible cell holds the looked-up name, while its Tag keeps the raw code
            ' from the file.
            spdSheet.Cells(i, SpdCol.InputCode).Value = c_strName
            ' 社員コード

            spdSheet.Cells(i, SpdCol.InputCode).Tag = strTanto_Cd

            '' 元号付き日付文字列に変換
            c_strName = MyDateTime.Format(CLng(clsUtil.nz(strBunrui, 0)).ToString.Trim, MySystem.Daykbn, False, "YMD", True, False)
            ' Field 1 goes through CLng before formatting, so it must be a whole number. The
            ' replacements shorten the era date: a result of 平成30年5月1日 becomes H30.5.1. Only 平成 is
            ' abbreviated; any other era keeps its name but still gets the dot separators.
            c_strName = c_strName.Replace("平成", "H")
            c_strName = c_strName.Replace("年", ".")
            c_strName = c_strName.Replace("月", ".")
            c_strName = c_strName.Replace("日", "")

            ' 計算日
            spdSheet.Cells(i, SpdCol.Ymd).Value = c_strName
            ' 見積ＩＤ
            spdSheet.Cells(i, SpdCol.MitsumoriId).Value = c_StrDate
            ' 見積ＩＤ枝番
            spdSheet.Cells(i, SpdCol.MitsumoriEda).Value = strTan1Su
            ' 受注先
            spdSheet.Cells(i, SpdCol.Tokui).Value = strLot1Su
            ' 受注品名
            spdSheet.Cells(i, SpdCol.Hinmei).Value = strLot2Su
            ' 受注数量
            spdSheet.Cells(i, SpdCol.Suryo).Value = CDec(clsUtil.nz(strLot3Su, 0)).ToString("#,0")
            ' 管理番号
            spdSheet.Cells(i, SpdCol.KanriNo).Value = String.Empty


        Next

        ' Switching to DataEdit and setting the keys here gives the layout that
        ' ChangeFuncKeyEnabled uses for the Display state: View off and Save on. This is what
        ' makes SaveClick reachable after a load.
        Me.EditMode = EditModeType.DataEdit

        FuncViewEnabled = False
        FuncSaveEnabled = True

        Return True

    End Function

    ''' <summary>
    ''' ページ移動処理
    ''' </summary>
    ''' <param name="move">ページ移動区分</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessMovePage(ByVal move As PageMoveType) As Boolean

        ' No paging on this form: returns True for either direction.
        Return True

    End Function

    ''' <summary>
    ''' SQL文字列値のエスケープ
    ''' </summary>
    ''' <param name="value">値</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SqlEsc(ByVal value As Object) As String
        ' Doubles every single quote so the value can sit inside a quoted SQL literal, so it's
        ' becomes it''s. Nothing becomes an empty string, and any other object is turned into text
        ' with ToString first.
        If value Is Nothing Then
            Return String.Empty
        End If
        Return value.ToString.Replace("'", "''")
    End Function

    ''' <summary>
    ''' 保存処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessSave() As Boolean


        ' Every INSERT and UPDATE for the file is only queued on this one command, and nothing
        ' reaches T_PRINT until Execute below runs. An exception while building any row therefore
        ' stops the save before a single statement runs.
        Dim cmd As MySqlDB.SqlserCommand = MySqlDB.SqlDB.GetCommand()
        Dim dt As DataTable
        Dim sql As New StringBuilder

        Dim wheres As New List(Of String) ' Where条件 List

        Dim strTanto_Cd As String = String.Empty
        Dim strBunrui As String = String.Empty
        Dim c_StrDate As String = String.Empty
        Dim strCnt As String = String.Empty


        ' For each file row the key is fields 0 to 3. Fields 0, 1 and 3 are integers and field 2
        ' is quoted text. For example, fields 12, 5, A'1 and 2 give 入力者 = 12, 計算日 = 5, 見積ＩＤ =
        ' 'A''1' and 見積ＩＤ枝番 = 2.
        For i As Integer = 0 To _arrCsvData.Count - 1

            strTanto_Cd = _arrCsvData(i)(0) ' 入力者
            strBunrui = _arrCsvData(i)(1) ' 計算日
            c_StrDate = _arrCsvData(i)(2) ' 見積ＩＤ
            strCnt = _arrCsvData(i)(3) ' 見積ＩＤ枝番

            '' プライマリーキーをセット
            wheres.Clear()
            wheres.Add(String.Concat("入力者 = ", CInt(clsUtil.nz(strTanto_Cd, 0)).ToString))
            ' 計算日 goes through CInt here, although the display used CLng. A value above
            ' 2,147,483,647 therefore displays but makes the save throw an overflow.
            wheres.Add(String.Concat("計算日 = ", CInt(clsUtil.nz(strBunrui, 0)).ToString))
            wheres.Add(String.Concat("見積ＩＤ = '", SqlEsc(clsUtil.nz(c_StrDate, "")), "'"))
            wheres.Add(String.Concat("見積ＩＤ枝番 = ", CInt(clsUtil.nz(strCnt, 0)).ToString))

            ' The lookup runs now, before any queued statement executes, so it sees T_PRINT as it
            ' was before this save. If the file holds the same key twice, both rows find no record
            ' and both queue an INSERT.
            dt = SqlGet.印刷伝票テーブル(wheres, Nothing)

            ' An INSERT is queued only for a key not yet in T_PRINT. It carries just the key, zero
            ' for CSV最終出力日 and CSV回数, and a new 管理番号. The UPDATE queued next fills every other
            ' column, so the INSERT must stay ahead of it in the command.
            If dt.Rows.Count = 0 Then

                sql.Length = 0
                sql.Append(" INSERT INTO T_PRINT (入力者, 計算日,見積ＩＤ,見積ＩＤ枝番,CSV最終出力日,CSV回数,管理番号 )")
                sql.Append(" VALUES ( ")
                sql.Append("  " & CInt(clsUtil.nz(strTanto_Cd, 0)).ToString)
                sql.Append(" ," & CInt(clsUtil.nz(strBunrui, 0)).ToString)
                sql.Append(" ,'" & SqlEsc(clsUtil.nz(c_StrDate, "")) & "'")
                sql.Append(" ," & CInt(clsUtil.nz(strCnt, 0)).ToString)
                sql.Append(" ,0")
                sql.Append(" ,0")
                ' The management number is worked out by the database when this statement runs,
                ' from the largest value then in T_PRINT (1 on an empty table), not from anything
                ' in the file.
                sql.Append(" ,(SELECT COALESCE(MAX(管理番号),0) + 1 FROM T_PRINT)")
                sql.Append(" ) ")
                cmd.AddQuery(sql.ToString)

            End If

            ' Update文は、ヘッダー部、明細行ともに行う
            sql.Length = 0
            ' The UPDATE is queued for every row, new or existing, and overwrites the imported
            ' columns with the file's values. Importing the same key again replaces its earlier
            ' data instead of adding a record.
            sql.Append(" UPDATE T_PRINT")
            sql.Append(" SET")
            ' Whatever 削除区分 held before, each import resets it to 0 for the keys in the file.
            sql.Append("     削除区分 = " & "0")
            ' 更新端末 comes from UserInfo.SvMyName. 更新日時 is the local time as fourteen digits, year
            ' through second, taken when this statement is built rather than when the command
            ' runs.
            sql.Append("    ,更新端末 = '" & UserInfo.SvMyName & "'")
            sql.Append("    ,更新日時 = '" & Now.ToString("yyyyMMddHHmmss") & "'")

            ' From here each file field from index 4 to 308 goes, in order, to one column as a
            ' quoted string, with single quotes doubled by SqlEsc. Every row must have at least
            ' 309 fields, or an index error stops the save before anything runs. TKNAME, SHNAME
            ' and SURYO_ATAI take fields 10, 11 and 16, the same values shown in the Tokui, Hinmei
            ' and Suryo grid columns.
            sql.Append("    ,TKCODE =     '" & SqlEsc(_arrCsvData(i)(4)) & "'")
            sql.Append("    ,SHCODE =     '" & SqlEsc(_arrCsvData(i)(5)) & "'")
            sql.Append("    ,JU_COM =     '" & SqlEsc(_arrCsvData(i)(6)) & "'")
            sql.Append("    ,INPUT_CODE = '" & SqlEsc(_arrCsvData(i)(7)) & "'")
            sql.Append("    ,TNCODE =     '" & SqlEsc(_arrCsvData(i)(8)) & "'")
            sql.Append("    ,TKCODE_PAR = '" & SqlEsc(_arrCsvData(i)(9)) & "'")
            sql.Append("    ,TKNAME =     '" & SqlEsc(_arrCsvData(i)(10)) & "'")
            sql.Append("    ,SHNAME =     '" & SqlEsc(_arrCsvData(i)(11)) & "'")
            sql.Append("    ,HACCHU_BI =  '" & SqlEsc(_arrCsvData(i)(12)) & "'")
            sql.Append("    ,NOKI =       '" & SqlEsc(_arrCsvData(i)(13)) & "'")
            sql.Append("    ,NOKI_COM =        '" & SqlEsc(_arrCsvData(i)(14)) & "'")
            sql.Append("    ,SURYO_COM =       '" & SqlEsc(_arrCsvData(i)(15)) & "'")
            sql.Append("    ,SURYO_ATAI =      '" & SqlEsc(_arrCsvData(i)(16)) & "'")
            sql.Append("    ,TANKA =           '" & SqlEsc(_arrCsvData(i)(17)) & "'")
            sql.Append("    ,SHIAGARI_SUNPOU = '" & SqlEsc(_arrCsvData(i)(18)) & "'")
            sql.Append("    ,KAMI_CODE1  =     '" & SqlEsc(_arrCsvData(i)(19)) & "'")
            sql.Append("    ,KAMI_NAME1  =     '" & SqlEsc(_arrCsvData(i)(20)) & "'")
            sql.Append("    ,KAMI_CODE2  =     '" & SqlEsc(_arrCsvData(i)(21)) & "'")
            sql.Append("    ,KAMI_NAME2  =     '" & SqlEsc(_arrCsvData(i)(22)) & "'")
            sql.Append("    ,SUNPOU_CODE1 =    '" & SqlEsc(_arrCsvData(i)(23)) & "'")
            sql.Append("    ,SUNPOU_NAME1 =       '" & SqlEsc(_arrCsvData(i)(24)) & "'")
            sql.Append("    ,SUNPOU_CODE2 =       '" & SqlEsc(_arrCsvData(i)(25)) & "'")
            sql.Append("    ,SUNPOU_NAME2 =       '" & SqlEsc(_arrCsvData(i)(26)) & "'")
            sql.Append("    ,TOSHI_MAISU1 =       '" & SqlEsc(_arrCsvData(i)(27)) & "'")
            sql.Append("    ,TOSHI_MAISU1_COM =   '" & SqlEsc(_arrCsvData(i)(28)) & "'")
            sql.Append("    ,TOSHI_MAISU2 =       '" & SqlEsc(_arrCsvData(i)(29)) & "'")
            sql.Append("    ,TOSHI_MAISU2_COM =   '" & SqlEsc(_arrCsvData(i)(30)) & "'")
            sql.Append("    ,YOSHI_NYUKA_BI =     '" & SqlEsc(_arrCsvData(i)(31)) & "'")
            sql.Append("    ,YOSHI_NYUKA_BI_COM = '" & SqlEsc(_arrCsvData(i)(32)) & "'")
            sql.Append("    ,AFTER_J_SELECT =     '" & SqlEsc(_arrCsvData(i)(33)) & "'")
            sql.Append("    ,AFTER_J_DANSAI = '" & SqlEsc(_arrCsvData(i)(34)) & "'")
            sql.Append("    ,AFTER_J_COM =    '" & SqlEsc(_arrCsvData(i)(35)) & "'")
            sql.Append("    ,AFTER_F_SELECT = '" & SqlEsc(_arrCsvData(i)(36)) & "'")
            sql.Append("    ,AFTER_F_ETC =    '" & SqlEsc(_arrCsvData(i)(37)) & "'")
            sql.Append("    ,AFTER_F_KBN1 =   '" & SqlEsc(_arrCsvData(i)(38)) & "'")
            sql.Append("    ,AFTER_F_KBN2 =   '" & SqlEsc(_arrCsvData(i)(39)) & "'")
            sql.Append("    ,AFTER_F_KBN3 =   '" & SqlEsc(_arrCsvData(i)(40)) & "'")
            sql.Append("    ,AFTER_F_COM =    '" & SqlEsc(_arrCsvData(i)(41)) & "'")
            sql.Append("    ,AFTER_T_SELECT = '" & SqlEsc(_arrCsvData(i)(42)) & "'")
            sql.Append("    ,AFTER_T_ETC =    '" & SqlEsc(_arrCsvData(i)(43)) & "'")
            sql.Append("    ,AFTER_T_KBN1 =      '" & SqlEsc(_arrCsvData(i)(44)) & "'")
            sql.Append("    ,AFTER_T_KBN2 =      '" & SqlEsc(_arrCsvData(i)(45)) & "'")
            sql.Append("    ,AFTER_T_KBN2_AUTO = '" & SqlEsc(_arrCsvData(i)(46)) & "'")
            sql.Append("    ,AFTER_T_COM =       '" & SqlEsc(_arrCsvData(i)(47)) & "'")
            sql.Append("    ,AFTER_D_SELECT =    '" & SqlEsc(_arrCsvData(i)(48)) & "'")
            sql.Append("    ,AFTER_D_ETC =       '" & SqlEsc(_arrCsvData(i)(49)) & "'")
            sql.Append("    ,AFTER_D_KBN1 =      '" & SqlEsc(_arrCsvData(i)(50)) & "'")
            sql.Append("    ,AFTER_D_KBN2 =      '" & SqlEsc(_arrCsvData(i)(51)) & "'")
            sql.Append("    ,AFTER_D_KBN3 =      '" & SqlEsc(_arrCsvData(i)(52)) & "'")
            sql.Append("    ,AFTER_D_KBN4 =      '" & SqlEsc(_arrCsvData(i)(53)) & "'")
            sql.Append("    ,AFTER_D_KBN5 =   '" & SqlEsc(_arrCsvData(i)(54)) & "'")
            sql.Append("    ,AFTER_D_KBN6 =   '" & SqlEsc(_arrCsvData(i)(55)) & "'")
            sql.Append("    ,AFTER_D_COM =    '" & SqlEsc(_arrCsvData(i)(56)) & "'")
            sql.Append("    ,AFTER_X_SELECT = '" & SqlEsc(_arrCsvData(i)(57)) & "'")
            sql.Append("    ,AFTER_X_COM =    '" & SqlEsc(_arrCsvData(i)(58)) & "'")
            sql.Append("    ,TOM_KBN1 =       '" & SqlEsc(_arrCsvData(i)(59)) & "'")
            sql.Append("    ,TOM_KBN2 =       '" & SqlEsc(_arrCsvData(i)(60)) & "'")
            sql.Append("    ,TOM_KBN3 =       '" & SqlEsc(_arrCsvData(i)(61)) & "'")
            sql.Append("    ,TOM_KBN4 =       '" & SqlEsc(_arrCsvData(i)(62)) & "'")
            sql.Append("    ,KESSOKU_SU1 =    '" & SqlEsc(_arrCsvData(i)(63)) & "'")
            sql.Append("    ,KESSOKU_SU2 =    '" & SqlEsc(_arrCsvData(i)(64)) & "'")
            sql.Append("    ,TANI =           '" & SqlEsc(_arrCsvData(i)(65)) & "'")
            sql.Append("    ,SHIAGARI_MIHON = '" & SqlEsc(_arrCsvData(i)(66)) & "'")
            sql.Append("    ,M_SHCODE1 =      '" & SqlEsc(_arrCsvData(i)(67)) & "'")
            sql.Append("    ,M_SHCODE2 =      '" & SqlEsc(_arrCsvData(i)(68)) & "'")
            sql.Append("    ,M_SHCODE3 =      '" & SqlEsc(_arrCsvData(i)(69)) & "'")
            sql.Append("    ,M_SHCODE4 =      '" & SqlEsc(_arrCsvData(i)(70)) & "'")
            sql.Append("    ,M_SHCODE5 =      '" & SqlEsc(_arrCsvData(i)(71)) & "'")
            sql.Append("    ,M_SHCODE6 =      '" & SqlEsc(_arrCsvData(i)(72)) & "'")
            sql.Append("    ,CS_INFO1 =       '" & SqlEsc(_arrCsvData(i)(73)) & "'")
            sql.Append("    ,CS_INFO2 =         '" & SqlEsc(_arrCsvData(i)(74)) & "'")
            sql.Append("    ,CS_INFO3 =         '" & SqlEsc(_arrCsvData(i)(75)) & "'")
            sql.Append("    ,CS_INFO4 =         '" & SqlEsc(_arrCsvData(i)(76)) & "'")
            sql.Append("    ,CS_INFO5 =         '" & SqlEsc(_arrCsvData(i)(77)) & "'")
            sql.Append("    ,PALET =            '" & SqlEsc(_arrCsvData(i)(78)) & "'")
            sql.Append("    ,YAKITSUKE_SUNPOU = '" & SqlEsc(_arrCsvData(i)(79)) & "'")
            sql.Append("    ,SAPPAN_KBN =       '" & SqlEsc(_arrCsvData(i)(80)) & "'")
            sql.Append("    ,YAKITSUKE_KBN =    '" & SqlEsc(_arrCsvData(i)(81)) & "'")
            sql.Append("    ,YAKITSUKE_COM =    '" & SqlEsc(_arrCsvData(i)(82)) & "'")
            sql.Append("    ,YAKITSUKE_HAN =    '" & SqlEsc(_arrCsvData(i)(83)) & "'")
            sql.Append("    ,SHIAGE_YOTEI_BI =     '" & SqlEsc(_arrCsvData(i)(84)) & "'")
            sql.Append("    ,SHIAGE_YOTEI_BI_COM = '" & SqlEsc(_arrCsvData(i)(85)) & "'")
            sql.Append("    ,OKIBAN =              '" & SqlEsc(_arrCsvData(i)(86)) & "'")
            sql.Append("    ,YAKITSUKE_HOHOU =     '" & SqlEsc(_arrCsvData(i)(87)) & "'")
            sql.Append("    ,YAKITSUKE_HOHOU1 =    '" & SqlEsc(_arrCsvData(i)(88)) & "'")
            sql.Append("    ,YAKITSUKE_HOHOU2 =    '" & SqlEsc(_arrCsvData(i)(89)) & "'")
            sql.Append("    ,YAKITSUKE_HOHOU3 =    '" & SqlEsc(_arrCsvData(i)(90)) & "'")
            sql.Append("    ,YAKITSUKE_HOHOU4 =    '" & SqlEsc(_arrCsvData(i)(91)) & "'")
            sql.Append("    ,OMOTE_KAISATSU =      '" & SqlEsc(_arrCsvData(i)(92)) & "'")
            sql.Append("    ,OMOTE_COLOR =         '" & SqlEsc(_arrCsvData(i)(93)) & "'")
            sql.Append("    ,OMOTE_COLOR_COM = '" & SqlEsc(_arrCsvData(i)(94)) & "'")
            sql.Append("    ,URA_KAISATSU =    '" & SqlEsc(_arrCsvData(i)(95)) & "'")
            sql.Append("    ,URA_COLOR =       '" & SqlEsc(_arrCsvData(i)(96)) & "'")
            sql.Append("    ,URA_COLOR_COM =   '" & SqlEsc(_arrCsvData(i)(97)) & "'")
            sql.Append("    ,BIKO1 =           '" & SqlEsc(_arrCsvData(i)(98)) & "'")
            sql.Append("    ,BIKO2 =           '" & SqlEsc(_arrCsvData(i)(99)) & "'")
            sql.Append("    ,BIKO3 =           '" & SqlEsc(_arrCsvData(i)(100)) & "'")
            sql.Append("    ,BIKO4 =           '" & SqlEsc(_arrCsvData(i)(101)) & "'")
            sql.Append("    ,BIKO5 =           '" & SqlEsc(_arrCsvData(i)(102)) & "'")
            sql.Append("    ,BIKO6 =           '" & SqlEsc(_arrCsvData(i)(103)) & "'")
            sql.Append("    ,BIKO7 =       '" & SqlEsc(_arrCsvData(i)(104)) & "'")
            sql.Append("    ,BIKO8 =       '" & SqlEsc(_arrCsvData(i)(105)) & "'")
            sql.Append("    ,BIKO9 =       '" & SqlEsc(_arrCsvData(i)(106)) & "'")
            sql.Append("    ,BIKO10 =      '" & SqlEsc(_arrCsvData(i)(107)) & "'")
            sql.Append("    ,PRUP_BI =     '" & SqlEsc(_arrCsvData(i)(108)) & "'")
            sql.Append("    ,PRUP_COM =    '" & SqlEsc(_arrCsvData(i)(109)) & "'")
            sql.Append("    ,KOTEI1_CODE = '" & SqlEsc(_arrCsvData(i)(110)) & "'")
            sql.Append("    ,KOTEI1_NAME = '" & SqlEsc(_arrCsvData(i)(111)) & "'")
            sql.Append("    ,KOTEI1_BI =   '" & SqlEsc(_arrCsvData(i)(112)) & "'")
            sql.Append("    ,KOTEI1_COM =  '" & SqlEsc(_arrCsvData(i)(113)) & "'")
            sql.Append("    ,KOTEI2_CODE = '" & SqlEsc(_arrCsvData(i)(114)) & "'")
            sql.Append("    ,KOTEI2_NAME = '" & SqlEsc(_arrCsvData(i)(115)) & "'")
            sql.Append("    ,KOTEI2_BI =   '" & SqlEsc(_arrCsvData(i)(116)) & "'")
            sql.Append("    ,KOTEI2_COM =  '" & SqlEsc(_arrCsvData(i)(117)) & "'")
            sql.Append("    ,KOTEI3_CODE = '" & SqlEsc(_arrCsvData(i)(118)) & "'")
            sql.Append("    ,KOTEI3_NAME = '" & SqlEsc(_arrCsvData(i)(119)) & "'")
            sql.Append("    ,KOTEI3_BI =   '" & SqlEsc(_arrCsvData(i)(120)) & "'")
            sql.Append("    ,KOTEI3_COM =  '" & SqlEsc(_arrCsvData(i)(121)) & "'")
            sql.Append("    ,KOTEI4_CODE = '" & SqlEsc(_arrCsvData(i)(122)) & "'")
            sql.Append("    ,KOTEI4_NAME = '" & SqlEsc(_arrCsvData(i)(123)) & "'")
            sql.Append("    ,KOTEI4_BI =   '" & SqlEsc(_arrCsvData(i)(124)) & "'")
            sql.Append("    ,KOTEI4_COM =  '" & SqlEsc(_arrCsvData(i)(125)) & "'")
            sql.Append("    ,KOTEI5_CODE = '" & SqlEsc(_arrCsvData(i)(126)) & "'")
            sql.Append("    ,KOTEI5_NAME = '" & SqlEsc(_arrCsvData(i)(127)) & "'")
            sql.Append("    ,KOTEI5_BI =   '" & SqlEsc(_arrCsvData(i)(128)) & "'")
            sql.Append("    ,KOTEI5_COM =  '" & SqlEsc(_arrCsvData(i)(129)) & "'")
            sql.Append("    ,KOTEI6_CODE = '" & SqlEsc(_arrCsvData(i)(130)) & "'")
            sql.Append("    ,KOTEI6_NAME = '" & SqlEsc(_arrCsvData(i)(131)) & "'")
            sql.Append("    ,KOTEI6_BI =   '" & SqlEsc(_arrCsvData(i)(132)) & "'")
            sql.Append("    ,KOTEI6_COM =  '" & SqlEsc(_arrCsvData(i)(133)) & "'")
            sql.Append("    ,NOHIN_BI =         '" & SqlEsc(_arrCsvData(i)(134)) & "'")
            sql.Append("    ,NOHIN_COM =        '" & SqlEsc(_arrCsvData(i)(135)) & "'")
            sql.Append("    ,NOHIN_BASYO =      '" & SqlEsc(_arrCsvData(i)(136)) & "'")
            sql.Append("    ,NOHIN_BASYO_NAME = '" & SqlEsc(_arrCsvData(i)(137)) & "'")
            sql.Append("    ,LOT1_SURYO =       '" & SqlEsc(_arrCsvData(i)(138)) & "'")
            sql.Append("    ,LOT1_TANKA =       '" & SqlEsc(_arrCsvData(i)(139)) & "'")
            sql.Append("    ,LOT2_SURYO =       '" & SqlEsc(_arrCsvData(i)(140)) & "'")
            sql.Append("    ,LOT2_TANKA =       '" & SqlEsc(_arrCsvData(i)(141)) & "'")
            sql.Append("    ,LOT3_SURYO =       '" & SqlEsc(_arrCsvData(i)(142)) & "'")
            sql.Append("    ,LOT3_TANKA =       '" & SqlEsc(_arrCsvData(i)(143)) & "'")
            sql.Append("    ,BETU_SEIKYU =  '" & SqlEsc(_arrCsvData(i)(144)) & "'")
            sql.Append("    ,BETSU1_CODE =  '" & SqlEsc(_arrCsvData(i)(145)) & "'")
            sql.Append("    ,BETSU1_NAME =  '" & SqlEsc(_arrCsvData(i)(146)) & "'")
            sql.Append("    ,BETSU1_GENKA = '" & SqlEsc(_arrCsvData(i)(147)) & "'")
            sql.Append("    ,BETSU1_BAIKA = '" & SqlEsc(_arrCsvData(i)(148)) & "'")
            sql.Append("    ,BETSU2_CODE =  '" & SqlEsc(_arrCsvData(i)(149)) & "'")
            sql.Append("    ,BETSU2_NAME =  '" & SqlEsc(_arrCsvData(i)(150)) & "'")
            sql.Append("    ,BETSU2_GENKA = '" & SqlEsc(_arrCsvData(i)(151)) & "'")
            sql.Append("    ,BETSU2_BAIKA = '" & SqlEsc(_arrCsvData(i)(152)) & "'")
            sql.Append("    ,BETSU3_CODE =  '" & SqlEsc(_arrCsvData(i)(153)) & "'")
            sql.Append("    ,BETSU3_NAME =  '" & SqlEsc(_arrCsvData(i)(154)) & "'")
            sql.Append("    ,BETSU3_GENKA = '" & SqlEsc(_arrCsvData(i)(155)) & "'")
            sql.Append("    ,BETSU3_BAIKA = '" & SqlEsc(_arrCsvData(i)(156)) & "'")
            sql.Append("    ,BETSU4_CODE =  '" & SqlEsc(_arrCsvData(i)(157)) & "'")
            sql.Append("    ,BETSU4_NAME =  '" & SqlEsc(_arrCsvData(i)(158)) & "'")
            sql.Append("    ,BETSU4_GENKA = '" & SqlEsc(_arrCsvData(i)(159)) & "'")
            sql.Append("    ,BETSU4_BAIKA = '" & SqlEsc(_arrCsvData(i)(160)) & "'")
            sql.Append("    ,BETSU5_CODE =  '" & SqlEsc(_arrCsvData(i)(161)) & "'")
            sql.Append("    ,BETSU5_NAME =  '" & SqlEsc(_arrCsvData(i)(162)) & "'")
            sql.Append("    ,BETSU5_GENKA = '" & SqlEsc(_arrCsvData(i)(163)) & "'")
            sql.Append("    ,BETSU5_BAIKA =  '" & SqlEsc(_arrCsvData(i)(164)) & "'")
            sql.Append("    ,BETSU6_TEKIYO = '" & SqlEsc(_arrCsvData(i)(165)) & "'")
            sql.Append("    ,BETSU6_CODE =   '" & SqlEsc(_arrCsvData(i)(166)) & "'")
            sql.Append("    ,BETSU6_NAME =   '" & SqlEsc(_arrCsvData(i)(167)) & "'")
            sql.Append("    ,BETSU6_GENKA =  '" & SqlEsc(_arrCsvData(i)(168)) & "'")
            sql.Append("    ,BETSU6_BAIKA =  '" & SqlEsc(_arrCsvData(i)(169)) & "'")
            sql.Append("    ,BETSU7_TEKIYO = '" & SqlEsc(_arrCsvData(i)(170)) & "'")
            sql.Append("    ,BETSU7_CODE =   '" & SqlEsc(_arrCsvData(i)(171)) & "'")
            sql.Append("    ,BETSU7_NAME =   '" & SqlEsc(_arrCsvData(i)(172)) & "'")
            sql.Append("    ,BETSU7_GENKA =  '" & SqlEsc(_arrCsvData(i)(173)) & "'")
            sql.Append("    ,BETSU7_BAIKA =     '" & SqlEsc(_arrCsvData(i)(174)) & "'")
            sql.Append("    ,INSATSUHI1_SATSU = '" & SqlEsc(_arrCsvData(i)(175)) & "'")
            sql.Append("    ,INSATSUHI1_TANKA = '" & SqlEsc(_arrCsvData(i)(176)) & "'")
            sql.Append("    ,INSATSUHI2_SATSU = '" & SqlEsc(_arrCsvData(i)(177)) & "'")
            sql.Append("    ,INSATSUHI2_TANKA = '" & SqlEsc(_arrCsvData(i)(178)) & "'")
            sql.Append("    ,KAMINE_CODE =      '" & SqlEsc(_arrCsvData(i)(179)) & "'")
            sql.Append("    ,KAMINE_NAME =      '" & SqlEsc(_arrCsvData(i)(180)) & "'")
            sql.Append("    ,KAMINE_SURYO =     '" & SqlEsc(_arrCsvData(i)(181)) & "'")
            sql.Append("    ,KAMINE_GENKA =     '" & SqlEsc(_arrCsvData(i)(182)) & "'")
            sql.Append("    ,KAMINE_MITSU =     '" & SqlEsc(_arrCsvData(i)(183)) & "'")
            sql.Append("    ,KAKO1_CODE =  '" & SqlEsc(_arrCsvData(i)(184)) & "'")
            sql.Append("    ,KAKO1_NAME =  '" & SqlEsc(_arrCsvData(i)(185)) & "'")
            sql.Append("    ,KAKO1_GENKA = '" & SqlEsc(_arrCsvData(i)(186)) & "'")
            sql.Append("    ,KAKO1_MITSU = '" & SqlEsc(_arrCsvData(i)(187)) & "'")
            sql.Append("    ,KAKO2_CODE =  '" & SqlEsc(_arrCsvData(i)(188)) & "'")
            sql.Append("    ,KAKO2_NAME =  '" & SqlEsc(_arrCsvData(i)(189)) & "'")
            sql.Append("    ,KAKO2_GENKA = '" & SqlEsc(_arrCsvData(i)(190)) & "'")
            sql.Append("    ,KAKO2_MITSU = '" & SqlEsc(_arrCsvData(i)(191)) & "'")
            sql.Append("    ,KAKO3_CODE =  '" & SqlEsc(_arrCsvData(i)(192)) & "'")
            sql.Append("    ,KAKO3_NAME =  '" & SqlEsc(_arrCsvData(i)(193)) & "'")
            sql.Append("    ,KAKO3_GENKA = '" & SqlEsc(_arrCsvData(i)(194)) & "'")
            sql.Append("    ,KAKO3_MITSU = '" & SqlEsc(_arrCsvData(i)(195)) & "'")
            sql.Append("    ,KAKO4_CODE =  '" & SqlEsc(_arrCsvData(i)(196)) & "'")
            sql.Append("    ,KAKO4_NAME =  '" & SqlEsc(_arrCsvData(i)(197)) & "'")
            sql.Append("    ,KAKO4_GENKA = '" & SqlEsc(_arrCsvData(i)(198)) & "'")
            sql.Append("    ,KAKO4_MITSU = '" & SqlEsc(_arrCsvData(i)(199)) & "'")
            sql.Append("    ,KAKO5_CODE =  '" & SqlEsc(_arrCsvData(i)(200)) & "'")
            sql.Append("    ,KAKO5_NAME =  '" & SqlEsc(_arrCsvData(i)(201)) & "'")
            sql.Append("    ,KAKO5_GENKA = '" & SqlEsc(_arrCsvData(i)(202)) & "'")
            sql.Append("    ,KAKO5_MITSU = '" & SqlEsc(_arrCsvData(i)(203)) & "'")
            sql.Append("    ,KAKO6_CODE =  '" & SqlEsc(_arrCsvData(i)(204)) & "'")
            sql.Append("    ,KAKO6_NAME =  '" & SqlEsc(_arrCsvData(i)(205)) & "'")
            sql.Append("    ,KAKO6_GENKA = '" & SqlEsc(_arrCsvData(i)(206)) & "'")
            sql.Append("    ,KAKO6_MITSU = '" & SqlEsc(_arrCsvData(i)(207)) & "'")
            sql.Append("    ,KAKO7_CODE =  '" & SqlEsc(_arrCsvData(i)(208)) & "'")
            sql.Append("    ,KAKO7_NAME =  '" & SqlEsc(_arrCsvData(i)(209)) & "'")
            sql.Append("    ,KAKO7_GENKA = '" & SqlEsc(_arrCsvData(i)(210)) & "'")
            sql.Append("    ,KAKO7_MITSU = '" & SqlEsc(_arrCsvData(i)(211)) & "'")
            sql.Append("    ,KAKO8_CODE =  '" & SqlEsc(_arrCsvData(i)(212)) & "'")
            sql.Append("    ,KAKO8_NAME =  '" & SqlEsc(_arrCsvData(i)(213)) & "'")
            sql.Append("    ,KAKO8_GENKA =     '" & SqlEsc(_arrCsvData(i)(214)) & "'")
            sql.Append("    ,KAKO8_MITSU =     '" & SqlEsc(_arrCsvData(i)(215)) & "'")
            ' KOSHIN_BI and KOSHIN_JIKAN are copied from the file as given. They are separate from
            ' the 更新日時 stamp this method sets above.
            sql.Append("    ,KOSHIN_BI =       '" & SqlEsc(_arrCsvData(i)(216)) & "'")
            sql.Append("    ,KOSHIN_JIKAN =    '" & SqlEsc(_arrCsvData(i)(217)) & "'")
            sql.Append("    ,BETSU1_GENKASTR = '" & SqlEsc(_arrCsvData(i)(218)) & "'")
            sql.Append("    ,BETSU1_BAIKASTR = '" & SqlEsc(_arrCsvData(i)(219)) & "'")
            sql.Append("    ,BETSU2_GENKASTR = '" & SqlEsc(_arrCsvData(i)(220)) & "'")
            sql.Append("    ,BETSU2_BAIKASTR = '" & SqlEsc(_arrCsvData(i)(221)) & "'")
            sql.Append("    ,BETSU3_GENKASTR = '" & SqlEsc(_arrCsvData(i)(222)) & "'")
            sql.Append("    ,BETSU3_BAIKASTR = '" & SqlEsc(_arrCsvData(i)(223)) & "'")
            sql.Append("    ,BETSU4_GENKASTR = '" & SqlEsc(_arrCsvData(i)(224)) & "'")
            sql.Append("    ,BETSU4_BAIKASTR = '" & SqlEsc(_arrCsvData(i)(225)) & "'")
            sql.Append("    ,BETSU5_GENKASTR = '" & SqlEsc(_arrCsvData(i)(226)) & "'")
            sql.Append("    ,BETSU5_BAIKASTR = '" & SqlEsc(_arrCsvData(i)(227)) & "'")
            sql.Append("    ,BETSU6_GENKASTR = '" & SqlEsc(_arrCsvData(i)(228)) & "'")
            sql.Append("    ,BETSU6_BAIKASTR = '" & SqlEsc(_arrCsvData(i)(229)) & "'")
            sql.Append("    ,BETSU7_GENKASTR = '" & SqlEsc(_arrCsvData(i)(230)) & "'")
            sql.Append("    ,BETSU7_BAIKASTR = '" & SqlEsc(_arrCsvData(i)(231)) & "'")
            sql.Append("    ,BETSU8_TEKIYO =   '" & SqlEsc(_arrCsvData(i)(232)) & "'")
            sql.Append("    ,BETSU8_CODE =     '" & SqlEsc(_arrCsvData(i)(233)) & "'")
            sql.Append("    ,BETSU8_NAME =     '" & SqlEsc(_arrCsvData(i)(234)) & "'")
            sql.Append("    ,BETSU8_GENKA =    '" & SqlEsc(_arrCsvData(i)(235)) & "'")
            sql.Append("    ,BETSU8_BAIKA =    '" & SqlEsc(_arrCsvData(i)(236)) & "'")
            sql.Append("    ,BETSU8_GENKASTR = '" & SqlEsc(_arrCsvData(i)(237)) & "'")
            sql.Append("    ,BETSU8_BAIKASTR = '" & SqlEsc(_arrCsvData(i)(238)) & "'")
            sql.Append("    ,BETSU9_TEKIYO =   '" & SqlEsc(_arrCsvData(i)(239)) & "'")
            sql.Append("    ,BETSU9_CODE =     '" & SqlEsc(_arrCsvData(i)(240)) & "'")
            sql.Append("    ,BETSU9_NAME =     '" & SqlEsc(_arrCsvData(i)(241)) & "'")
            sql.Append("    ,BETSU9_GENKA =    '" & SqlEsc(_arrCsvData(i)(242)) & "'")
            sql.Append("    ,BETSU9_BAIKA =    '" & SqlEsc(_arrCsvData(i)(243)) & "'")
            sql.Append("    ,BETSU9_GENKASTR = '" & SqlEsc(_arrCsvData(i)(244)) & "'")
            sql.Append("    ,BETSU9_BAIKASTR = '" & SqlEsc(_arrCsvData(i)(245)) & "'")
            sql.Append("    ,KAKO9_CODE =      '" & SqlEsc(_arrCsvData(i)(246)) & "'")
            sql.Append("    ,KAKO9_NAME =      '" & SqlEsc(_arrCsvData(i)(247)) & "'")
            sql.Append("    ,KAKO9_GENKA =     '" & SqlEsc(_arrCsvData(i)(248)) & "'")
            sql.Append("    ,KAKO9_MITSU =     '" & SqlEsc(_arrCsvData(i)(249)) & "'")
            sql.Append("    ,KAKO10_CODE =     '" & SqlEsc(_arrCsvData(i)(250)) & "'")
            sql.Append("    ,KAKO10_NAME =     '" & SqlEsc(_arrCsvData(i)(251)) & "'")
            sql.Append("    ,KAKO10_GENKA =    '" & SqlEsc(_arrCsvData(i)(252)) & "'")
            sql.Append("    ,KAKO10_MITSU =    '" & SqlEsc(_arrCsvData(i)(253)) & "'")
            sql.Append("    ,KAKO11_CODE =  '" & SqlEsc(_arrCsvData(i)(254)) & "'")
            sql.Append("    ,KAKO11_NAME =  '" & SqlEsc(_arrCsvData(i)(255)) & "'")
            sql.Append("    ,KAKO11_GENKA = '" & SqlEsc(_arrCsvData(i)(256)) & "'")
            sql.Append("    ,KAKO11_MITSU = '" & SqlEsc(_arrCsvData(i)(257)) & "'")
            sql.Append("    ,KAKO12_CODE =  '" & SqlEsc(_arrCsvData(i)(258)) & "'")
            sql.Append("    ,KAKO12_NAME =  '" & SqlEsc(_arrCsvData(i)(259)) & "'")
            sql.Append("    ,KAKO12_GENKA = '" & SqlEsc(_arrCsvData(i)(260)) & "'")
            sql.Append("    ,KAKO12_MITSU = '" & SqlEsc(_arrCsvData(i)(261)) & "'")
            sql.Append("    ,KAKO13_CODE =  '" & SqlEsc(_arrCsvData(i)(262)) & "'")
            sql.Append("    ,KAKO13_NAME =  '" & SqlEsc(_arrCsvData(i)(263)) & "'")
            sql.Append("    ,KAKO13_GENKA = '" & SqlEsc(_arrCsvData(i)(264)) & "'")
            sql.Append("    ,KAKO13_MITSU = '" & SqlEsc(_arrCsvData(i)(265)) & "'")
            sql.Append("    ,KAKO14_CODE =  '" & SqlEsc(_arrCsvData(i)(266)) & "'")
            sql.Append("    ,KAKO14_NAME =  '" & SqlEsc(_arrCsvData(i)(267)) & "'")
            sql.Append("    ,KAKO14_GENKA = '" & SqlEsc(_arrCsvData(i)(268)) & "'")
            sql.Append("    ,KAKO14_MITSU = '" & SqlEsc(_arrCsvData(i)(269)) & "'")
            sql.Append("    ,KAKO15_CODE =  '" & SqlEsc(_arrCsvData(i)(270)) & "'")
            sql.Append("    ,KAKO15_NAME =  '" & SqlEsc(_arrCsvData(i)(271)) & "'")
            sql.Append("    ,KAKO15_GENKA = '" & SqlEsc(_arrCsvData(i)(272)) & "'")
            sql.Append("    ,KAKO15_MITSU = '" & SqlEsc(_arrCsvData(i)(273)) & "'")
            sql.Append("    ,AFTER_KAKOSAKIMEI = '" & SqlEsc(_arrCsvData(i)(274)) & "'")
            sql.Append("    ,PRUP_BI_END =       '" & SqlEsc(_arrCsvData(i)(275)) & "'")
            sql.Append("    ,KOTEI1_BI_END =     '" & SqlEsc(_arrCsvData(i)(276)) & "'")
            sql.Append("    ,KOTEI2_BI_END =     '" & SqlEsc(_arrCsvData(i)(277)) & "'")
            sql.Append("    ,KOTEI3_BI_END =     '" & SqlEsc(_arrCsvData(i)(278)) & "'")
            sql.Append("    ,KOTEI4_BI_END =     '" & SqlEsc(_arrCsvData(i)(279)) & "'")
            sql.Append("    ,KOTEI5_BI_END =     '" & SqlEsc(_arrCsvData(i)(280)) & "'")
            sql.Append("    ,KOTEI6_BI_END =     '" & SqlEsc(_arrCsvData(i)(281)) & "'")
            sql.Append("    ,NOHIN_BASYO_ADR =   '" & SqlEsc(_arrCsvData(i)(282)) & "'")
            sql.Append("    ,KAMI_KBN1 =         '" & SqlEsc(_arrCsvData(i)(283)) & "'")
            sql.Append("    ,KAMI_KBN2 =     '" & SqlEsc(_arrCsvData(i)(284)) & "'")
            sql.Append("    ,KAMINE2_CODE =  '" & SqlEsc(_arrCsvData(i)(285)) & "'")
            sql.Append("    ,KAMINE2_NAME =  '" & SqlEsc(_arrCsvData(i)(286)) & "'")
            sql.Append("    ,KAMINE2_SURYO = '" & SqlEsc(_arrCsvData(i)(287)) & "'")
            sql.Append("    ,KAMINE2_GENKA = '" & SqlEsc(_arrCsvData(i)(288)) & "'")
            sql.Append("    ,KAMINE2_MITSU = '" & SqlEsc(_arrCsvData(i)(289)) & "'")
            sql.Append("    ,KAMINE3_CODE =  '" & SqlEsc(_arrCsvData(i)(290)) & "'")
            sql.Append("    ,KAMINE3_NAME =  '" & SqlEsc(_arrCsvData(i)(291)) & "'")
            sql.Append("    ,KAMINE3_SURYO = '" & SqlEsc(_arrCsvData(i)(292)) & "'")
            sql.Append("    ,KAMINE3_GENKA = '" & SqlEsc(_arrCsvData(i)(293)) & "'")
            sql.Append("    ,KAMINE3_MITSU = '" & SqlEsc(_arrCsvData(i)(294)) & "'")
            sql.Append("    ,KAMINE4_CODE =  '" & SqlEsc(_arrCsvData(i)(295)) & "'")
            sql.Append("    ,KAMINE4_NAME =  '" & SqlEsc(_arrCsvData(i)(296)) & "'")
            sql.Append("    ,KAMINE4_SURYO = '" & SqlEsc(_arrCsvData(i)(297)) & "'")
            sql.Append("    ,KAMINE4_GENKA = '" & SqlEsc(_arrCsvData(i)(298)) & "'")
            sql.Append("    ,KAMINE4_MITSU = '" & SqlEsc(_arrCsvData(i)(299)) & "'")
            sql.Append("    ,KAMINE5_CODE =  '" & SqlEsc(_arrCsvData(i)(300)) & "'")
            sql.Append("    ,KAMINE5_NAME =  '" & SqlEsc(_arrCsvData(i)(301)) & "'")
            sql.Append("    ,KAMINE5_SURYO = '" & SqlEsc(_arrCsvData(i)(302)) & "'")
            sql.Append("    ,KAMINE5_GENKA = '" & SqlEsc(_arrCsvData(i)(303)) & "'")
            sql.Append("    ,KAMINE5_MITSU = '" & SqlEsc(_arrCsvData(i)(304)) & "'")
            sql.Append("    ,KAMI_CODE3 =    '" & SqlEsc(_arrCsvData(i)(305)) & "'")
            sql.Append("    ,KAMI_NAME3 =    '" & SqlEsc(_arrCsvData(i)(306)) & "'")
            sql.Append("    ,KAMI_KBN3 =     '" & SqlEsc(_arrCsvData(i)(307)) & "'")
            ' CSV_MYNAME takes index 308, the last field read. Any fields after it on the line are
            ' ignored.
            sql.Append("    ,CSV_MYNAME =    '" & SqlEsc(_arrCsvData(i)(308)) & "'")

            ' WHERE 1 = 1 lets every key condition begin with AND. The four conditions repeat the
            ' key used for the lookup and the INSERT, so the UPDATE reaches the row with that key,
            ' whether it was found or inserted just before.
            sql.Append(" WHERE 1 = 1 ")
            sql.Append(" AND   入力者 =       " & CInt(clsUtil.nz(strTanto_Cd, 0)).ToString)
            sql.Append(" AND   計算日 =       " & CInt(clsUtil.nz(strBunrui, 0)).ToString)
            sql.Append(" AND   見積ＩＤ =     '" & SqlEsc(clsUtil.nz(c_StrDate, "")) & "'")
            sql.Append(" AND   見積ＩＤ枝番 = " & CInt(clsUtil.nz(strCnt, 0)).ToString)

            cmd.AddQuery(sql.ToString)

        Next

        '' コマンド実行
        If cmd.Execute <> MySqlDB.SqlDB.SqlStatus.OK Then
            Call MessageManager.LockMsg()
            Return False
        End If

        ' 移動処理
        System.IO.File.Move(txt_CsvFileName.OutValue, System.IO.Path.Combine(_DoneDir, Now().ToString("yyyyMMddHHmmss") & "_" & System.IO.Path.GetFileName(txt_CsvFileName.OutValue)))

        Return True

    End Function

    ''' <summary>
    ''' 削除処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessDelete() As Boolean

        ' Deletes nothing and reports success.
        Return True

    End Function
    ''' <summary>
    ''' 印刷処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessPrint() As Boolean
        ' Prints nothing and reports success.
        Return True
    End Function


    ''' <summary>
    ''' 中止処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCancel() As Boolean

        ' コントロールの初期化
        spdSheet.RowCount = 0
        ' The grid is emptied and its active cell set back to the top-left position. _arrCsvData
        ' and the function keys keep their current state. Form_Load also calls this before the
        ' keys are first set.
        spdSheet.SetActiveCell(0, 0)

        ' Puts the cursor in the file box so a new path can be typed straight away.
        SetFocus(txt_CsvFileName)

        Return True


    End Function

    ''' <summary>
    ''' 閉じる処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessClose() As Boolean

        ' Brings the main menu form to the front and reports success to CloseClick.
        My.Forms.frmMainMenu.Activate()


        Return True

    End Function

#End Region


End Class
