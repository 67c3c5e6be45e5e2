' Issues the 印刷伝票 slip from an xlsx report template, either interactively or in a direct mode that
' previews and then closes on its own. When TARGET_INPUT is nonzero before the form loads, Load
' shrinks the layout and Shown runs a preview and closes the form. Otherwise the user enters or
' searches for a customer and product and works through the function keys. PreviewClick and
' PrintClick validate with IsPrintable, ask for confirmation and call ProcessPrint. ProcessPrint
' first has SetPrintValue query the data and build the report into repCtrlV7, then passes the
' result on. The four TARGET fields are set through the properties or by the slip search, and that
' search then reruns SetPrintValueNormalSql to fill the screen.
Imports System.Text
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Editors.Fields
Imports MySqlDB
Imports MyMessage
Imports MyUtility
Imports System.Windows.Forms


Imports AdvanceSoftware.VBReport7
Imports AdvanceSoftware.VBReport7.Xlsx
Imports MyMessage.MessageManager
Imports MyPrintMaster.frmPrint_401V2
Imports MyPrintMaster.XMixModule
Partial Public Class frmPrint_401V2
    Inherits CommonForm.PrintForm

#Region "変数定義"

    ''' <summary>
    ''' A nonzero value selects direct mode: Load and Shown both branch on it. The slip search also
    ''' overwrites it.
    ''' </summary>
    Public Property TARGET_INPUT() As Integer
        Get
            Return _MY_TARGET_INPUT
        End Get
        Set(ByVal value As Integer)
            _MY_TARGET_INPUT = value
        End Set
    End Property

    ''' <summary>
    ''' Set together with TARGET_ID and TARGET_EDA, either by the caller or from the slip search
    ''' result.
    ''' </summary>
    Public Property TARGET_YMD() As Integer
        Get
            Return _MY_TARGET_YMD
        End Get
        Set(ByVal value As Integer)
            _MY_TARGET_YMD = value
        End Set
    End Property

    Public Property TARGET_ID() As String
        Get
            Return _MY_TARGET_ID
        End Get
        Set(ByVal value As String)
            _MY_TARGET_ID = value
        End Set
    End Property

    Public Property TARGET_EDA() As Integer
        Get
            Return _MY_TARGET_EDA
        End Get
        Set(ByVal value As Integer)
            _MY_TARGET_EDA = value
        End Set
    End Property


#End Region

#Region "定数定義"
#End Region
    ''' <summary>
    ''' ProcessCancel runs before InitializeForm, so the form always opens with both code boxes at 0
    ''' and the name and save labels empty. The history caption, the save date-time label and the
    ''' history search button start hidden, and the three check boxes start unchecked.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            MyBase.ColorInfo = FormLauncher.Launcher.ColorInfo
            MyBase.MySystem = FormLauncher.Launcher.MySystem

            Me.Activate()

            SetFuncKeyProperty()
            InitializeControl()
            ProcessCancel()
            ChangeFuncKeyEnabled()
            MyBase.InitializeForm()
            lbl_HIstoryMidasi.Visible = False
            lbl_SAVE_DATE_TIME.Visible = False
            btnRirekiSearch.Visible = False

            Me.pnl_HakoKbn.InValue = 0
            cbx1.Checked = False
            cbx2.Checked = False
            cbx3.Checked = False
            ' Load sets up the compact layout, with the condition group and Panel2 hidden,
            ' in direct mode only.
            If (_MY_TARGET_INPUT <> 0) Then
                Me.Text = "印刷伝票発行"
                Me.Panel2.Visible = False
                Me.gbx_Condtion.Visible = False
                Me.lbl_Gide.Top = 40
                Me.lbl_Gide.Text = "印刷伝票を発行中です....."
                Me.lbl_Gide.Visible = True
                Me.Height = 200
                Me.gbx_PgsBar.Top = 80
                Me.StartPosition = FormStartPosition.CenterParent
            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Direct-mode output starts here rather than in Load, so the form is already on screen with
    ''' its progress area when SetPrintValue runs.
    ''' </summary>
    Private Sub frmPrint_401_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            ' ダイレクト起動かどうか
            If (_MY_TARGET_INPUT = 0) Then
                ' 起動時の初期状態にカーソル位置をセット
                Me.SetFocus(txt_TKCODE)
                txt_TKCODE.BackColor = ColorInfo.InputFocusColor
            Else
                'ダイレクトモード
                Me.StartPosition = FormStartPosition.CenterScreen
                Me.Refresh()

                ' Direct mode skips the IsPrintable check and the confirm dialog that PreviewClick
                ' uses. The form closes after the preview whatever ProcessPrint returns.
                Dim rslt As Boolean = Me.ProcessPrint(PrintType.PreView)


                Me.Close()

            End If
        Catch ex As Exception
        Finally

        End Try
    End Sub

