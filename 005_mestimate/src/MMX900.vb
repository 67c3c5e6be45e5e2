' Maintains the company settings record in M_SYSTEM and the consumption tax rate table M_TAX
' through one edit screen. On load the form sets up the function keys, formats the controls, runs
' a cancel pass and binds the company name box to the kana box through a reading converter.
' ProcessDisplay clears every control and refills it from company code 1 and from all tax rows
' ordered by start date, keeping the fetched tables in _kihonData and _taxData. ProcessSave reads
' _kihonData to decide whether to insert the base row first. It then queues the company update, a
' truncate of M_TAX and one insert per nonzero rate on one command, runs them together and finally
' refreshes MyInfo.MySystem.
Imports System.Drawing.Printing
Imports MySqlDB
Imports MyMessage
Imports MyUtility

''' <summary>
''' Edit form for the company record and tax rates; each function-key override such as SaveClick or
''' CancelClick goes through its matching Is... check and then its Process... step.
''' </summary>
Public Class MMX900

#Region " メンバー変数 "
    ''' <summary>
    ''' Company row fetched for company code 1. ProcessSave uses its row count to decide whether
    ''' M_SYSTEM needs an initial row, so it must be loaded before a save; ProcessCancel sets it to
    ''' Nothing.
    ''' </summary>
    Private _kihonData As DataTable
    ''' <summary>
    ''' Tax rows from the last display, ordered by start date; their rates are fractions that the
    ''' sheet shows multiplied by 100.
    ''' </summary>
    Private _taxData As DataTable

    ''' <summary>
    ''' Created in Form_Load with the company name and kana text boxes and enabled right away.
    ''' </summary>
    Private _yomiConv As MyUtility.ImeComposition.ImeYomiConversion

#End Region

#Region "スプレッドの列位置"
    ''' <summary>
    ''' スプレッド列位置
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum SpdTaxCol
        ''' <summary>
        ''' Sheet column indices used both when filling and when saving tax rows; the rate column
        ''' holds a percentage, e.g. 8 for a stored 0.08.
        ''' </summary>
        STARTYMD = 0
        ENDYMD = 1
        RITSU = 2
    End Enum
#End Region

#Region " フォーム起動時に呼ばれます。 "
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Formatting and combo items are set up before ProcessCancel, which clears _kihonData
            ' and requests a redisplay.
            SetFuncKeyProperty()
            InitializeControl()
            ProcessCancel()
            ChangeFuncKeyEnabled()

            '初期フォーカス用のコントロールを設定するため必ずコールする
            InitializeForm()

            ''カナ入力変換クラス初期化
            _yomiConv = New MyUtility.ImeComposition.ImeYomiConversion(Me.txt_KAISYA_NAME, Me.txt_KAISYA_KANA)
            _yomiConv.Enabled = True

        Catch ex As Exception
            ' An error in any step is shown and not rethrown, so every step after the failing one
            ' is skipped.
            MessageManager.ExceptionMsg(ex)
        Finally

        End Try
    End Sub
#End Region

#Region " プロパティ"
    ''' <summary>
    ''' プロパティの定義を行う
    ''' </summary>
    Protected Overrides Sub SetFuncKeyProperty()
        ' Back and Next are hidden because the screen edits a single record; the other keys are
        ' shown.
        FuncBackVisible = False
        FuncNextVisible = False
        FuncSaveVisible = True
        FuncDeleteVisible = True
        FuncPrintVisible = True
        FuncCancelVisible = True
        FuncCloseVisible = True
    End Sub
#End Region

#Region " コントロール初期化 "
    ''' <summary>
    ''' コントロールの初期化を行う
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeControl()
        SetControlFormat()  'コントロールのフォーマット設定
        SetSpreadSheet()
        SetComboItem()
    End Sub

    ''' <summary>
    ''' コントロールのフォーマット設定
    ''' </summary>
    Protected Overrides Sub SetControlFormat()

        ' Each call below fixes the maximum length and input type of one box; the PDF folder
        ' allows up to 100 characters and the find count is capped at 99999.
        Dim col As Integer = 1

        ''会社名称
        CommonControl.Format.SetTextFormat(txt_KAISYA_NAME, 40, CommonControl.Format.TextType.HanZenAll, False)
        ''会社名（カナ）
        CommonControl.Format.SetTextFormat(txt_KAISYA_KANA, 40, CommonControl.Format.TextType.HankakuKana, False)
        ''会社名（略）
        CommonControl.Format.SetTextFormat(txt_KAISYA_RYAKU, 20, CommonControl.Format.TextType.HanZenAll, False)
        '郵便番号
        CommonControl.Format.SetTextFormat(txt_POST, 10, CommonControl.Format.TextType.POST, False)
        '住所①
        CommonControl.Format.SetTextFormat(txt_ADR1, 40, CommonControl.Format.TextType.HanZenAll, False)
        '住所②
        CommonControl.Format.SetTextFormat(txt_ADR2, 40, CommonControl.Format.TextType.HanZenAll, False)
        ''電話番号
        CommonControl.Format.SetTextFormat(txt_TEL, 15, CommonControl.Format.TextType.TEL, False)
        ''ＦＡＸ番号
        CommonControl.Format.SetTextFormat(txt_FAX, 15, CommonControl.Format.TextType.TEL, False)
        ''代表者名
        CommonControl.Format.SetTextFormat(txt_DAIHYOSYA, 20, CommonControl.Format.TextType.HanZenAll, False)
        ''設立日
        CommonControl.Format.SetDateFormat(dte_SETSURITSU_BI, MySystem.Daykbn, False)
        ''年度開始月日
        CommonControl.Format.SetTextFormat(txt_KISHU_BI, 4, CommonControl.Format.TextType.HankakuSuchi, True)
        ''自社月締日
        CommonControl.Format.SetTextFormat(txt_TUKI_SHIME, 2, CommonControl.Format.TextType.HankakuSuchi, True)
        ''検索喚起件数
        CommonControl.Format.SetNumberFormat(num_FindCount, 99999, 0, 0)
        'PDF出力フォルダ
        CommonControl.Format.SetTextFormat(txt_PdfDir, 100, CommonControl.Format.TextType.HanZenAll, False)
    End Sub

    ''' <summary>
    ''' スプレッドシートの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetSpreadSheet()

    End Sub

    ''' <summary>
    ''' コンボボックスのアイテム設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetComboItem()
        ' The list starts with an empty value shown as unset, followed by every printer installed
        ' on this machine, each with its name as both value and text; index 0 selects the unset
        ' entry.
        With cmb_PdfPrinter
            .DropDownStyle = ComboBoxStyle.DropDownList
            .ClearValue()
            .AddValue(String.Empty, "(未設定)")
            Dim prnName As String
            For Each prnName In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                .AddValue(prnName, prnName)
            Next
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' 使用可能なファンクションキーのみEnabledをTrueにする
    ''' </summary>
    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' In both display states only Save and Close end up enabled; Delete stays off whether or
        ' not the record is new.
        If FormDisplayStatus = DisplayStatus.Display Then
            FuncBackEnabled = False
            FuncNextEnabled = False
            FuncSaveEnabled = True
            If EditMode = EditModeType.NewDataAppend Then
                FuncDeleteEnabled = False
            Else
                FuncDeleteEnabled = False
            End If
            FuncViewEnabled = False
            FuncPrintEnabled = False
            FuncCancelEnabled = False
            FuncCloseEnabled = True
        Else
            FuncBackEnabled = False
            FuncNextEnabled = False
            FuncSaveEnabled = True
            FuncDeleteEnabled = False
            FuncViewEnabled = False
            FuncPrintEnabled = False
            FuncCancelEnabled = False
            FuncCloseEnabled = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' フォルダ検索ボタンクリックイベント
    ''' </summary>
    Private Sub btnSearch_Dir_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch_Dir.Click
        ' The folder dialog starts from the current path, or from an empty string when the box
        ' holds null.
        Dim foldername As String = clsUtil.nz(Me.txt_PdfDir.OutValue, "").ToString
        ' A False result means no folder was chosen, so the box keeps its old value.
        If Not MyUtility.Folder.GetPath(foldername, "フォルダを指定してください。") Then
            Exit Sub
        End If
        ' Adds a trailing backslash when it is missing, e.g. pdf becomes pdf\; a path that already
        ' ends in one is left as it is.
        If foldername.Substring(foldername.Length - 1, 1) <> "\" Then
            foldername = foldername & "\"
        End If
        Me.txt_PdfDir.InValue = foldername
    End Sub

    ''' <summary>
    ''' 履歴一覧・報告書一括作成指定変更クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub erb0_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles erb0.CheckedChanged, erb1.CheckedChanged
        ' Shared handler for both radio buttons. A checked erb0 means PDF save mode and enables
        ' the folder box and browse button while disabling the printer combo; otherwise print mode
        ' reverses this.
        If erb0.Checked Then
            ''0=保存
            Me.lbl_PdfDir.Enabled = True
            Me.txt_PdfDir.Enabled = True
            Me.btnSearch_Dir.Enabled = True
            Me.lbl_PdfPrinter.Enabled = False
            Me.cmb_PdfPrinter.Enabled = False
        Else
            ''1=印刷
            Me.lbl_PdfDir.Enabled = False
            Me.txt_PdfDir.Enabled = False
            Me.btnSearch_Dir.Enabled = False
            Me.lbl_PdfPrinter.Enabled = True
            Me.cmb_PdfPrinter.Enabled = True
        End If
    End Sub