#Region "オーバーライドメソッド"
    ''' <summary>
    ''' ファンクションキー初期プロパティセット
    ''' </summary>
    Protected Overrides Sub SetFuncKeyProperty()
        ' All four function keys are made visible; ChangeFuncKeyEnabled then decides whether they
        ' are enabled.
        MyBase.FuncPreviewVisible = True
        MyBase.FuncPrintVisible = True
        MyBase.FuncCancelVisible = True
        MyBase.FuncCloseVisible = True

    End Sub

    ''' <summary>
    ''' コントロール初期化
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeControl()

        'コントロース画面の初期化
        SetControlFormat()

        'コントロース画面の初期化
        SetSpreadSheet()

        MyBase.SetComboItem()

    End Sub

    ''' <summary>
    ''' コントロールの設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetControlFormat()

        ' Both code boxes are set up as HankakuSuchi fields, with 5 passed for the customer and 6
        ' for the product, and are right-aligned like numbers.
        CommonControl.Format.SetTextFormat(txt_TKCODE, 5, CommonControl.Format.TextType.HankakuSuchi, True)
        CommonControl.Format.SetTextFormat(txt_SHCODE, 6, CommonControl.Format.TextType.HankakuSuchi, True)

        txt_TKCODE.ContentAlignment = ContentAlignment.MiddleRight
        txt_SHCODE.ContentAlignment = ContentAlignment.MiddleRight

    End Sub


    ''' <summary>
    ''' スプレッドシートの設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetSpreadSheet()


    End Sub

    ''' <summary>
    ''' ファンクションキーの状態を設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' Either display status ends with all four keys enabled. Only SetPrintValue turns them
        ' off, and only while it builds the report.
        If MyBase.FormDisplayStatus = CommonForm.BaseForm.DisplayStatus.NotDisplay Then
            MyBase.FuncPrviewEnabled = True 'プレビュー可能
            MyBase.FuncPrintEnabled = True '印刷可能
            MyBase.FuncCancelEnabled = True 'クリア可能
            MyBase.FuncCloseEnabled = True '終了可能
        Else
            MyBase.FuncPrviewEnabled = True
            MyBase.FuncPrintEnabled = True
            MyBase.FuncCancelEnabled = True 'クリア可能
            MyBase.FuncCloseEnabled = True
        End If
    End Sub

#Region "イベント追加"
#Region "入力項目制御"

    ''' <summary>
    ''' This handler serves both radio buttons. pnl_InjiKBN is shown only while rbx0 is unchecked,
    ''' for example once rbx1 is selected.
    ''' </summary>
    Private Sub rbx0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbx0.CheckedChanged, rbx1.CheckedChanged
        If (rbx0.Checked) Then
            Me.pnl_InjiKBN.Visible = False
        Else
            Me.pnl_InjiKBN.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' 得意先の検索: 選んだ得意先名を表示する
    ''' </summary>
    Private Sub btnSearch_TK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_TK.Click
        ' Only the name label is filled from the search, and txt_TKCODE keeps whatever was typed.
        ' Because IsPrintable checks the code box, a picked name alone does not pass validation.
        Dim search As New MySearch.SearchManager(MySearch.SearchManager.eSearchType.SearchTokuisaki)
        search.ShowForm()
        If search.IsSelect Then lbl_TKNAME.InValue = search.ReturnName(0)
    End Sub

    ''' <summary>
    ''' 商品・履歴の検索: 登録済の印刷伝票を選び、その伝票を発行の対象にする
    ''' </summary>
    Private Sub btnSearch_SH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_SH.Click, btnRirekiSearch.Click
        Dim search As New MySearch.SearchManager(MySearch.SearchManager.eSearchType.SearchPrint)
        search.ShowForm()
        If Not search.IsSelect Then Return
        ' 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番
        _MY_TARGET_INPUT = CInt(search.ReturnValue(1))
        _MY_TARGET_YMD = CInt(search.ReturnValue(2))
        _MY_TARGET_ID = search.ReturnValue(3).ToString
        _MY_TARGET_EDA = CInt(search.ReturnValue(4))
        Dim dt As DataTable = SqlDB.SqlSelect(SetPrintValueNormalSql().ToString)
        ' When the query returns nothing, the target fields stay changed while the screen keeps
        ' its previous values.
        If dt.Rows.Count = 0 Then Return
        ' Only the first row fills the screen's codes and names.
        txt_TKCODE.InValue = MyUtility.clsUtil.nz(dt.Rows(0)("TKCODE"), 0)
        lbl_TKNAME.InValue = MyUtility.clsUtil.nz(dt.Rows(0)("TKNAME"), "")
        txt_SHCODE.InValue = MyUtility.clsUtil.nz(dt.Rows(0)("SHCODE"), 0)
        lbl_SHNAME.InValue = MyUtility.clsUtil.nz(dt.Rows(0)("SHNAME"), "")
    End Sub

#End Region
#End Region


#Region "基本メソッド"


#Region "画面表示項目制御メソッド"
#End Region

#Region "入力チェック"
#End Region
#End Region

    ''' <summary>
    ''' Returns False only when IsPrintable fails or the user declines the confirmation. A failed
    ''' ProcessPrint and a caught exception both fall through to True. The 印刷を中止しました message appears
    ''' only when IsCansel is set, and the flag is cleared afterwards so it does not carry into the
    ''' next run.
    ''' </summary>
    Protected Overrides Function PreviewClick() As Boolean
        Try
            'チェック
            If Me.IsPrintable() = False Then
                Return False
            End If
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.PrintView) = DialogResult.Yes Then
                If Me.ProcessPrint(PrintType.PreView) = False Then
                    If IsCansel = True Then
                        MessageManager.ErrorMsg("印刷を中止しました")
                        IsCansel = False
                    End If
                    '処理終了
                Else
                    Return True
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)

        Finally

        End Try

        Return True
    End Function

    ''' <summary>
    ''' Same flow as PreviewClick, but with the Print confirmation and PrintType.PRINT. VB matches
    ''' PRINT to ProcessPrint's Print case without regard to case.
    ''' </summary>
    Protected Overrides Function PrintClick() As Boolean

        Try
            'チェック
            If Me.IsPrintable() = False Then
                Return False
            End If
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Print) = DialogResult.Yes Then
                If Me.ProcessPrint(PrintType.PRINT) = False Then
                    If IsCansel = True Then
                        MessageManager.ErrorMsg("印刷を中止しました")
                        IsCansel = False
                    End If
                    '処理終了
                Else
                    Return True
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally

        End Try
        Return True
    End Function

    ''' <summary>
    ''' After confirmation the screen is reset by ProcessCancel, the same reset Load performs.
    ''' </summary>
    Protected Overrides Function CancelClick() As Boolean
        Try
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Cancel) = DialogResult.Yes Then
                Return Me.ProcessCancel()
            Else
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally

        End Try
        Return True
    End Function

    Protected Overrides Function CloseClick() As Boolean
        Try
            Return Me.ProcessClose()

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally

        End Try
        Return True
    End Function

    ''' <summary>
    ''' The customer is checked before the product, so at most one error shows and focus goes to the
    ''' first empty box. A value of 0 counts as not entered, which is exactly what ProcessCancel
    ''' leaves behind.
    ''' </summary>
    Protected Overrides Function IsPrintable() As Boolean
        Dim rtn As Boolean = True
        If txt_TKCODE.OutValue = 0 Then
            MessageManager.ErrorMsg("得意先が未入力です。")
            txt_TKCODE.Focus()
            Return False
        End If
        If txt_SHCODE.OutValue = 0 Then
            MessageManager.ErrorMsg("商品が未入力です。")
            txt_SHCODE.Focus()
            Return False
        End If

        Return rtn
    End Function

    ''' <summary>
    ''' Nothing is shown or printed unless SetPrintValue has rebuilt repCtrlV7 successfully. Both
    ''' cases then pass on the document named 印刷伝票 from that freshly built report.
    ''' </summary>
    Protected Overrides Function ProcessPrint(ByVal printType As PrintType) As Boolean

        If Me.SetPrintValue(printType) = True Then

            Select Case printType
                Case PrintType.PreView
                    Vi.GetDocument(Me.repCtrlV7.GetDocument("印刷伝票"), "印刷伝票", 1, True)
                    Me.Cursor = Cursors.Default
                    Me.Refresh()

                    'ビュワー起動
                    Vi.ShowDialog(Me)
                Case PrintType.Print
                    ' The printer is the one Printer.ini names for the template (印刷伝票V2).
                    Vi.GetDocument(Me.repCtrlV7.GetDocument("印刷伝票"), "印刷伝票", 1, True)
                    Vi.PrintOut(_ReportFilePath)
            End Select

            Return True
        Else

            Return False
        End If

    End Function

    ''' <summary>
    ''' The codes go back to "0", which IsPrintable rejects, so a cleared screen must be re-entered
    ''' before printing. The save date and time labels are zeroed and their combined display is
    ''' emptied.
    ''' </summary>
    Protected Overrides Function ProcessCancel() As Boolean

        'テキスト

        txt_TKCODE.InValue = "0"
        txt_SHCODE.InValue = "0"
        lbl_TKNAME.InValue = String.Empty
        lbl_SHNAME.InValue = String.Empty

        lbl_SAVE_DATE.InValue = "0"
        lbl_SAVE_TIME.InValue = "0"
        lbl_SAVE_DATE_TIME.InValue = String.Empty

        'screen initialize
        Me.SetFocus(txt_TKCODE)

        Return True
    End Function

    ''' <summary>
    ''' Always returns True, and CloseClick passes that value on.
    ''' </summary>
    Protected Overrides Function ProcessClose() As Boolean
        Return True
    End Function

#End Region
#Region "Qsub"
    ''' <summary>
    ''' Queries the slip data and builds the 印刷伝票 sheet into a new XlsxReport held in repCtrlV7.
    ''' Returns False when there is no data or when any exception occurs. The Finally block hides
    ''' the progress bar, restores the cursor and re-enables all four function keys on every exit,
    ''' including the early no-data return.
    ''' </summary>
    Private Function SetPrintValue(ByVal printType As PrintType) As Boolean

        Try

            Dim cnt As Integer
            Dim wk_warn_msg As String = String.Empty

            'プログレスバーを非表示で初期化
            Show_ProgressBar(0, False)
            Dim sqlSelect As New StringBuilder
            Dim dt As DataTable


            sqlSelect = SetPrintValueNormalSql()

            ''クエリー発行 SELECT
            dt = SqlDB.SqlSelect(sqlSelect.ToString)

            'データ件数取得
            If dt.Rows.Count = 0 Then
                MessageBox.Show("データが存在しません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ' The keys are disabled only after the row check, so the no-data path never shows them
            ' disabled.
            Me.Cursor = Cursors.WaitCursor

            '各種ボタン表示
            FuncPrviewEnabled = False 'プレビュー不可能
            FuncPrintEnabled = False '印刷不可能
            FuncCancelEnabled = False 'クリア不可能
            FuncCloseEnabled = False '終了不可能
            If (printType) = PrintType.PreView Then
                Show_ProgressBar(dt.Rows.Count, True)
                Me.lbl_PrintMsg.Text = "出力処理中（プレビュー）....."
            Else
                Show_ProgressBar(dt.Rows.Count, False)
                Me.lbl_PrintMsg.Text = "出力処理中（" & Me.Text & "）....."
            End If

            'シート名取得
            '帳票のインスタンスを生成
            Show_ProgressBar(dt.Rows.Count, True)
            ' IsCansel is cleared before building. The callers' stop message therefore appears
            ' only if the flag is set again during this run.
            IsCansel = False
            Me.Refresh()
            ' DoEvents lets the status label and progress bar repaint before the report work
            ' occupies the UI thread.
            Application.DoEvents()
            ' A fresh report object is created on every call, so pages from a previous preview are
            ' not carried over.
            repCtrlV7 = New XlsxReport
            repCtrlV7.FileName = Application.StartupPath & _ReportFilePath

            ''帳票の出力シート名を指定　Start
            repCtrlV7.Report.Start("印刷伝票")
            repCtrlV7.Report.File()
            SetPrintClear()
            ''出力シートはシート見出のみ

            cnt = 0

            Dim strKAnmei As String = String.Empty
            strKAnmei = "（営業用）"

            repCtrlV7.Page.Start("印刷伝票", "1")

            ' Only the first query row is written, labelled （営業用）, even when more rows come back.
            ' The progress bar is still sized by the full row count.
            SetPrintSet(dt.Rows(0), strKAnmei, 0)
            '最後に次のページを
            repCtrlV7.Page.Next(True)

            'ページを終了する
            '↓
            repCtrlV7.Page.End()
            'レポートを終了する
            '↓
            repCtrlV7.Report.End()

            Return True
        Catch ex As Exception
            ' Exceptions are shown as a plain message box and reported as False, so callers handle
            ' them like any failed build.
            Windows.Forms.MessageBox.Show(ex.Message)
            Return False
        Finally
            Hide_ProgressBar()
            Me.Cursor = Cursors.Default
            FuncPrviewEnabled = True 'プレビュー可能
            FuncPrintEnabled = True '印刷可能
            FuncCancelEnabled = True 'クリア可能
            FuncCloseEnabled = True '終了可能
        End Try

    End Function

#End Region
End Class