#Region " ファンクションキー制御 "
    ''' <summary>
    ''' 前頁ボタンクリック時処理
    ''' </summary>
    Protected Overrides Function BackPageClick() As Boolean
        Try
            ' ProcessMovePage does nothing here and returns True.
            Return ProcessMovePage(PageMoveType.BackPage)
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally

        End Try

        ' Reached only after an exception has been shown, and True is returned in that case.
        Return True
    End Function

    ''' <summary>
    ''' 次頁ボタンクリック時処理
    ''' </summary>
    Protected Overrides Function NextPageClick() As Boolean
        Try
            Return ProcessMovePage(PageMoveType.NextPage)
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally

        End Try

        Return True
    End Function

    ''' <summary>
    ''' 登録ボタンクリック時処理
    ''' </summary>
    Protected Overrides Function SaveClick() As Boolean
        Try
            ' Validation runs before the confirmation prompt, so an empty company name never
            ' reaches the prompt.
            If Not IsSavable() Then
                Return False
            End If

            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Save) = MsgBoxResult.Yes Then
                ' The form closes only when ProcessSave succeeds, so the lock-timeout
                ' result keeps it open.
                If Not ProcessSave() Then
                    Return False
                End If
                Me.Close()
            Else
                Return False
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally

        End Try

        ' An exception in the save path is shown and reported as True, and Me.Close is not
        ' reached, so the form stays open.
        Return True
    End Function

    ''' <summary>
    ''' 削除ボタンクリック時処理
    ''' </summary>
    Protected Overrides Function DeleteClick() As Boolean
        Try
            If Not IsDeletable() Then
                Return False
            End If

            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Delete) = MsgBoxResult.Yes Then
                ' ProcessDelete does no work and returns True.
                Return ProcessDelete()
            Else
                Return False
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally

        End Try

        Return True
    End Function

    ''' <summary>
    ''' 印刷ボタンクリック時処理
    ''' </summary>
    Protected Overrides Function PrintClick() As Boolean
        Try
            If Not IsPrintable() Then
                Return False
            End If

            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Print) = MsgBoxResult.Yes Then
                ' ProcessPrint does no work and returns True.
                Return ProcessPrint()
            Else
                Return False
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally

        End Try

        Return True
    End Function

    ''' <summary>
    ''' 取消ボタンクリック時処理
    ''' </summary>
    Protected Overrides Function CancelClick() As Boolean
        Try
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Cancel) = MsgBoxResult.Yes Then
                ' Confirming discards the edits by reloading through ProcessCancel.
                Return ProcessCancel()
            Else
                Return False
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally

        End Try

        Return True
    End Function

    ''' <summary>
    ''' 閉じるボタンクリック時処理
    ''' </summary>
    Protected Overrides Function CloseClick() As Boolean
        Try
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Close) = MsgBoxResult.Yes Then
                ' ProcessClose only activates the main menu window and returns True.
                Return ProcessClose()
            Else
                Return False
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally

        End Try

        Return True
    End Function

    ''' <summary>
    ''' 表示ボタンクリック時処理
    ''' </summary>
    Protected Overrides Function Display() As Boolean
        Try
            If Not IsDisplay() Then
                Return False
            End If

            Return ProcessDisplay()
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally

        End Try

        Return True
    End Function
#End Region

#Region " チェック処理 "
    Protected Overrides Function IsDisplay() As Boolean
        ' Display has no preconditions.
        Return True
    End Function

    Protected Overrides Function IsSavable() As Boolean
        ' The company name is the only required field; on failure focus moves to it before the
        ' error is shown.
        If txt_KAISYA_NAME.IsEmpty Then
            SetErrorFocus(Me.txt_KAISYA_NAME)
            MessageManager.ErrorMsg("会社名称を入力してください。")
            Return False
        End If

        Return True
    End Function

    Protected Overrides Function IsDeletable() As Boolean
        Return True
    End Function

    Protected Overrides Function IsPrintable() As Boolean
        Return True
    End Function

#End Region

#Region " 処理"
    ''' <summary>
    ''' 表示ボタンクリック処理
    ''' </summary>
    Protected Overrides Function ProcessDisplay() As Boolean


        ''初期化(引継ぎ項目残存のため全クリアする)
        Me.txt_KAISYA_NAME.InValue = String.Empty
        Me.txt_KAISYA_KANA.InValue = String.Empty
        Me.txt_KAISYA_RYAKU.InValue = String.Empty
        Me.txt_POST.InValue = String.Empty
        Me.txt_ADR1.InValue = String.Empty
        Me.txt_ADR2.InValue = String.Empty
        Me.txt_TEL.InValue = String.Empty
        Me.txt_FAX.InValue = String.Empty
        Me.txt_DAIHYOSYA.InValue = String.Empty
        Me.dte_SETSURITSU_BI.InValue = String.Empty
        ' These are the defaults kept when no company row exists: rounding category 1 and
        ' own-company estimate category 0.
        Me.pnl_TAX_RND_KBN.InValue = 1
        Me.pnl_MitsumoriJisya_KBN.InValue = 0
        Me.txt_KISHU_BI.InValue = String.Empty
        Me.txt_TUKI_SHIME.InValue = String.Empty
        ' Clears every sheet row, not only the filled ones, so a shorter tax list leaves no stale
        ' rows.
        For i As Integer = 0 To Me.spdTax_Sheet1.RowCount - 1
            Me.spdTax_Sheet1.Cells(i, SpdTaxCol.STARTYMD).Text = String.Empty
            Me.spdTax_Sheet1.Cells(i, SpdTaxCol.ENDYMD).Text = String.Empty
            Me.spdTax_Sheet1.Cells(i, SpdTaxCol.RITSU).Text = String.Empty
        Next
        Me.num_FindCount.InValue = 0
        'PDF出力フォルダ
        Me.txt_PdfDir.InValue = String.Empty
        ' -1 leaves the printer combo with no selection, unlike the unset entry at index 0.
        Me.cmb_PdfPrinter.SelectedIndex = -1

        Dim sqlWhere As New List(Of String) _
            , sqlOrder As New List(Of String)
        ''会社基本情報の取得
        sqlWhere.Add("会社コード = " & 1)
        ' Only company code 1 is read by this screen.
        _kihonData = MySqlDB.SqlGet.会社基本マスタ(sqlWhere, sqlOrder)

        ''消費税率の取得
        sqlWhere.Clear()
        sqlOrder.Clear()
        sqlOrder.Add("適用開始日")
        ' No filter is applied, so every tax row is fetched; sorting by start date puts the
        ' earliest period in sheet row 0.
        _taxData = MySqlDB.SqlGet.消費税マスタ(sqlWhere, sqlOrder)

        ' With no row, the cleared defaults stay on screen and the next save queues the insert of
        ' the base row.
        If _kihonData.Rows.Count > 0 Then
            Me.txt_KAISYA_NAME.InValue = clsUtil.nz(_kihonData.Rows(0).Item("会社名称"), "").ToString
            Me.txt_KAISYA_KANA.InValue = clsUtil.nz(_kihonData.Rows(0).Item("会社名カナ"), "").ToString
            Me.txt_KAISYA_RYAKU.InValue = clsUtil.nz(_kihonData.Rows(0).Item("会社略名"), "").ToString
            Me.txt_POST.InValue = clsUtil.nz(_kihonData.Rows(0).Item("郵便番号"), "").ToString
            Me.txt_ADR1.InValue = clsUtil.nz(_kihonData.Rows(0).Item("住所１"), "").ToString
            Me.txt_ADR2.InValue = clsUtil.nz(_kihonData.Rows(0).Item("住所２"), "").ToString
            Me.txt_TEL.InValue = clsUtil.nz(_kihonData.Rows(0).Item("電話番号"), "").ToString
            Me.txt_FAX.InValue = clsUtil.nz(_kihonData.Rows(0).Item("ファックス番号"), "").ToString
            Me.txt_DAIHYOSYA.InValue = clsUtil.nz(_kihonData.Rows(0).Item("代表者名"), "").ToString
            ' A null founding date is passed to DisplayValue as 0.
            Me.dte_SETSURITSU_BI.InValue = MyUtility.MyDateTime.DisplayValue(clsUtil.nz(_kihonData.Rows(0).Item("設立日"), 0))
            Me.pnl_TAX_RND_KBN.InValue = clsUtil.nz(_kihonData.Rows(0).Item("消費税端数区分"), 0)
            Me.pnl_MitsumoriJisya_KBN.InValue = clsUtil.nz(_kihonData.Rows(0).Item("見積書自社区分"), 0)
            Me.txt_KISHU_BI.InValue = clsUtil.nz(_kihonData.Rows(0).Item("年度開始月日"), "").ToString
            Me.txt_TUKI_SHIME.InValue = clsUtil.nz(_kihonData.Rows(0).Item("自社月締日"), "").ToString
            Me.num_FindCount.InValue = CInt(clsUtil.nz(_kihonData.Rows(0).Item("検索喚起件数"), 0)).ToString
            ' 履歴閲覧一括処理名称 holds either a printer name or a folder path, chosen by this category. A
            ' value of 1 selects print mode and fills the printer combo; any other value,
            ' including null read as 0, selects PDF save mode and fills the folder box.
            Dim processKbn As Integer = CInt(clsUtil.nz(_kihonData.Rows(0).Item("履歴閲覧一括処理区分"), 0))
            Select Case processKbn
                Case 1
                    '1=印刷
                    Me.pnlHistoryReport.InValue = 1
                    Me.cmb_PdfPrinter.InValue = clsUtil.nz(_kihonData.Rows(0).Item("履歴閲覧一括処理名称"), "").ToString
                    Me.txt_PdfDir.InValue = String.Empty
                Case Else
                    '0=PDF保存
                    Me.pnlHistoryReport.InValue = 0
                    Me.txt_PdfDir.InValue = clsUtil.nz(_kihonData.Rows(0).Item("履歴閲覧一括処理名称"), "").ToString
                    Me.cmb_PdfPrinter.SelectedIndex = -1
            End Select

        End If
        If _taxData.Rows.Count > 0 Then
            ' Tax row i goes into sheet row i, with no gaps.
            For i As Integer = 0 To _taxData.Rows.Count - 1
                Me.spdTax_Sheet1.Cells(i, SpdTaxCol.STARTYMD).Text = _
                    MyUtility.MyDateTime.DisplayValueSpread(clsUtil.nz(_taxData.Rows(i).Item("適用開始日"), 0))
                Me.spdTax_Sheet1.Cells(i, SpdTaxCol.ENDYMD).Text = _
                    MyUtility.MyDateTime.DisplayValueSpread(clsUtil.nz(_taxData.Rows(i).Item("適用終了日"), 0))
                ' Rates are stored as fractions and shown as percentages, so 0.1 becomes 10.
                Me.spdTax_Sheet1.Cells(i, SpdTaxCol.RITSU).Value = _
                    CDec(clsUtil.nz(_taxData.Rows(i).Item("消費税率"), 0)) * 100
            Next
        End If

        Return True

    End Function

    ''' <summary>
    ''' 前頁、次頁のイベント共通処理
    ''' </summary>
    Protected Overrides Function ProcessMovePage(ByVal move As PageMoveType) As Boolean

        ' This screen has no paging.
        Return True
    End Function

    ''' <summary>
    ''' 登録処理
    ''' </summary>
    Protected Overrides Function ProcessSave() As Boolean

        ''更新クエリー発行
        Dim cmd As SqlserCommand = SqlDB.GetCommand()
        ' When no company row was loaded, an insert for company code 1 is queued first so that the
        ' following UPDATE has a row to change. This relies on _kihonData from the last display.
        If _kihonData.Rows.Count = 0 Then
            ''初期レコード作成
            cmd.AddQuery("INSERT INTO M_SYSTEM (会社コード) VALUES (1)")
        End If
        Dim sql As New System.Text.StringBuilder

        ' The UPDATE has no WHERE clause, so it applies to every M_SYSTEM row.
        sql.Append("UPDATE M_SYSTEM SET ")
        ''->共通部分(削除区分,更新端末,更新日時)
        sql.Append("    削除区分 = " & CInt(False).ToString)
        sql.Append("  , 更新端末 = '" & UserInfo.SvMyName & "'")
        ' The timestamp is written as a 14-digit yyyyMMddHHmmss string.
        sql.Append("  , 更新日時 = '" & Date.Now.ToString("yyyyMMddHHmmss") & "'")
        sql.Append("  , 会社名称 = '" & MyUtility.Str.IwantDbString(Me.txt_KAISYA_NAME.OutValue.ToString) & "'")
        sql.Append("  , 会社名カナ = '" & MyUtility.Str.IwantDbString(Me.txt_KAISYA_KANA.OutValue.ToString) & "'")
        sql.Append("  , 会社略名 = '" & MyUtility.Str.IwantDbString(Me.txt_KAISYA_RYAKU.OutValue.ToString) & "'")
        ' Single quotes are doubled so the value stays inside its SQL string literal; the name and
        ' address fields go through IwantDbString instead.
        sql.Append("  , 郵便番号 = '" & clsUtil.nz(Me.txt_POST.OutValue, "").ToString.Replace("'", "''") & "'")
        sql.Append("  , 住所１ = '" & MyUtility.Str.IwantDbString(Me.txt_ADR1.OutValue.ToString) & "'")
        sql.Append("  , 住所２ = '" & MyUtility.Str.IwantDbString(Me.txt_ADR2.OutValue.ToString) & "'")
        sql.Append("  , 電話番号 = '" & clsUtil.nz(Me.txt_TEL.OutValue, "").ToString.Replace("'", "''") & "'")
        sql.Append("  , ファックス番号 = '" & clsUtil.nz(Me.txt_FAX.OutValue, "").ToString.Replace("'", "''") & "'")
        sql.Append("  , 代表者名 = '" & clsUtil.nz(Me.txt_DAIHYOSYA.OutValue, "").ToString.Replace("'", "''") & "'")
        sql.Append("  , 設立日 = '" & Me.dte_SETSURITSU_BI.YMDValue & "'")
        sql.Append("  , 消費税端数区分 = " & Me.pnl_TAX_RND_KBN.OutValue)
        sql.Append("  , 見積書自社区分 = " & Me.pnl_MitsumoriJisya_KBN.OutValue)
        ' An empty month-day or closing-day field is written as 0.
        sql.Append("  , 年度開始月日 = " & clsUtil.nz(Me.txt_KISHU_BI.OutValue, 0).ToString)
        sql.Append("  , 自社月締日 = " & clsUtil.nz(Me.txt_TUKI_SHIME.OutValue, 0).ToString)
        sql.Append("  , 検索喚起件数 = " & CInt(clsUtil.nz(Me.num_FindCount.OutValue, 0)).ToString)
        sql.Append("  , 履歴閲覧一括処理区分 = " & CInt(clsUtil.nz(Me.pnlHistoryReport.OutValue, 0)).ToString)
        ' Mirrors ProcessDisplay: print mode saves the selected printer name and any other mode
        ' saves the folder path, both into the same column.
        Dim processKbn As Integer = CInt(clsUtil.nz(Me.pnlHistoryReport.OutValue, 0))
        Select Case processKbn
            Case 1
                '1=印刷
                sql.Append("  , 履歴閲覧一括処理名称 = '" & clsUtil.nz(Me.cmb_PdfPrinter.OutValue, "").ToString.Replace("'", "''") & "'")
            Case Else
                '0=PDF保存
                sql.Append("  , 履歴閲覧一括処理名称 = '" & clsUtil.nz(Me.txt_PdfDir.OutValue, "").ToString.Replace("'", "''") & "'")
        End Select
        cmd.AddQuery(sql.ToString)

        ''明細の一括削除後に登録
        sql.Length = 0
        ' The whole tax table is replaced: it is truncated and then refilled from the sheet.
        sql.Append("TRUNCATE TABLE M_TAX ")
        cmd.AddQuery(sql.ToString)
        Dim ritsu As Decimal = 0
        For i As Integer = 0 To Me.spdTax_Sheet1.RowCount - 1
            ' Sheet percentages are divided back into fractions, e.g. 8 becomes 0.08; an empty
            ' cell counts as 0.
            ritsu = CDec(clsUtil.nz(Me.spdTax_Sheet1.Cells(i, SpdTaxCol.RITSU).Value, 0)) / 100
            ' A row with a zero or empty rate is skipped, which is how a tax period is removed.
            If ritsu = 0 Then
                Continue For
            End If
            sql.Length = 0
            sql.Append(" INSERT INTO M_TAX (")
            ''->共通部分(削除区分,更新端末,更新日時)
            sql.Append("    削除区分")
            sql.Append("  , 更新端末")
            sql.Append("  , 更新日時")
            sql.Append("  , 番号")
            ''->行部分
            sql.Append("  , 消費税率")
            sql.Append("  , 適用開始日")
            sql.Append("  , 適用終了日")
            sql.Append(" ) VALUES (")
            sql.Append("   " & CInt(False).ToString)
            sql.Append(" ,'" & UserInfo.SvMyName & "'")
            sql.Append(" ,'" & Date.Now.ToString("yyyyMMddHHmmss") & "'")
            ' 番号 is the sheet row index plus one, so skipped rows leave gaps: filled rows 0 and 2
            ' are saved as 1 and 3.
            sql.Append(" ," & (i + 1).ToString)
            sql.Append(" ," & ritsu.ToString)
            ' Start and end dates are read from the cell values as text and converted by
            ' SaveValueSpread.
            sql.Append(" ," & MyUtility.MyDateTime.SaveValueSpread(clsUtil.nz(spdTax_Sheet1.Cells(i, SpdTaxCol.STARTYMD).Value, "").ToString))
            sql.Append(" ," & MyUtility.MyDateTime.SaveValueSpread(clsUtil.nz(spdTax_Sheet1.Cells(i, SpdTaxCol.ENDYMD).Value, "").ToString))
            sql.Append(" )")
            cmd.AddQuery(sql.ToString)
        Next

        ''更新クエリー発行
        If cmd.Execute() <> SqlDB.SqlStatus.OK Then
            'ロックタイムアウト
            MessageManager.LockMsg()
            ' Returning False keeps the entered values on screen for another attempt.
            Return False
        End If

        ''再度取得してデータ保持を最新化
        Dim sqlWhere As New List(Of String), sqlOrder As New List(Of String)
        sqlWhere.Add("会社コード = " & 1)
        ' After re-reading, a later save in the same session finds the row and does not queue the
        ' initial insert again.
        Me._kihonData = MySqlDB.SqlGet.会社基本マスタ(sqlWhere, sqlOrder)
        MyInfo.MySystem.SetData(Me._kihonData)  '事前取得したMySystemを更新する

        Return True
    End Function

    ''' <summary>
    ''' 削除処理
    ''' </summary>
    Protected Overrides Function ProcessDelete() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 印刷処理
    ''' </summary>
    Protected Overrides Function ProcessPrint() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 取消処理
    ''' </summary>
    Protected Overrides Function ProcessCancel() As Boolean
        ' After this, _kihonData must be filled again by a display before ProcessSave can run.
        _kihonData = Nothing

        CallDisplay()
        ' Focus returns to the company name, the only required field.
        SetFocus(txt_KAISYA_NAME)
        Return True
    End Function

    ''' <summary>
    ''' 閉じる処理
    ''' </summary>
    Protected Overrides Function ProcessClose() As Boolean
        ' Brings the main menu to the front and reports success.
        frmMainMenu.Activate()
        Return True
    End Function

#End Region


End Class
